Imports System.IO
Imports NorvaBex

Public Class OptionsTests
    Inherits HostedTest

    Private Shared Function Items(ByVal list As CheckedListBox, ByVal checkedOnly As Boolean) As String()
        Return If(checkedOnly, list.CheckedItems.Cast(Of Object)(), list.Items.Cast(Of Object)()).Select(Function(o) CStr(o)).ToArray()
    End Function

    <Fact>
    Public Sub OptionsShowsTheServersListsOkSavesTheChecksAndCancelKeepsThem()
        Dim lists As New List(Of String())
        Dim served() As String = File.ReadAllLines(Path.Combine(OptionsFolder, "search.txt"))
        Dim servedMaps() As String = File.ReadAllLines(Path.Combine(OptionsFolder, "map.txt"))
        WhenShown(Of theOptions)(Sub(f)
                                     ' The lists arrive from the server on a thread of their own.
                                     Dim deadline As Date = Now.AddSeconds(10)
                                     Do Until Items(Find(Of CheckedListBox)(f, "mySearchListBox"), False).SequenceEqual(served) AndAlso Items(Find(Of CheckedListBox)(f, "myMapListBox"), False).SequenceEqual(servedMaps) OrElse Now > deadline
                                         Application.DoEvents()
                                         Threading.Thread.Sleep(50)
                                     Loop
                                     lists.Add(Items(Find(Of CheckedListBox)(f, "mySearchListBox"), False))
                                     lists.Add(Items(Find(Of CheckedListBox)(f, "myMapListBox"), False))
                                 End Sub)
        Click(Start("Word", WordWith("text")), "wOptionsBut")
        Assert.Equal(served, lists(0))
        Assert.Equal(servedMaps, lists(1))

        ChooseSites(Start("Word", WordWith("text")), {"Bing", "Wikipedia"}, {"OpenStreetMap"})
        For Each control As String In {"eOptionsBut", "olcbOptions"}
            WhenShown(Of theOptions)(Sub(f)
                                         lists.Add(Items(Find(Of CheckedListBox)(f, "mySearchListBox"), True))
                                         lists.Add(Items(Find(Of CheckedListBox)(f, "myMapListBox"), True))
                                         Find(Of CheckedListBox)(f, "mySearchListBox").SetItemChecked(0, True)
                                         Find(Of Button)(f, "ACancelButton").PerformClick()
                                     End Sub)
            Click(Start("Word", WordWith("text")), control)
            Assert.Equal({"Bing", "Wikipedia"}, lists(lists.Count - 2))
            Assert.Equal({"OpenStreetMap"}, lists(lists.Count - 1))
        Next
    End Sub

    <Fact>
    Public Sub MapItAndSearchItOpenTheCheckedSitesAddressThroughTheBrowser()
        Dim addin As AddinModule = Start("Word", WordWith("text"))
        ChooseSites(addin, {"Google"}, {"Google Maps"})
        Opened()
        addin.MapGrp("10 Downing St")
        addin.SearchGrp("10 Downing St")
        Assert.Equal({"http://www.mapredirect.example/cgi-bin/bidsmap.pl?ver=1.0&engine=Google+Maps&addr=10+Downing+St",
                      "http://www.search-portal.example/cgi-bin/searchit.pl?ver=1.0&engine=Google&searchit=10+Downing+St"}, Opened())
        addin.MapGrp("")
        addin.SearchGrp(Nothing)
        Assert.Empty(Opened())
    End Sub

    <Fact>
    Public Sub AddressesKeepOnlyLettersDigitsAndPlus()
        Dim addin As New AddinModule()
        Opened()
        addin.GoogleMapIt("12 Main St., ""Flat"" 3; Zürich?", "My Engine", True)
        addin.GoogleIt("Café 'Au Lait' & #1 @ 50%", "Web Search", True)
        Assert.Equal({"http://www.mapredirect.example/cgi-bin/bidsmap.pl?ver=1.0&engine=My+Engine&addr=12+Main+St++++Flat++3++Z+rich+",
                      "http://www.search-portal.example/cgi-bin/searchit.pl?ver=1.0&engine=Web+Search&searchit=Caf+++Au+Lait+++++1+++50+"}, Opened())
    End Sub

    <Fact>
    Public Sub StripExNameKeepsTheCommandUpToExeAndDropsQuotes()
        Dim addin As New AddinModule()
        Assert.Equal("c:\program files\web\browser.exe", addin.stripExName("""C:\Program Files\Web\Browser.EXE"" -nohome ""%1"""))
        Assert.Equal("/usr", addin.stripExName("/usr/bin/firefox"))
    End Sub

End Class
