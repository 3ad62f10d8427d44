''' <summary>
''' Results window. One SaveFileDialog and one PrintDialog are shared by all menu actions, so each
''' action resets or reconfigures them before showing them.
''' </summary>
Public Class Results
    Dim strFileName As String
    Private WithEvents DialogsPrintDocument As System.Drawing.Printing.PrintDocument
    Private WithEvents GDialogsPrintDocument As System.Drawing.Printing.PrintDocument
    Dim stfFileNAme As String
    ''' <summary>
    ''' Text still to be printed. The report page handler removes each page's text from it, so every
    ''' print action must set it before calling Print.
    ''' </summary>
    Dim strPrintRecord As String


    Private Sub ProbabilityGraphToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProbabilityGraphToolStripMenuItem2.Click


    End Sub

    Private Sub CriticalityReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CriticalityReportToolStripMenuItem.Click

        ' SelectAll comes first so the whole report is copied, whatever the user had selected. The
        ' text stays selected afterwards.
        CriticalityResults.SelectAll()
        CriticalityResults.Copy()
    End Sub

    Private Sub ProbabilityReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProbabilityReportToolStripMenuItem.Click

        ProbabilityResults.SelectAll()
        ProbabilityResults.Copy()
    End Sub

    Private Sub ProbabilityGraphToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProbabilityGraphToolStripMenuItem.Click
        ' Reset clears the filter and file name left by the previous save, because the three save
        ' actions share this dialog.
        SaveFileDialog1.Reset()
        SaveFileDialog1.DefaultExt = "jpg"
        SaveFileDialog1.Filter = "JPEG|*.jpg"


        ResultsChart.Select()

        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ResultsChart.SaveImage(SaveFileDialog1.FileName, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Jpeg)

        End If
    End Sub

    Private Sub ProbabilityDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProbabilityDataToolStripMenuItem.Click
        SaveFileDialog1.Reset()
        SaveFileDialog1.DefaultExt = "txt"
        SaveFileDialog1.Filter = "Text file|*.txt"


        ResultsChart.Select()

        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The last argument appends, so saving to an existing file adds the report after the
            ' old content instead of replacing it.
            My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, ProbabilityResults.Text, True)
        End If
    End Sub

    Private Sub CriticalityDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CriticalityDataToolStripMenuItem.Click
        SaveFileDialog1.Reset()
        SaveFileDialog1.DefaultExt = "txt"
        SaveFileDialog1.Filter = "Text file|*.txt"


        ResultsChart.Select()

        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Appends to an existing file, as the probability report save does.
            My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, CriticalityResults.Text, True)
        End If

    End Sub

    Private Sub ProbabilityGraphToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProbabilityGraphToolStripMenuItem1.Click

        GDialogsPrintDocument = New System.Drawing.Printing.PrintDocument
        With PrintDialog1
            .AllowCurrentPage = False
            .AllowPrintToFile = False
            .AllowSelection = False
            .AllowSomePages = False
            .Document = DialogsPrintDocument
            ' Margins are in hundredths of an inch, so 25 gives a quarter-inch border.
            .PrinterSettings.DefaultPageSettings.Margins.Top = 25
            .PrinterSettings.DefaultPageSettings.Margins.Bottom = 25
            .PrinterSettings.DefaultPageSettings.Margins.Left = 25
            .PrinterSettings.DefaultPageSettings.Margins.Right = 25
        End With

        If PrintDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' The document is created new on each click, so the printer chosen in the dialog must
            ' be copied onto it before Print.
            GDialogsPrintDocument.PrinterSettings = PrintDialog1.PrinterSettings
            ' The hidden Label4 holds the end-task text printed under the chart. It must stay on
            ' the form.
            strPrintRecord = Label4.Text

            GDialogsPrintDocument.Print()
        End If
    End Sub
    ''' <summary>
    ''' Always prints one page: a heading, the chart scaled into a fixed 800 by 400 box, then two
    ''' text lines below it. The box is in page units, hundredths of an inch by default.
    ''' </summary>
    Private Sub GDialogsPrintDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles GDialogsPrintDocument.PrintPage

        Dim LinesPerPage As Integer
        Dim CharsPerPage As Integer
        Dim rectPrintingArea As RectangleF
        Dim sizF As SizeF
        Dim fntPrintFont As System.Drawing.Font
        Dim strPrintString As String
        Dim strTextFormat As New StringFormat

        fntPrintFont = New Font("Arial", 10)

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


        ResultsChart.Printing.PrintPaint(e.Graphics, rect2)

        e.Graphics.DrawString("End task: " & Label4.Text, fntPrintFont, _
        System.Drawing.Brushes.Black, 10.0F, 420.0F)

        e.Graphics.DrawString("(c)2004 - 2014 dravino (UK) Limited", fntPrintFont, _
        System.Drawing.Brushes.Black, 10.0F, 440.0F)


        e.HasMorePages = False

    End Sub
    ''' <summary>
    ''' Prints strPrintRecord page by page. For 5000 characters where 3000 fit, page 1 prints 3000
    ''' and leaves 2000 for page 2. Empty text prints a blank page and stops.
    ''' </summary>
    Private Sub DialogsPrintDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles DialogsPrintDocument.PrintPage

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
        ' The measuring box is one line shorter than the drawing rectangle, so the counted text
        ' always fits when drawn.
        sizF = New SizeF(e.MarginBounds.Width, e.MarginBounds.Height - _
                    fntPrintFont.GetHeight(e.Graphics))
        ' Word trimming makes the measured count end on a word boundary, so words are not split
        ' across pages.
        strTextFormat.Trimming = StringTrimming.Word
        e.Graphics.MeasureString(strPrintRecord, fntPrintFont, sizF, strTextFormat, _
            CharsPerPage, LinesPerPage)
        strPrintString = strPrintRecord.Substring(0, CharsPerPage)
        e.Graphics.DrawString(strPrintString, fntPrintFont, _
            System.Drawing.Brushes.Black, rectPrintingArea, strTextFormat)

        If CharsPerPage < strPrintRecord.Length Then
            strPrintRecord = strPrintRecord.Remove(0, CharsPerPage)
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If
    End Sub

    Private Sub PrintCritReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintCritReport.Click
        DialogsPrintDocument = New System.Drawing.Printing.PrintDocument
        With PrintDialog1
            .AllowCurrentPage = False
            .AllowPrintToFile = False
            .AllowSelection = False
            .AllowSomePages = False
            .Document = DialogsPrintDocument
            .PrinterSettings.DefaultPageSettings.Margins.Top = 25
            .PrinterSettings.DefaultPageSettings.Margins.Bottom = 25
            .PrinterSettings.DefaultPageSettings.Margins.Left = 25
            .PrinterSettings.DefaultPageSettings.Margins.Right = 25
        End With

        If PrintDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            DialogsPrintDocument.PrinterSettings = PrintDialog1.PrinterSettings
            strPrintRecord = CriticalityResults.Text

            DialogsPrintDocument.Print()
        End If
    End Sub

    Private Sub PrintProbabilityReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintProbabilityReport.Click
        DialogsPrintDocument = New System.Drawing.Printing.PrintDocument
        With PrintDialog1
            .AllowCurrentPage = False
            .AllowPrintToFile = False
            .AllowSelection = False
            .AllowSomePages = False
            .Document = DialogsPrintDocument
            .PrinterSettings.DefaultPageSettings.Margins.Top = 25
            .PrinterSettings.DefaultPageSettings.Margins.Bottom = 25
            .PrinterSettings.DefaultPageSettings.Margins.Left = 25
            .PrinterSettings.DefaultPageSettings.Margins.Right = 25
        End With

        If PrintDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            DialogsPrintDocument.PrinterSettings = PrintDialog1.PrinterSettings
            strPrintRecord = ProbabilityResults.Text

            DialogsPrintDocument.Print()
        End If
    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Hide()
        Me.Close()
        Me.Dispose()

    End Sub
End Class
