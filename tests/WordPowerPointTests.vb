Imports NorvaBex

Public Class WordPowerPointTests
    Inherits HostedTest

    ''' <summary>
    ''' Loads a new add-in, checks one site in each list, clears the log, clicks the controls in
    ''' order and returns the addresses they opened, in the same order.
    ''' </summary>
    Private Shared Function ClickAll(ByVal app As Object, ByVal hostName As String, ByVal ParamArray controls() As String) As String()
        Dim addin As AddinModule = Start(hostName, app)
        ChooseSites(addin, {"Google"}, {"Google Maps"})
        Opened()
        For Each control As String In controls
            Click(addin, control)
        Next
        Return Opened()
    End Function

    <Fact>
    Public Sub WordMapItAndSearchItSendTheSelectedText()
        ' Spaces become plus signs, so "12 Main St" gives 12+Main+St on each of the six surfaces.
        Assert.Equal({MapAddress & "12+Main+St", MapAddress & "12+Main+St", MapAddress & "12+Main+St",
                      SearchAddress & "12+Main+St", SearchAddress & "12+Main+St", SearchAddress & "12+Main+St"},
                     ClickAll(WordWith("12 Main St"), "Word", "wMapItBut", "wbMapIt", "wcmhMapIt", "wSearchItBut", "wbSearchIt", "wcmspSearchIt"))
    End Sub

    ''' <summary>
    ''' With cells "Paris" and " France ", each cell gets a space in front: untrimmed this gives "
    ''' Paris  France ", which is "+Paris++France+"; trimmed first, it gives " Paris France", which
    ''' is "+Paris+France".
    ''' </summary>
    <Theory>
    <InlineData(Word.WdSelectionType.wdSelectionRow)>
    <InlineData(Word.WdSelectionType.wdSelectionColumn)>
    Public Sub WordTableRowOrColumnGoesCellByCell(ByVal type As Word.WdSelectionType)
        ' The ribbon buttons join the cells as they are; the other surfaces trim each cell first.
        Assert.Equal({MapAddress & "+Paris++France+", MapAddress & "+Paris+France", SearchAddress & "+Paris++France+", SearchAddress & "+Paris+France"},
                     ClickAll(New Word._Application(New Word.Selection(type, "Paris", " France ")), "Word", "wMapItBut", "wgr2MapIt", "wSearchItBut", "wgrSearchIt"))
    End Sub

    <Fact>
    Public Sub PowerPointMapItAndSearchItSendTheSelectedText()
        ' Both PowerPoint surfaces for each feature send the selected text as it is, with its
        ' space turned into a plus.
        Assert.Equal({MapAddress & "Big+Ben", MapAddress & "Big+Ben", SearchAddress & "Big+Ben", SearchAddress & "Big+Ben"},
                     ClickAll(New PowerPoint._Application("Big Ben"), "PowerPoint", "pptMapIt", "pcmotMapIt", "pptSearchIt", "pcmotSearchIt"))
    End Sub

    <Fact>
    Public Sub PowerPointWithNothingSelectedOpensNothing()
        ' With no selection, none of the four controls opens any address.
        Assert.Empty(ClickAll(New PowerPoint._Application(Nothing), "PowerPoint", "pptMapIt", "pmmMapIt", "pptSearchIt", "pbSearchIt"))
    End Sub

End Class
