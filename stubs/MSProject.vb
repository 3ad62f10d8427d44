' Stand-in for Microsoft Project (Microsoft.Office.Interop.MSProject), which cannot be had here:
' an application holding one project read from a plain text file, which it schedules for real
' over finish-to-start links on a plain calendar (every day a working day of 480 minutes).

Imports System.Globalization
Imports System.IO

Namespace Microsoft.Office.Interop.MSProject

    Public Enum PjCalculation
        pjManual = 0
        pjAutomatic = -1
    End Enum

    Public Class Application
        Private Const MinutesPerDay As Integer = 480

        Private allTasks As New List(Of Task)
        Private projectStart As Date

        Public ReadOnly Property Version() As String = "14.0"
        Public ReadOnly Property CommandBars() As New Microsoft.Office.Core.CommandBars
        Public ReadOnly Property ActiveSelection() As Selection
        Public Property Calculation() As PjCalculation = PjCalculation.pjAutomatic
        Public Property ScreenUpdating() As Boolean = True

        ''' <summary>
        ''' Reads a project file: "Project start", a tab and yyyy-MM-dd on the first line, a header
        ''' line, then a task a line: name, duration in days, predecessors (1-based task numbers
        ''' separated by commas), percent complete, summary (Yes/No), separated by tabs.
        ''' </summary>
        Public Sub FileOpen(ByVal Name As String)
            Dim lines() As String = File.ReadAllLines(Name)
            projectStart = Date.ParseExact(lines(0).Split(ControlChars.Tab)(1).Trim(), "yyyy-MM-dd", CultureInfo.InvariantCulture)
            allTasks = New List(Of Task)
            For Each line As String In lines.Skip(2)
                If line.Trim() = "" Then Continue For
                Dim fields() As String = line.Split(ControlChars.Tab)
                Dim newTask As New Task
                newTask.Name = fields(0)
                newTask.Duration = CInt(Double.Parse(fields(1), CultureInfo.InvariantCulture) * MinutesPerDay)
                newTask.Predecessors = fields(2).Trim()
                newTask.PercentComplete = Integer.Parse(fields(3), CultureInfo.InvariantCulture)
                newTask.Summary = String.Equals(fields(4).Trim(), "Yes", StringComparison.OrdinalIgnoreCase)
                allTasks.Add(newTask)
            Next
            _ActiveSelection = New Selection(New List(Of Task))
            CalculateProject()
        End Sub

        Public Sub SelectAll()
            _ActiveSelection = New Selection(New List(Of Task)(allTasks))
        End Sub

        Public Sub OutlineShowAllTasks()
        End Sub

        Public Sub OutlineShowSubTasks()
        End Sub

        ''' <summary>
        ''' Schedules every task that is not a summary row: a forward pass from the project start
        ''' gives each task's Finish; a backward pass from the latest finish gives its slack, and a
        ''' task with none is Critical.
        ''' </summary>
        Public Sub CalculateProject()
            Dim work As List(Of Task) = allTasks.Where(Function(t) Not t.Summary).ToList()
            Dim earlyFinish As New Dictionary(Of Task, Long)
            Dim order As New List(Of Task)
            For Each t As Task In work
                EarlyFinishOf(t, earlyFinish, order)
            Next
            Dim projectFinish As Long = If(work.Count = 0, 0, work.Max(Function(t) earlyFinish(t)))
            Dim lateFinish As New Dictionary(Of Task, Long)
            For Each t As Task In work
                lateFinish(t) = projectFinish
            Next
            ' order holds each task after its predecessors, so its reverse meets every successor
            ' before its predecessors.
            For Each t As Task In Enumerable.Reverse(order)
                Dim lateStart As Long = lateFinish(t) - t.Duration
                For Each p As Task In PredecessorsOf(t)
                    lateFinish(p) = Math.Min(lateFinish(p), lateStart)
                Next
            Next
            For Each t As Task In work
                t.Finish = DateAt(earlyFinish(t))
                t.Critical = (lateFinish(t) = earlyFinish(t))
            Next
        End Sub

        ''' <summary>
        ''' The date and time at a number of working minutes from the project start: each day's
        ''' work runs from 08:00 to 16:00, and work that ends with a day ends on that day.
        ''' </summary>
        Private Function DateAt(ByVal minutes As Long) As Date
            Dim days As Long = Math.Max(0, (minutes - 1) \ MinutesPerDay)
            Return projectStart.AddDays(days).AddHours(8).AddMinutes(minutes - days * MinutesPerDay)
        End Function

        Private Function EarlyFinishOf(ByVal t As Task, ByVal earlyFinish As Dictionary(Of Task, Long), ByVal order As List(Of Task)) As Long
            If Not earlyFinish.ContainsKey(t) Then
                Dim earlyStart As Long = 0
                For Each p As Task In PredecessorsOf(t)
                    earlyStart = Math.Max(earlyStart, EarlyFinishOf(p, earlyFinish, order))
                Next
                earlyFinish(t) = earlyStart + t.Duration
                order.Add(t)
            End If
            Return earlyFinish(t)
        End Function

        Private Function PredecessorsOf(ByVal t As Task) As IEnumerable(Of Task)
            Return t.Predecessors.Split(","c).Where(Function(number) number.Trim() <> "") _
                .Select(Function(number) allTasks(Integer.Parse(number, CultureInfo.InvariantCulture) - 1)) _
                .Where(Function(p) Not p.Summary)
        End Function
    End Class

    Public Class Selection
        Public ReadOnly Property Tasks() As Tasks

        Friend Sub New(ByVal selected As List(Of Task))
            Tasks = New Tasks(selected)
        End Sub
    End Class

    ''' <summary>The tasks of a selection, numbered from 1 in task order.</summary>
    Public Class Tasks
        Private ReadOnly list As List(Of Task)

        Friend Sub New(ByVal list As List(Of Task))
            Me.list = list
        End Sub

        Default Public ReadOnly Property Item(ByVal Index As Integer) As Task
            Get
                Return list(Index - 1)
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return list.Count
            End Get
        End Property
    End Class

    Public Class Task
        Public Property Name() As String
        ''' <summary>In minutes, 480 to a working day.</summary>
        Public Property Duration() As Integer
        Public Property Finish() As Date
        Public Property Critical() As Boolean
        Public Property PercentComplete() As Integer
        Public Property Summary() As Boolean
        Public Property SubProjectReadOnly() As Boolean
        Public Property Number20() As Double
        ''' <summary>Task numbers, 1-based, separated by commas.</summary>
        Public Property Predecessors() As String = ""
    End Class

End Namespace
