' Stand-in for Office command bars (Microsoft.Office.Core), which cannot be had here: an
' application's bars of buttons, which an add-in adds and removes, and which a host window or a
' test presses with Execute.

Namespace Microsoft.Office.Core

    Public Enum MsoBarPosition
        msoBarTop = 1
    End Enum

    Public Enum MsoControlType
        msoControlButton = 1
    End Enum

    Public Class CommandBars
        Inherits System.Collections.ObjectModel.Collection(Of CommandBar)

        Public Overloads Function Add(ByVal Name As String, ByVal Position As MsoBarPosition, ByVal MenuBar As Boolean, ByVal Temporary As Boolean) As CommandBar
            Dim bar As New CommandBar(Me, Name)
            MyBase.Add(bar)
            Return bar
        End Function
    End Class

    Public Class CommandBar
        Private ReadOnly owner As CommandBars

        Public ReadOnly Property Name() As String
        Public ReadOnly Property Controls() As New CommandBarControls
        Public Property Visible() As Boolean

        Friend Sub New(ByVal owner As CommandBars, ByVal name As String)
            Me.owner = owner
            Me.Name = name
        End Sub

        ''' <summary>Removes the bar from its application.</summary>
        Public Sub Delete()
            owner.Remove(Me)
        End Sub
    End Class

    Public Class CommandBarControls
        Inherits System.Collections.ObjectModel.Collection(Of CommandBarButton)

        Public Overloads Function Add(ByVal Type As MsoControlType) As CommandBarButton
            Dim button As New CommandBarButton
            MyBase.Add(button)
            Return button
        End Function
    End Class

    Public Delegate Sub CommandBarButtonClickHandler(ByVal Ctrl As CommandBarButton, ByRef CancelDefault As Boolean)

    Public Class CommandBarButton
        Public Property Caption() As String

        Public Event Click As CommandBarButtonClickHandler

        ''' <summary>Presses the button: raises Click.</summary>
        Public Sub Execute()
            Dim cancelDefault As Boolean = False
            RaiseEvent Click(Me, cancelDefault)
        End Sub
    End Class

End Namespace
