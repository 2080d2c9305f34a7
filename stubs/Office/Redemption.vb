' Stand-in for Redemption's SafeInspector: reads the text selected in an Outlook inspector's open item.
Namespace Redemption

    <Runtime.InteropServices.ProgId("Redemption.SafeInspector")>
    Public Class SafeInspector
        ''' <summary>The inspector to read; Nothing when no item is open.</summary>
        Public Property Item As Object

        Public ReadOnly Property SelText As String
            Get
                Dim insp As Microsoft.Office.Interop.Outlook.Inspector = TryCast(Item, Microsoft.Office.Interop.Outlook.Inspector)
                Return If(insp Is Nothing, Nothing, insp.SelectedText)
            End Get
        End Property
    End Class

End Namespace
