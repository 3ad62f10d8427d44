Imports System.Reflection

''' <summary>
''' Answers the dialogs that a modal call opens. A timer, started before the call, looks at the
''' open forms and hands the first form that the next step waits for to that step. The step runs
''' later on the form's own message loop, so it may itself open a dialog that a later step answers.
''' What each answered form said (a message's text, else the form's name) is kept in Seen.
''' </summary>
Public NotInheritable Class Dialogs
    Implements IDisposable

    Private ReadOnly steps As New Queue(Of KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form)))
    Private WithEvents Ticker As New Timer With {.Interval = 100}
    Private ReadOnly deadline As Date = Now.AddSeconds(120)
    Private failure As Exception

    Public ReadOnly Seen As New List(Of String)

    Public Sub New()
        Ticker.Start()
    End Sub

    Public Sub Answer(ByVal wanted As Func(Of Form, Boolean), ByVal action As Action(Of Form))
        steps.Enqueue(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(wanted, action))
    End Sub

    ''' <summary>Fails when a step failed, or when a dialog that a step waited for never opened.</summary>
    Public Sub Done()
        If failure IsNot Nothing Then
            Throw New Exception("A dialog step failed", failure)
        End If
        Assert.True(steps.Count = 0, "Dialogs not seen; seen: " & String.Join(" | ", Seen))
    End Sub

    Public Shared Function Named(ByVal name As String) As Func(Of Form, Boolean)
        Return Function(f) f.Name = name
    End Function

    Public Shared Function Message(ByVal start As String) As Func(Of Form, Boolean)
        Return Function(f) If(MessageOf(f), "").StartsWith(start)
    End Function

    ''' <summary>A common dialog (save, print) by the text of its accept button.</summary>
    Public Shared Function Common(ByVal acceptText As String) As Func(Of Form, Boolean)
        Return Function(f) f.GetType().Name = "DialogForm" AndAlso CType(f.AcceptButton, Button).Text = acceptText
    End Function

    ''' <summary>The text of a message box form, Nothing for any other form.</summary>
    Public Shared Function MessageOf(ByVal f As Form) As String
        Dim field As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Return If(field Is Nothing, Nothing, CStr(field.GetValue(f)))
    End Function

    Public Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    Public Shared Sub Press(ByVal f As Form, ByVal buttonName As String)
        Find(Of Button)(f, buttonName).PerformClick()
    End Sub

    Public Shared Sub PressAccept(ByVal f As Form)
        CType(f.AcceptButton, Button).PerformClick()
    End Sub

    ''' <summary>Clicks a menu item of a form's main menu, found by name.</summary>
    Public Shared Sub Click(ByVal f As Form, ByVal itemName As String)
        f.MainMenuStrip.Items.Cast(Of ToolStripMenuItem)() _
            .SelectMany(Function(menu) menu.DropDownItems.Cast(Of ToolStripItem)()) _
            .Single(Function(item) item.Name = itemName).PerformClick()
    End Sub

    Private Sub Ticker_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Ticker.Tick
        Dim open As List(Of Form) = System.Windows.Forms.Application.OpenForms.Cast(Of Form)().ToList()
        If Now > deadline Then
            ' Closes whatever is still open, so that the modal call returns and the test fails
            ' instead of hanging.
            failure = New TimeoutException("Still open after the last step; seen: " & String.Join(" | ", Seen))
            steps.Clear()
            For Each f As Form In Enumerable.Reverse(open)
                f.Close()
            Next
            Return
        End If
        If steps.Count = 0 Then Return
        For Each f As Form In open
            If f.Visible AndAlso steps.Peek().Key(f) Then
                Dim action As Action(Of Form) = steps.Dequeue().Value
                Seen.Add(If(MessageOf(f), If(f.Name <> "", f.Name, f.GetType().Name)))
                f.BeginInvoke(New MethodInvoker(Sub()
                                                    Try
                                                        action(f)
                                                    Catch ex As Exception
                                                        failure = ex
                                                        f.Close()
                                                    End Try
                                                End Sub))
                Return
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ticker.Dispose()
    End Sub

End Class
