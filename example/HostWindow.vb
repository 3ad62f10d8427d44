' The example host's window: each command bar of the application as a row of buttons, and the
' project's tasks. Closing it shuts the add-in down.

Imports Microsoft.Office.Core
Imports Microsoft.VisualStudio.Tools.Office

Public Class HostWindow
    Inherits Form

    ''' <summary>
    ''' Each command bar becomes one row inside this panel, and flowing top-down stacks the rows.
    ''' AutoSize lets the docked panel grow to fit them.
    ''' </summary>
    Private ReadOnly bars As New FlowLayoutPanel With {.Dock = DockStyle.Top, .AutoSize = True, .FlowDirection = FlowDirection.TopDown}
    Private ReadOnly taskList As New ListView With {.Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True}

    Public ReadOnly Property Project() As Microsoft.Office.Interop.MSProject.Application
    Public ReadOnly Property AddIn() As Confidence_07.ConfidenceAddIn

    Public Sub New(ByVal project As Microsoft.Office.Interop.MSProject.Application, ByVal addIn As Confidence_07.ConfidenceAddIn)
        Me.Project = project
        Me.AddIn = addIn
        Text = "Example host"
        Size = New Size(1000, 500)
        For Each heading As String In {"Number", "Name", "Duration (days)", "Finish", "Critical", "Number20"}
            taskList.Columns.Add(heading, If(heading = "Name", 250, 150))
        Next
        ' The list is added before the bars because docking lays out the last-added control first.
        ' The bars therefore take the top, and the Fill list gets only the space left below them.
        Controls.Add(taskList)
        Controls.Add(bars)
        ShowProject()
    End Sub

    ''' <summary>Rebuilds the rows of buttons and the task table from the application.</summary>
    Private Sub ShowProject()
        bars.Controls.Clear()
        For Each bar As CommandBar In Project.CommandBars
            Dim row As New FlowLayoutPanel With {.AutoSize = True}
            For Each button As CommandBarButton In bar.Controls
                Dim pressed As CommandBarButton = button
                Dim control As New Button With {.Text = button.Caption, .AutoSize = True}
                ' Execute raises the command bar button's Click, which the add-in handles.
                ' Rebuilding afterwards shows any bars it added or removed and any change to the
                ' tasks.
                AddHandler control.Click, Sub()
                                              pressed.Execute()
                                              ShowProject()
                                          End Sub
                row.Controls.Add(control)
            Next
            bars.Controls.Add(row)
        Next
        taskList.Items.Clear()
        ' FileOpen leaves the selection empty, so all tasks must be selected before they can be
        ' listed.
        Project.SelectAll()
        For number As Integer = 1 To Project.ActiveSelection.Tasks.Count
            Dim t = Project.ActiveSelection.Tasks(number)
            ' Duration is in minutes at 480 a day, so 1200 shows as 2.5. Summary rows show no
            ' Finish because scheduling skips them.
            taskList.Items.Add(New ListViewItem({number.ToString(), t.Name, (t.Duration / 480).ToString(), _
                If(t.Summary, "", t.Finish.ToString()), If(t.Critical, "Yes", "No"), t.Number20.ToString()}))
        Next
    End Sub

    Protected Overrides Sub OnFormClosed(ByVal e As FormClosedEventArgs)
        MyBase.OnFormClosed(e)
        ' Shutting down through the entry point raises the add-in's Shutdown once the window has
        ' closed.
        CType(AddIn, IOfficeEntryPoint).OnShutdown()
    End Sub

End Class
