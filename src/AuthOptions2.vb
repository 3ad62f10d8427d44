''' <summary>
''' Lets the user enter an authorisation code: Enter Code shows EnterAuthCode modally and then ends
''' this dialog with OK, while Close ends it with Cancel; both dispose the form.
''' </summary>
Public Class AuthOptions2

    Private Sub Enter_Code_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Enter_Code_Button.Click
        ' EnterAuthCode saves the code that is entered.
        Dim authForm As New EnterAuthCode
        authForm.ShowDialog()
        authForm.Dispose()
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Dispose()
    End Sub

    Private Sub Close_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Close_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Dispose()
    End Sub

End Class
