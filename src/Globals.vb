''' <summary>
''' Holds one shared add-in instance: the private constructor blocks instantiation, and the setter
''' accepts only the first assignment, throwing NotSupportedException on any later one.
''' </summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Tools.Office.ProgrammingModel.dll", "9.0.0.0"), _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Friend NotInheritable Class Globals

    Private Shared _ConfidenceAddIn As ConfidenceAddIn

    Private Sub New()
        MyBase.New()
    End Sub

    Friend Shared Property ConfidenceAddIn() As ConfidenceAddIn
        Get
            ' Returns Nothing until the setter has run once.
            Return _ConfidenceAddIn
        End Get
        Set(ByVal value As ConfidenceAddIn)
            If (_ConfidenceAddIn Is Nothing) Then
                _ConfidenceAddIn = value
            Else
                Throw New System.NotSupportedException()
            End If
        End Set
    End Property

End Class
