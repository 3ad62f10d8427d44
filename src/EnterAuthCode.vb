''' <summary>
''' Dialog that collects an authorization code: OK saves non-empty input and reports OK, Cancel
''' reports Cancel, and either handler then disposes the form.
''' </summary>
Public Class EnterAuthCode

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If Me.TextBox1.Text = "" Then
            MsgBox("Please enter an authorization code or select cancel")
        Else
            ' Persists the code per user through the Visual Basic registry settings store, under
            ' these application, section and key names.
            SaveSetting("Confidence01MSP", "Keys", "AuthCode", Me.TextBox1.Text)
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If

        Me.Dispose()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Dispose()
    End Sub

End Class
