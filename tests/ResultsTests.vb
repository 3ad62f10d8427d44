Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Windows.Forms.DataVisualization.Charting

''' <summary>
''' Each test drives the form that Session.Simulate passes as f, and registers the dialogs it
''' expects on d before the menu click that opens them.
''' </summary>
Public Class ResultsTests

    <Fact>
    Public Sub Copy_PutsEachReportOnTheClipboard()
        Dim report As String = Nothing, copied As String = Nothing
        Dim critical As String = Nothing, criticalCopied As String = Nothing
        Session.Simulate(Sub(f, d)
                             report = Dialogs.Find(Of TextBox)(f, "ProbabilityResults").Text
                             Dialogs.Click(f, "ProbabilityReportToolStripMenuItem")
                             ' Each copy is read straight after its menu click, before the next
                             ' copy replaces the clipboard text.
                             copied = Clipboard.GetText()
                             critical = Dialogs.Find(Of TextBox)(f, "CriticalityResults").Text
                             Dialogs.Click(f, "CriticalityReportToolStripMenuItem")
                             criticalCopied = Clipboard.GetText()
                         End Sub)
        Assert.Equal(report, copied)
        Assert.Equal(critical, criticalCopied)
        ' Without this check, two menu items that copy the same box would still pass.
        Assert.NotEqual(report, critical)
    End Sub

    <Fact>
    Public Sub SaveGraph_WritesAJpegOfTheChart()
        ' A Guid in N format makes the name unique per run, so runs do not collide on one file.
        Dim file As String = Path.Combine(Path.GetTempPath(), "confidence-graph-" & Guid.NewGuid().ToString("N") & ".jpg")
        Dim chartSize As Size
        Try
            Session.Simulate(Sub(f, d)
                                 chartSize = Dialogs.Find(Of Chart)(f, "ResultsChart").Size
                                 ' The answer is queued before the click because the click opens a
                                 ' modal save dialog. The click returns only once the Dialogs
                                 ' timer has filled in the file name and accepted.
                                 d.Answer(Dialogs.Common("Save"), Sub(dialog) SaveAs(dialog, file))
                                 Dialogs.Click(f, "ProbabilityGraphToolStripMenuItem")
                             End Sub)
            Using picture As New Bitmap(file)
                ' The saved picture has the chart control's size, since SaveImage draws into a
                ' bitmap of Width by Height.
                Assert.Equal(chartSize, picture.Size)
                Dim colours As New HashSet(Of Integer)
                ' Sampling every fourth pixel in both directions is enough to show that more than
                ' the white background was drawn.
                For x As Integer = 0 To picture.Width - 1 Step 4
                    For y As Integer = 0 To picture.Height - 1 Step 4
                        colours.Add(picture.GetPixel(x, y).ToArgb())
                    Next
                Next
                Assert.True(colours.Count > 1)
            End Using
        Finally
            System.IO.File.Delete(file)
        End Try
    End Sub

    <Fact>
    Public Sub SaveReport_OverAnExistingFile_ReplacesIt()
        Dim folder As String = Path.Combine(Path.GetTempPath(), "confidence-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Dim reports As New Dictionary(Of String, String)
        Try
            Session.Simulate(Sub(f, d)
                                 For Each item In {New With {.Menu = "ProbabilityDataToolStripMenuItem", .Box = "ProbabilityResults"},
                                                   New With {.Menu = "CriticalityDataToolStripMenuItem", .Box = "CriticalityResults"}}
                                     Dim file As String = Path.Combine(folder, item.Box & ".txt")
                                     reports(file) = Dialogs.Find(Of TextBox)(f, item.Box).Text
                                     ' The second save to the same name must raise the overwrite
                                     ' prompt. Both steps are queued in order before the click:
                                     ' the save dialog first, then the message to accept.
                                     For Each time As Integer In {1, 2}
                                         d.Answer(Dialogs.Common("Save"), Sub(dialog) SaveAs(dialog, file))
                                         If time = 2 Then
                                             d.Answer(Function(m) If(Dialogs.MessageOf(m), "").Contains("already exists"), AddressOf Dialogs.PressAccept)
                                         End If
                                         Dialogs.Click(f, item.Menu)
                                     Next
                                 Next
                             End Sub)
            For Each report In reports
                ' Equality with the box's text shows that the second save replaced the file rather
                ' than adding to it.
                Assert.Equal(report.Value, File.ReadAllText(report.Key))
            Next
        Finally
            Directory.Delete(folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub Print_GivesAPdfOfTheGraphAndOfEachReport()
        Dim printed As New List(Of String)
        Dim endTask As String = Nothing
        Session.Simulate(Sub(f, d)
                             endTask = Dialogs.Find(Of Label)(f, "Label4").Text
                             For Each item In {"ProbabilityGraphToolStripMenuItem1", "PrintProbabilityReport", "PrintCritReport"}
                                 ' The list of PDFs taken before each print lets WaitForNewPdf
                                 ' pick out the file that this print made.
                                 Dim before As String() = PrintedFiles()
                                 d.Answer(Dialogs.Common("OK"), AddressOf Dialogs.PressAccept)
                                 Dialogs.Click(f, item)
                                 printed.Add(WaitForNewPdf(before))
                             Next
                         End Sub)
        ' The graph's page prints Label4 as the end task.
        Assert.Equal(" 3: Foundations", endTask)
        Assert.Equal(1, PageCount(printed(0)))
        Assert.True(PageCount(printed(1)) > 1)
        Assert.True(PageCount(printed(2)) >= 1)
    End Sub

    ''' <summary>Answers a save dialog with a full file name.</summary>
    Private Shared Sub SaveAs(ByVal dialog As Form, ByVal file As String)
        ' The name goes into the first child that is exactly a ComboBox with the editable DropDown
        ' style; the type test skips subclasses.
        dialog.Controls.OfType(Of ComboBox)().First(Function(box) box.GetType() Is GetType(ComboBox) AndAlso box.DropDownStyle = ComboBoxStyle.DropDown).Text = file
        Dialogs.PressAccept(dialog)
    End Sub

    Private Shared ReadOnly PdfFolder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")

    Private Shared Function PrintedFiles() As String()
        Return If(Directory.Exists(PdfFolder), Directory.GetFiles(PdfFolder, "*.pdf"), New String() {})
    End Function

    ''' <summary>Waits for the PDF printer to finish a new file, while the window's messages go on.</summary>
    Private Shared Function WaitForNewPdf(ByVal before As String()) As String
        ' DoEvents keeps the form's messages flowing while the test polls every 200 ms for up to
        ' 30 seconds.
        Dim deadline As Date = Now.AddSeconds(30)
        Do While Now < deadline
            System.Windows.Forms.Application.DoEvents()
            Threading.Thread.Sleep(200)
            Dim newFile As String = PrintedFiles().Except(before).FirstOrDefault()
            ' A PDF counts as finished once its text contains the %%EOF end marker, so a file
            ' still being written is not returned.
            If newFile IsNot Nothing AndAlso File.ReadAllText(newFile).Contains("%%EOF") Then
                Return newFile
            End If
        Loop
        Throw New TimeoutException("No PDF printed into " & PdfFolder)
    End Function

    Private Shared Function PageCount(ByVal pdf As String) As Integer
        ' The lookahead keeps /Type /Pages, the page tree node, out of the count: "/Type /Page"
        ' counts, but "/Type/Pages" does not.
        Return Regex.Matches(File.ReadAllText(pdf), "/Type\s*/Page(?!s)").Count
    End Function

End Class
