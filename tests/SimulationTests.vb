Imports System.Windows.Forms.DataVisualization.Charting
Imports Microsoft.Office.Core

''' <summary>
''' Each test opens data/small.txt through the shared Session and then drives the add-in's own
''' forms. Dialogs answers those forms in the order they are queued, and Seen records which forms
''' appeared.
''' </summary>
Public Class SimulationTests

    ' data/small.txt: 1 Build (summary), 2 Survey (finished), then the long path 3 Foundations and
    ' 4 Walls, the short path 5 Order windows and 6 Fit windows, joined by 7 Handover.
    Private Shared ReadOnly LongPath As Integer() = {3, 4, 7}
    Private Shared ReadOnly ShortPath As Integer() = {5, 6}

    ''' <summary>
    ''' Uses the default settings except for 150 iterations, then reads back both result texts and
    ''' the chart. It also checks that the run left the plan as it found it.
    ''' </summary>
    <Fact>
    Public Sub RunFromTheButton_ReportsTheEndTaskAndHowOftenEachTaskWasCritical()
        Dim listed As String() = Nothing
        Dim probability As String = Nothing
        Dim criticality As String = Nothing
        Dim points As Integer
        Dim seen As List(Of String) = Nothing
        ' The plan is read before the run, so the check at the end compares it with the plan as it
        ' was when the file was opened.
        Dim bar As CommandBar = Session.OpenWithBar("small.txt")
        Dim plan As String() = Session.Schedule()
        Using d As New Dialogs
            d.Answer(Dialogs.Named("horizon_preSim"),
                     Sub(f)
                         ' The end-task choices are captured here before Run is pressed. The end
                         ' task is never changed, so the run uses the first entry.
                         listed = Dialogs.Find(Of ComboBox)(f, "End_Task_Combo_Box").Items.Cast(Of String)().ToArray()
                         Dialogs.Find(Of NumericUpDown)(f, "Requested_Iterations").Value = 150
                         Dialogs.Press(f, "Run_Button")
                     End Sub)
            d.Answer(Dialogs.Named("Results"),
                     Sub(f)
                         probability = Dialogs.Find(Of TextBox)(f, "ProbabilityResults").Text
                         criticality = Dialogs.Find(Of TextBox)(f, "CriticalityResults").Text
                         points = Dialogs.Find(Of Chart)(f, "ResultsChart").Series(0).Points.Count
                         Dialogs.Press(f, "Button1")
                     End Sub)
            bar.Controls(0).Execute()
            d.Done()
            seen = d.Seen
        End Using

        ' Close ended the call, and the bar is there once.
        Assert.Equal({"horizon_preSim", "Results"}, seen)
        ' Pressing Button1 on Results must close the form and return control to the test before
        ' Execute finishes.
        Assert.DoesNotContain(System.Windows.Forms.Application.OpenForms.Cast(Of Form)(), Function(f) f.Name = "Results")
        Assert.Equal(1, Session.Project.CommandBars.Count)
        Assert.Equal(3, Session.Project.CommandBars(0).Controls.Count)

        ' Str-style numbering puts a space before each task number. The summary task and the
        ' finished task are not offered as end tasks.
        Assert.Equal({" 3: Foundations", " 4: Walls", " 5: Order windows", " 6: Fit windows", " 7: Handover"}, listed)

        Assert.Contains("Distribution: Normal Distribution", probability)
        Assert.Contains("Number of iterations:  150", probability)
        Assert.Contains("Left tail value:  80", probability)
        Assert.Contains("Right tail value:  120", probability)
        ' Foundations is the end task because it was left as the combo box's first entry.
        Assert.Contains("End task:  3: Foundations", probability)
        ' Only the percentile lines contain "% =", so the settings lines above them are dropped.
        Dim lines As String() = probability.Split({vbCrLf}, StringSplitOptions.None).Where(Function(l) l.Contains("% =")).ToArray()
        Dim expected As New List(Of String)
        For percent As Integer = 1 To 99
            expected.Add(Str(percent))
        Next
        ' Str puts a leading space before positive numbers, so the expected prefixes run " 1" to "
        ' 99" and then " 99.1" to " 99.9". Str(991 / 10) gives " 99.1".
        For tenth As Integer = 991 To 999
            expected.Add(Str(tenth / 10))
        Next
        Assert.Equal(expected, lines.Select(Function(l) l.Substring(0, l.IndexOf("% ="))))
        ' The text after "% =" is parsed with CDate, so it must be in a date format the current
        ' culture can read.
        Dim dates As Date() = lines.Select(Function(l) CDate(l.Substring(l.IndexOf("% =") + 3))).ToArray()
        Dim projectStart As New Date(2027, 3, 1)
        ' No percentile may fall before the plan's start. As the percentile rises, its date may
        ' stay the same but never move earlier.
        For i As Integer = 0 To dates.Length - 1
            Assert.True(dates(i) >= projectStart, lines(i))
            If i > 0 Then Assert.True(dates(i) >= dates(i - 1), lines(i))
        Next
        ' The chart has 99 whole percents plus 9 tenths, so it has 108 points, one per percentile
        ' line.
        Assert.Equal(108, points)

        ' SelectAll makes ActiveSelection.Tasks index the tasks by their number, so task 3 is
        ' Tasks(3).
        Session.Project.SelectAll()
        For Each number As Integer In LongPath
            ' A long-path task is critical in every run, so it reads 150 of 150 and 100%. The same
            ' percentage is written to the task's Number20 field.
            Assert.Contains("(" & Str(number) & ") " & Session.Project.ActiveSelection.Tasks(number).Name & " Critical  150 times out of  150 iterations =>  100%", criticality)
            Assert.Equal(100, Session.Project.ActiveSelection.Tasks(number).Number20)
        Next
        For Each number As Integer In ShortPath
            ' A short-path task is never critical, so it reads 0 of 150, and Number20 holds 0.
            Assert.Contains("(" & Str(number) & ") " & Session.Project.ActiveSelection.Tasks(number).Name & " Critical  0 times out of  150 iterations =>  0%", criticality)
            Assert.Equal(0, Session.Project.ActiveSelection.Tasks(number).Number20)
        Next
        ' The plan's durations and dates are back after the run.
        Assert.Equal(plan, Session.Schedule())
    End Sub

    <Fact>
    Public Sub SquareCurve_DrawsUpToTheRightTail()
        Dim probability As String = Nothing
        ' The first lambda reads the Results text. The second runs after Simulate's defaults and
        ' replaces them with a Square curve from 100% to 200% over 5000 iterations.
        Session.Simulate(Sub(f, d) probability = Dialogs.Find(Of TextBox)(f, "ProbabilityResults").Text,
                         Sub(f)
                             Dialogs.Find(Of RadioButton)(f, "Square_Button").Checked = True
                             Dialogs.Find(Of NumericUpDown)(f, "Left_Tail").Value = 100
                             Dialogs.Find(Of NumericUpDown)(f, "right_tail").Value = 200
                             Dialogs.Find(Of NumericUpDown)(f, "Requested_Iterations").Value = 5000
                         End Sub)
        ' The last of the 100 entries doubles Foundations' 20 days: after Survey's 2 days it ends on
        ' day 42 at 16:00. One draw in a hundred takes it, so the top 0.1% of 5000 runs end then.
        Dim top As String = probability.Split({vbCrLf}, StringSplitOptions.None).Single(Function(l) l.StartsWith(" 99.9% ="))
        Assert.Equal(New Date(2027, 3, 1).AddDays(41).AddHours(16), CDate(top.Substring(top.IndexOf("% =") + 3)))
    End Sub

    <Fact>
    Public Sub ReadOnlySubprojectTask_IsLeftOutOfTheRun()
        Dim listed As String() = Nothing
        Dim counted As String = Nothing
        Dim criticality As String = Nothing
        ' The open action marks task 5 read-only before the button is pressed. The settings action
        ' only reads the form, so Simulate's default settings still run.
        Session.Simulate(Sub(f, d) criticality = Dialogs.Find(Of TextBox)(f, "CriticalityResults").Text,
                         Sub(f)
                             listed = Dialogs.Find(Of ComboBox)(f, "End_Task_Combo_Box").Items.Cast(Of String)().ToArray()
                             counted = Dialogs.Find(Of Label)(f, "Label12").Text
                         End Sub,
                         Sub()
                             Session.Project.SelectAll()
                             Session.Project.ActiveSelection.Tasks(5).SubProjectReadOnly = True
                         End Sub)
        ' The read-only task drops out of the end-task list.
        Assert.Equal({" 3: Foundations", " 4: Walls", " 6: Fit windows", " 7: Handover"}, listed)
        ' Label12 shows how many tasks take part in the run. With task 5 left out, that is four.
        Assert.Equal(" 4", counted)
        Assert.DoesNotContain("Order windows", criticality)
    End Sub

    <Fact>
    Public Sub CancelInTheSettings_SimulatesNothing()
        Dim bar As CommandBar = Session.OpenWithBar("small.txt")
        Dim before As String() = Session.Schedule()
        Using d As New Dialogs
            ' Cancel closes the settings form, so Results never opens and only one form is seen.
            d.Answer(Dialogs.Named("horizon_preSim"), Sub(f) Dialogs.Press(f, "Cancel_Button"))
            bar.Controls(0).Execute()
            d.Done()
            Assert.Equal({"horizon_preSim"}, d.Seen)
        End Using
        ' The cancelled call changes no durations or finish dates, and it leaves the single bar in
        ' place.
        Assert.Equal(before, Session.Schedule())
        Assert.Equal(1, Session.Project.CommandBars.Count)
    End Sub

    <Fact>
    Public Sub EachCurve_StaysBetweenTheTails_InTheOrderItIsBuilt()
        Session.OpenWithBar("small.txt")
        Dim addIn = Session.AddIn
        ' Every curve builder gets the same inputs: 100 entries with tails at 0.8 and 1.2 of the
        ' plan.
        Dim curves As New Dictionary(Of String, Action) From {
            {"Square", Sub() addIn.CreateSquareDistribution(100, 0.8, 1.2)},
            {"Right Sided", Sub() addIn.CreateRightRightAngleDistribution(100, 0.8, 1.2)},
            {"Left Sided", Sub() addIn.CreateLeftRightAngleDistribution(100, 0.8, 1.2)},
            {"Normal", Sub() addIn.CreateNormalDistribution(100, 0.8, 1.2)},
            {"Pyramid", Sub() addIn.CreatePeakDistribution(100, 0.8, 1.2)},
            {"Double Pyramid", Sub() addIn.CreateDoublePeakDistribution(100, 0.8, 1.2)}}
        addIn.total_active_tasks = 0
        addIn.Count_Tasks()
        ' The first active task, Foundations, plans 20 days of 480 minutes; the table keeps whole minutes.
        Const planned As Double = 9600
        For Each curve In curves
            curve.Value.Invoke()
            ' ApplyDistributions fills rows 1 to 100 of distributions_table. Column 1 belongs to
            ' the first active task.
            addIn.ApplyDistributions(100)
            Dim values As Double() = Enumerable.Range(1, 100).Select(Function(i) addIn.distributions_table(i, 1)).ToArray()
            ' The tails come to 7680 and 11520 minutes. One minute of slack allows for the
            ' rounding to whole minutes.
            Assert.True(values.All(Function(v) v >= 0.8 * planned - 1 AndAlso v <= 1.2 * planned + 1), curve.Key)
            ' Select's index i points at the previous entry, so steps(i) is values(i + 1) minus
            ' values(i).
            Dim steps As Double() = values.Skip(1).Select(Function(v, i) v - values(i)).ToArray()
            Select Case curve.Key
                Case "Square"
                    Assert.Equal(0.8 * planned, values(0), 0)
                    Assert.Equal(1.2 * planned, values(99), 0)
                    ' A Square curve spaces its entries evenly, which gives steps of 0.4 × 9600 /
                    ' 99, about 38.8 minutes each, within a minute of rounding.
                    Assert.True(steps.All(Function(s) Math.Abs(s - 0.4 * planned / 99) <= 1), curve.Key)
                Case "Right Sided"
                    ' The Right Sided curve must rise at every step.
                    Assert.True(steps.All(Function(s) s > 0), curve.Key)
                Case "Left Sided"
                    ' The Left Sided curve must fall at every step.
                    Assert.True(steps.All(Function(s) s < 0), curve.Key)
                Case Else
                    ' The three peaked curves never fall. Entry 50 equals the planned 9600
                    ' minutes, and the last entry reaches the right tail of 11520.
                    Assert.True(steps.All(Function(s) s >= 0), curve.Key)
                    Assert.Equal(planned, values(49), 0)
                    Assert.Equal(1.2 * planned, values(99), 0)
            End Select
        Next
    End Sub

End Class
