' The example host: it does the Office add-in runtime's part for the add-in, on a project file
' read into the Project stand-in.

Imports Microsoft.VisualStudio.Tools.Office

Public Module Host

    ''' <summary>
    ''' Reads the project file named on the command line, starts the add-in on it and shows the
    ''' host window until it is closed.
    ''' </summary>
    <STAThread()> _
    Public Sub Main(ByVal args() As String)
        Dim project As New Microsoft.Office.Interop.MSProject.Application
        project.FileOpen(args(0))
        System.Windows.Forms.Application.Run(New HostWindow(project, StartAddIn(project)))
    End Sub

    ''' <summary>
    ''' Starts the add-in as the Office runtime does: hands it the application, then initialises
    ''' it; the last step raises Startup.
    ''' </summary>
    Public Function StartAddIn(ByVal project As Microsoft.Office.Interop.MSProject.Application) As Confidence_07.ConfidenceAddIn
        Dim addIn As New Confidence_07.ConfidenceAddIn
        Dim entryPoint As IOfficeEntryPoint = addIn
        entryPoint.Initialize(project)
        entryPoint.InitializeDataBindings()
        entryPoint.FinishInitialization()
        Return addIn
    End Function

End Module
