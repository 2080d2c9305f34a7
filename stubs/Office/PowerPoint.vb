' Stand-in for PowerPoint's object model (Microsoft.Office.Interop.PowerPoint): the active window's
' selected text; like PowerPoint, TextRange fails when nothing with text is selected.
Namespace Microsoft.Office.Interop.PowerPoint

    Public Class _Application
        Public Sub New(ByVal selectedText As String)
            ActiveWindow = New DocumentWindow(New Selection(selectedText))
        End Sub

        Public ReadOnly Property ActiveWindow As DocumentWindow
    End Class

    Public Class DocumentWindow
        Public Sub New(ByVal selection As Selection)
            Me.Selection = selection
        End Sub

        Public ReadOnly Property Selection As Selection
    End Class

    Public Class Selection
        Private ReadOnly selectedText As String

        Public Sub New(ByVal selectedText As String)
            Me.selectedText = selectedText
        End Sub

        Public ReadOnly Property TextRange As TextRange
            Get
                ' Raises InvalidOperationException when no text is given; real PowerPoint raises a
                ' COM error (COMException) for the same case.
                If selectedText Is Nothing Then Throw New InvalidOperationException("Nothing appropriate is currently selected.")
                Return New TextRange(selectedText)
            End Get
        End Property
    End Class

    Public Class TextRange
        Public Sub New(ByVal text As String)
            Me.Text = text
        End Sub

        Public ReadOnly Property Text As String
    End Class

End Namespace
