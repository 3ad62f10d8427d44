Imports Microsoft.Office.Core

Public Class StartUpTests

    ''' <summary>
    ''' Reads what the shared start recorded instead of starting again, because the add-in starts
    ''' only once per process.
    ''' </summary>
    <Fact>
    Public Sub Start_WithNoCode_ShowsE01AndAuthOptions_ThenTheHostWithoutTheBar()
        Session.Start()
        Assert.Equal({"E01: No authorization code entered", "AuthOptions2", "HostWindow"}, Session.StartSeen)
        Assert.Equal(0, Session.BarsAtStart)
        ' The host window lists the 11 tasks of sample.txt.
        Assert.Equal(11, Session.TasksAtStart)
        ' Closing the host window raised the add-in's Shutdown event.
        Assert.True(Session.ShutDownOnClose)
    End Sub

    <Fact>
    Public Sub NoCode_EnterCodeFromAuthOptions_SavesTheCode()
        Session.Start()
        ' Start comes first so that AddIn exists. The saved code is then cleared so that the key
        ' check finds no code.
        Session.DeleteAuthCode()
        Try
            Using d As New Dialogs
                d.Answer(Dialogs.Message("E01"), AddressOf Dialogs.PressAccept)
                d.Answer(Dialogs.Named("AuthOptions2"), Sub(f) Dialogs.Press(f, "Enter_Code_Button"))
                d.Answer(Dialogs.Named("EnterAuthCode"),
                         Sub(f)
                             Dialogs.Find(Of TextBox)(f, "TextBox1").Text = "TEST-CODE-1"
                             Dialogs.Press(f, "OK_Button")
                         End Sub)
                ' The answers are used in queue order: E01, then AuthOptions2, then EnterAuthCode.
                ' The check still returns False even after a code is entered.
                Assert.False(Session.AddIn.ConfidenceKeyOK())
                d.Done()
            End Using
            Assert.Equal("TEST-CODE-1", Session.SavedAuthCode())
        Finally
            ' Every test shares one add-in and the same settings key, so the code is removed even
            ' if an assertion fails.
            Session.DeleteAuthCode()
        End Try
    End Sub

    <Fact>
    Public Sub SavedCode_OfTheWrongLengthOrPrefix_IsRefused()
        Session.Start()
        Try
            ' Each saved code is paired with the message its refusal shows. After that message,
            ' the code entry form opens and is cancelled.
            For Each refused In {New With {.Code = "ABCDEFG", .Message = "E02"},
                                 New With {.Code = "XYZ" & New String("a"c, 15), .Message = "E03"}}
                SaveSetting("Confidence01MSP", "Keys", "AuthCode", refused.Code)
                Using d As New Dialogs
                    d.Answer(Dialogs.Message(refused.Message), AddressOf Dialogs.PressAccept)
                    d.Answer(Dialogs.Named("EnterAuthCode"), Sub(f) Dialogs.Press(f, "Cancel_Button"))
                    Assert.False(Session.AddIn.ConfidenceKeyOK())
                    d.Done()
                End Using
            Next
        Finally
            Session.DeleteAuthCode()
        End Try
    End Sub

    <Fact>
    Public Sub DateOK_RefusesAPastDate_AndTakesAFutureOne()
        Session.Start()
        Using d As New Dialogs
            d.Answer(Dialogs.Message("E06Y"), AddressOf Dialogs.PressAccept)
            d.Answer(Dialogs.Named("EnterAuthCode"), Sub(f) Dialogs.Press(f, "Cancel_Button"))
            ' A past date brings up E06Y and then the code entry form.
            Assert.False(Session.AddIn.DateOK("20000101"))
            d.Done()
        End Using
        ' A date one year ahead, in yyyyMMdd form, is accepted with no answers queued.
        Assert.True(Session.AddIn.DateOK(Now.AddYears(1).ToString("yyyyMMdd")))
    End Sub

    <Fact>
    Public Sub CommandBar_HasThreeWorkingButtons_AndStaysOneBarAfterRedo()
        Dim bar As CommandBar = Session.OpenWithBar("small.txt")
        ' The code is cleared after the bar is built, so the code button starts with nothing
        ' saved.
        Session.DeleteAuthCode()
        Assert.Equal(1, Session.Project.CommandBars.Count)
        Assert.Equal(3, bar.Controls.Count)

        Using d As New Dialogs
            d.Answer(Dialogs.Named("AboutBox1"), Sub(f) Dialogs.Press(f, "OK_Button"))
            bar.Controls(2).Execute()
            d.Done()
        End Using
        Assert.DoesNotContain(System.Windows.Forms.Application.OpenForms.Cast(Of Form)(), Function(f) f.Name = "AboutBox1")

        Using d As New Dialogs
            ' The three answers cover two presses of the second button in turn: OK with the box
            ' left empty brings up the prompt, and the form is finally cancelled.
            d.Answer(Dialogs.Named("EnterAuthCode"), Sub(f) Dialogs.Press(f, "OK_Button"))
            d.Answer(Dialogs.Message("Please enter an authorization code or select cancel"), AddressOf Dialogs.PressAccept)
            d.Answer(Dialogs.Named("EnterAuthCode"), Sub(f) Dialogs.Press(f, "Cancel_Button"))
            bar.Controls(1).Execute()
            bar.Controls(1).Execute()
            d.Done()
        End Using
        Assert.Equal("0", Session.SavedAuthCode())

        ' Rebuilding the menu twice still leaves a single bar, and its third button still opens
        ' AboutBox1.
        Session.AddIn.redo_menu()
        Session.AddIn.redo_menu()
        Assert.Equal(1, Session.Project.CommandBars.Count)
        Using d As New Dialogs
            d.Answer(Dialogs.Named("AboutBox1"), Sub(f) Dialogs.Press(f, "OK_Button"))
            Session.Project.CommandBars(0).Controls(2).Execute()
            d.Done()
        End Using
    End Sub

    <Fact>
    Public Sub CheckDigit_OfAKnownNumber()
        Session.Start()
        ' checkdigit returns 3 for the number "7992739871".
        Assert.Equal(3, Session.AddIn.checkdigit("7992739871"))
    End Sub

End Class
