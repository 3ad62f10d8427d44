Public Class horizon_preSim

    ''' <summary>True when the user pressed Run; False when the form was cancelled or closed.</summary>
    Public runsim As Boolean = False

    Private Sub Curve_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Square_Button.CheckedChanged, Left_Sided_Button.CheckedChanged, Right_Sided_Button.CheckedChanged, Normal_Button.CheckedChanged, Pyramid_Button.CheckedChanged, Double_Pyramid_Button.CheckedChanged
        ' Each choice's text is the curve's name as SimWindows knows it.
        Dim choice As RadioButton = sender
        If choice.Checked Then
            DistributionLabel.Text = choice.Text
        End If
    End Sub

    Private Sub Run_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Run_Button.Click
        runsim = True
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        runsim = False
        Me.Close()
    End Sub

End Class
