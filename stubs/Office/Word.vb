' Stand-in for Word's object model (Microsoft.Office.Interop.Word): the application's selection,
' holding the text or the table cells that the user gives.
Namespace Microsoft.Office.Interop.Word

    Public Enum WdSelectionType
        wdNoSelection = 0
        wdSelectionIP = 1
        wdSelectionNormal = 2
        wdSelectionColumn = 4
        wdSelectionRow = 5
    End Enum

    Public Class _Application
        Public Sub New(ByVal selection As Selection)
            Me.Selection = selection
        End Sub

        Public ReadOnly Property Selection As Selection
    End Class

    Public Class Selection
        ''' <summary>A selection of plain text, or of a whole table row or column given cell by cell.</summary>
        Public Sub New(ByVal type As WdSelectionType, ByVal ParamArray cellTexts() As String)
            Me.Type = type
            For Each t As String In cellTexts
                Cells.Add(New Cell(t))
            Next
            Text = String.Join(vbTab, cellTexts)
        End Sub

        Public ReadOnly Property Type As WdSelectionType
        Public ReadOnly Property Text As String
        Public ReadOnly Property Cells As New List(Of Cell)
    End Class

    Public Class Cell
        Public Sub New(ByVal text As String)
            Range = New Range(text)
        End Sub

        Public ReadOnly Property Range As Range
    End Class

    Public Class Range
        Public Sub New(ByVal text As String)
            Me.Text = text
        End Sub

        Public ReadOnly Property Text As String
    End Class

End Namespace
