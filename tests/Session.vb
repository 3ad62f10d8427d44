Imports System.IO
Imports Confidence_07
Imports Microsoft.Office.Core

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The add-in, started once for the whole run (it can be initialised once a process) by the
''' example's own host sequence on the sample project with no authorisation code saved, and what
''' that start showed. Tests reach what lies behind the authorisation check by calling AddMenuBar.
''' </summary>
Friend Module Session

    Friend Project As Microsoft.Office.Interop.MSProject.Application
    Friend AddIn As ConfidenceAddIn
    Friend StartSeen As List(Of String)
    Friend BarsAtStart As Integer
    Friend TasksAtStart As Integer
    Friend ShutDownOnClose As Boolean

    Friend Function DataPath(ByVal name As String) As String
        Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, name)
    End Function

    Friend Sub Start()
        If AddIn IsNot Nothing Then Return
        DeleteAuthCode()
        Using d As New Dialogs
            d.Answer(Dialogs.Message("E01"), AddressOf Dialogs.PressAccept)
            d.Answer(Dialogs.Named("AuthOptions2"), Sub(f) Dialogs.Press(f, "Close_Button"))
            d.Answer(Function(f) TypeOf f Is Example.HostWindow,
                     Sub(f)
                         Dim host As Example.HostWindow = CType(f, Example.HostWindow)
                         Project = host.Project
                         AddIn = host.AddIn
                         BarsAtStart = Project.CommandBars.Count
                         TasksAtStart = f.Controls.OfType(Of ListView)().Single().Items.Count
                         AddHandler AddIn.Shutdown, Sub() ShutDownOnClose = True
                         f.Close()
                     End Sub)
            Example.Host.Main({DataPath("sample.txt")})
            StartSeen = d.Seen
            d.Done()
        End Using
    End Sub

    Friend Function SavedAuthCode() As String
        Return GetSetting("Confidence01MSP", "Keys", "AuthCode", "0")
    End Function

    Friend Sub DeleteAuthCode()
        If SavedAuthCode() <> "0" Then
            DeleteSetting("Confidence01MSP", "Keys", "AuthCode")
        End If
    End Sub

    ''' <summary>Opens a project file and gives the add-in one fresh bar, as AddMenuBar makes it.</summary>
    Friend Function OpenWithBar(ByVal projectFile As String) As CommandBar
        Start()
        Project.FileOpen(DataPath(projectFile))
        For Each bar As CommandBar In Project.CommandBars.ToList()
            bar.Delete()
        Next
        AddIn.AddMenuBar()
        Return Project.CommandBars(0)
    End Function

    ''' <summary>Each task's duration and finish, in task order.</summary>
    Friend Function Schedule() As String()
        Project.SelectAll()
        Dim tasks = Project.ActiveSelection.Tasks
        Return Enumerable.Range(1, tasks.Count).Select(Function(n) tasks(n).Duration & " " & tasks(n).Finish).ToArray()
    End Function

    ''' <summary>
    ''' Runs a simulation from the bar's first button on data/small.txt, after onOpen where given:
    ''' 100 iterations of the Normal Distribution between 80% and 120%, or what onSettings sets
    ''' in their place, then hands the Results window to onResults, with the Dialogs to queue what
    ''' its own dialogs need, and closes it. Returns the forms seen.
    ''' </summary>
    Friend Function Simulate(ByVal onResults As Action(Of Form, Dialogs), Optional ByVal onSettings As Action(Of Form) = Nothing, Optional ByVal onOpen As Action = Nothing) As List(Of String)
        Dim bar As CommandBar = OpenWithBar("small.txt")
        If onOpen IsNot Nothing Then onOpen()
        Dim d As New Dialogs
        d.Answer(Dialogs.Named("horizon_preSim"),
                 Sub(f)
                     Dialogs.Find(Of RadioButton)(f, "Normal_Button").Checked = True
                     Dialogs.Find(Of NumericUpDown)(f, "Left_Tail").Value = 80
                     Dialogs.Find(Of NumericUpDown)(f, "right_tail").Value = 120
                     Dialogs.Find(Of NumericUpDown)(f, "Requested_Iterations").Value = 100
                     If onSettings IsNot Nothing Then onSettings(f)
                     Dialogs.Press(f, "Run_Button")
                 End Sub)
        d.Answer(Dialogs.Named("Results"),
                 Sub(f)
                     onResults(f, d)
                     Dialogs.Press(f, "Button1")
                 End Sub)
        Using d
            bar.Controls(0).Execute()
            d.Done()
            Return d.Seen
        End Using
    End Function

End Module
