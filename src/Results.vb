''' <summary>
''' A results window that lets the user copy, save and print two text reports (criticality and
''' probability) and save or print the results chart. Every save handler shares SaveFileDialog1, and
''' every print handler shares PrintDialog1. To print, a click handler builds a new PrintDocument
''' with 25-unit margins, shows the dialog, and on OK copies the chosen printer settings onto the
''' document before calling Print. Print raises PrintPage, which the WithEvents handlers answer. The
''' report handlers pass their text through strPrintRecord, which the report PrintPage handler uses
''' up page by page.
''' </summary>
Public Class Results
    Dim strFileName As String
    ''' <summary>
    ''' Declared WithEvents so that each New assigned in a click handler is wired to the matching
    ''' Handles PrintPage method without a manual AddHandler.
    ''' </summary>
    Private WithEvents ReportPrintDocument As System.Drawing.Printing.PrintDocument
    Private WithEvents GraphPrintDocument As System.Drawing.Printing.PrintDocument
    Dim stfFileNAme As String
    ''' <summary>
    ''' Text still waiting to be printed. A print click sets it just before Print, and
    ''' ReportPrintDocument_PrintPage strips off each page's worth until it is empty.
    ''' </summary>
    Dim strPrintRecord As String


    Private Sub ProbabilityGraphToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProbabilityGraphToolStripMenuItem2.Click


    End Sub

    Private Sub CriticalityReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CriticalityReportToolStripMenuItem.Click

        ' Selecting everything first makes Copy put the whole report on the clipboard, not just
        ' any current selection.
        CriticalityResults.SelectAll()
        CriticalityResults.Copy()
    End Sub

    Private Sub ProbabilityReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProbabilityReportToolStripMenuItem.Click

        ProbabilityResults.SelectAll()
        ProbabilityResults.Copy()
    End Sub

    Private Sub ProbabilityGraphToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProbabilityGraphToolStripMenuItem.Click
        ' The dialog is shared with the other save handlers, so Reset clears their filter,
        ' extension and file name before this one's are applied.
        SaveFileDialog1.Reset()
        SaveFileDialog1.DefaultExt = "jpg"
        SaveFileDialog1.Filter = "JPEG|*.jpg"


        ResultsChart.Select()

        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Writes nothing if the user cancels. On OK the chart is rendered straight to the
            ' chosen path as a JPEG.
            ResultsChart.SaveImage(SaveFileDialog1.FileName, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Jpeg)

        End If
    End Sub

    Private Sub ProbabilityDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProbabilityDataToolStripMenuItem.Click
        SaveFileDialog1.Reset()
        SaveFileDialog1.DefaultExt = "txt"
        SaveFileDialog1.Filter = "Text file|*.txt"


        ResultsChart.Select()

        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The last argument is False, so saving to an existing file replaces its content.
            My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, ProbabilityResults.Text, False)
        End If
    End Sub

    Private Sub CriticalityDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CriticalityDataToolStripMenuItem.Click
        SaveFileDialog1.Reset()
        SaveFileDialog1.DefaultExt = "txt"
        SaveFileDialog1.Filter = "Text file|*.txt"


        ResultsChart.Select()

        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Replaces an existing file's content, as the probability report save does.
            My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, CriticalityResults.Text, False)
        End If

    End Sub

    Private Sub ProbabilityGraphToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProbabilityGraphToolStripMenuItem1.Click

        ' A fresh document per click starts each job with clean page settings. Assigning the
        ' WithEvents field attaches GraphPrintDocument_PrintPage to it.
        GraphPrintDocument = New System.Drawing.Printing.PrintDocument
        With PrintDialog1
            .AllowCurrentPage = False
            .AllowPrintToFile = False
            .AllowSelection = False
            .AllowSomePages = False
            .Document = GraphPrintDocument
            ' Page settings of the document's own keep these margins when the printer settings are
            ' copied onto it after the dialog.
            .Document.DefaultPageSettings = New System.Drawing.Printing.PageSettings(.PrinterSettings)
            ' PageSettings margins are in hundredths of an inch, so each edge is a quarter inch.
            .Document.DefaultPageSettings.Margins.Top = 25
            .Document.DefaultPageSettings.Margins.Bottom = 25
            .Document.DefaultPageSettings.Margins.Left = 25
            .Document.DefaultPageSettings.Margins.Right = 25
        End With

        If PrintDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' The printer chosen in the dialog goes onto the document before Print.
            GraphPrintDocument.PrinterSettings = PrintDialog1.PrinterSettings
            ' The graph page handler reads Label4.Text itself when it draws, not this field.
            strPrintRecord = Label4.Text

            GraphPrintDocument.Print()
        End If
    End Sub
    ''' <summary>
    ''' Draws a single fixed layout at absolute coordinates: a title at (10,10), the chart, then two
    ''' text lines at y=420 and y=440.
    ''' </summary>
    Private Sub GraphPrintDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles GraphPrintDocument.PrintPage

        Dim rectPrintingArea As RectangleF
        Dim sizF As SizeF
        Dim fntPrintFont As System.Drawing.Font
        Dim strTextFormat As New StringFormat

        fntPrintFont = New Font("Arial", 10)

        ' Area the chart is scaled into, 800 wide and 400 high, with its top-left corner at
        ' (10,30).
        Dim rect2 As Rectangle = New Rectangle(10, 30, 800, 400)
        With e.MarginBounds
            rectPrintingArea = New RectangleF(.Left, e.MarginBounds.Top, _
                    e.MarginBounds.Width, e.MarginBounds.Height)
        End With
        sizF = New SizeF(e.MarginBounds.Width, e.MarginBounds.Height - _
                    fntPrintFont.GetHeight(e.Graphics))
        strTextFormat.Trimming = StringTrimming.Word
        e.Graphics.DrawString("PROJECT CONFIDENCE v1.1", fntPrintFont, _
                    System.Drawing.Brushes.Black, 10.0F, 10.0F)


        ' The chart control paints its current image into rect2 on the printer's Graphics, scaled
        ' to fit that rectangle.
        ResultsChart.Printing.PrintPaint(e.Graphics, rect2)

        e.Graphics.DrawString("End task: " & Label4.Text, fntPrintFont, _
        System.Drawing.Brushes.Black, 10.0F, 420.0F)

        e.Graphics.DrawString("(c)2004 - 2014 dravino (UK) Limited", fntPrintFont, _
        System.Drawing.Brushes.Black, 10.0F, 440.0F)


        ' The graph always fits on one page, so the job ends here.
        e.HasMorePages = False
        ' A new font and format are created on every PrintPage call, so they are released at the
        ' end of each call.
        fntPrintFont.Dispose()
        strTextFormat.Dispose()

    End Sub
    ''' <summary>
    ''' Prints as much of strPrintRecord as fits on one page, then asks for another page if any text
    ''' remains.
    ''' </summary>
    Private Sub ReportPrintDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles ReportPrintDocument.PrintPage

        Dim LinesPerPage As Integer
        Dim CharsPerPage As Integer
        Dim rectPrintingArea As RectangleF
        Dim sizF As SizeF
        Dim fntPrintFont As System.Drawing.Font
        Dim strPrintString As String
        Dim strTextFormat As New StringFormat

        fntPrintFont = New Font("Arial", 10)
        With e.MarginBounds
            rectPrintingArea = New RectangleF(.Left, e.MarginBounds.Top, _
                    e.MarginBounds.Width, e.MarginBounds.Height)
        End With
        ' The measuring box is one text line shorter than the drawing rectangle. Every character
        ' counted as fitting is therefore drawn with a line of room to spare.
        sizF = New SizeF(e.MarginBounds.Width, e.MarginBounds.Height - _
                    fntPrintFont.GetHeight(e.Graphics))
        strTextFormat.Trimming = StringTrimming.Word
        ' Returns, through its last two arguments, how many characters and lines fit in sizF. The
        ' same font and format are used here and in DrawString, so the count matches what is
        ' drawn.
        e.Graphics.MeasureString(strPrintRecord, fntPrintFont, sizF, strTextFormat, _
            CharsPerPage, LinesPerPage)
        strPrintString = strPrintRecord.Substring(0, CharsPerPage)
        e.Graphics.DrawString(strPrintString, fntPrintFont, _
            System.Drawing.Brushes.Black, rectPrintingArea, strTextFormat)

        ' For example, with 5000 characters and 3000 fitting, page one prints 3000 and keeps 2000,
        ' and page two prints the rest and stops. Empty text gives a count of zero, so one blank
        ' page prints and the job ends.
        If CharsPerPage < strPrintRecord.Length Then
            strPrintRecord = strPrintRecord.Remove(0, CharsPerPage)
            ' Setting HasMorePages to True makes the document raise PrintPage again for the
            ' remaining text.
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If
        fntPrintFont.Dispose()
        strTextFormat.Dispose()
    End Sub

    Private Sub PrintCritReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintCritReport.Click
        ' Assigning the WithEvents field attaches ReportPrintDocument_PrintPage to this new
        ' document.
        ReportPrintDocument = New System.Drawing.Printing.PrintDocument
        With PrintDialog1
            .AllowCurrentPage = False
            .AllowPrintToFile = False
            .AllowSelection = False
            .AllowSomePages = False
            .Document = ReportPrintDocument
            .Document.DefaultPageSettings = New System.Drawing.Printing.PageSettings(.PrinterSettings)
            .Document.DefaultPageSettings.Margins.Top = 25
            .Document.DefaultPageSettings.Margins.Bottom = 25
            .Document.DefaultPageSettings.Margins.Left = 25
            .Document.DefaultPageSettings.Margins.Right = 25
        End With

        If PrintDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ReportPrintDocument.PrinterSettings = PrintDialog1.PrinterSettings
            ' Must be set before Print, because the page handler consumes the text and a previous
            ' job leaves it shortened or empty.
            strPrintRecord = CriticalityResults.Text

            ReportPrintDocument.Print()
        End If
    End Sub

    Private Sub PrintProbabilityReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintProbabilityReport.Click
        ' Same flow as the criticality report, but prints ProbabilityResults.
        ReportPrintDocument = New System.Drawing.Printing.PrintDocument
        With PrintDialog1
            .AllowCurrentPage = False
            .AllowPrintToFile = False
            .AllowSelection = False
            .AllowSomePages = False
            .Document = ReportPrintDocument
            .Document.DefaultPageSettings = New System.Drawing.Printing.PageSettings(.PrinterSettings)
            .Document.DefaultPageSettings.Margins.Top = 25
            .Document.DefaultPageSettings.Margins.Bottom = 25
            .Document.DefaultPageSettings.Margins.Left = 25
            .Document.DefaultPageSettings.Margins.Right = 25
        End With

        If PrintDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ReportPrintDocument.PrinterSettings = PrintDialog1.PrinterSettings
            ' Refilled on every click, because a previous job leaves the field partly or fully
            ' consumed.
            strPrintRecord = ProbabilityResults.Text

            ReportPrintDocument.Print()
        End If
    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Hide()
        ' Once Dispose runs, this form instance cannot be shown again. A new Results has to be
        ' created.
        Me.Close()
        Me.Dispose()

    End Sub
End Class
