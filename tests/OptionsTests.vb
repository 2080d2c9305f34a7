Imports System.IO
Imports NorvaBex

Public Class OptionsTests
    Inherits HostedTest

    <Fact>
    Public Sub OptionsShowsTheServersListsOkSavesTheChecksAndCancelKeepsThem()
        Dim lists As New List(Of String())
        ' The dialog's lists fill from the server on another thread, so the handler waits until
        ' they match search.txt and map.txt before copying them; nothing here clicks a button, so
        ' WhenShown closes the dialog afterwards.
        WhenShown(Of theOptions)(Sub(f)
                                     WaitFor(Function() HasServedLists(f))
                                     lists.Add(ListItems(f, "mySearchListBox"))
                                     lists.Add(ListItems(f, "myMapListBox"))
                                 End Sub)
        ' Each step loads a new add-in, so what the later dialogs show has come through the
        ' options saved by OK.
        Click(Start("Word", WordWith("text")), "wOptionsBut")
        Assert.Equal(File.ReadAllLines(Path.Combine(OptionsFolder, "search.txt")), lists(0))
        Assert.Equal(File.ReadAllLines(Path.Combine(OptionsFolder, "map.txt")), lists(1))

        ' Checks two search sites and one map site, unchecks every other item, and clicks OK.
        ChooseSites(Start("Word", WordWith("text")), {"Bing", "Wikipedia"}, {"OpenStreetMap"})
        ' Two other surfaces open the same dialog; each round reads the checked items, checks item
        ' 0 and cancels, and the next round must still see only the saved three checks, which
        ' shows that Cancel dropped the extra one.
        For Each control As String In {"eOptionsBut", "olcbOptions"}
            WhenShown(Of theOptions)(Sub(f)
                                         lists.Add(ListItems(f, "mySearchListBox", True))
                                         lists.Add(ListItems(f, "myMapListBox", True))
                                         Find(Of CheckedListBox)(f, "mySearchListBox").SetItemChecked(0, True)
                                         Find(Of Button)(f, "ACancelButton").PerformClick()
                                     End Sub)
            Click(Start("Word", WordWith("text")), control)
            ' The list grows by two each round, so its last two entries are this round's search
            ' and map checks.
            Assert.Equal({"Bing", "Wikipedia"}, lists(lists.Count - 2))
            Assert.Equal({"OpenStreetMap"}, lists(lists.Count - 1))
        Next
    End Sub

    <Fact>
    Public Sub SavedSitesStayCheckedWhenTheServersListsArriveAfterTheDialogHasLoadedAndOkKeepsThem()
        ' The checks are saved first, so the dialog has choices to restore even though the
        ' server's lists come in late.
        ChooseSites(Start("Word", WordWith("text")), {"Bing", "Wikipedia"}, {"OpenStreetMap"})
        ' A proxy of the test's own answers only once the dialog shows.
        Dim shown As New Threading.ManualResetEvent(False)
        ' Port 0 lets the system pick a free loopback port for this proxy.
        Dim listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        listener.Start()
        Dim answer As New Threading.Thread(Sub()
                                                Try
                                                    Do
                                                        ' Each connection carries one request: the request
                                                        ' line's second field is the address, headers are
                                                        ' read up to the blank line, and the reply is held
                                                        ' until the dialog has shown.
                                                        Using client As Net.Sockets.TcpClient = listener.AcceptTcpClient(), stream As Net.Sockets.NetworkStream = client.GetStream()
                                                            Dim reader As New StreamReader(stream)
                                                            Dim address As String = reader.ReadLine().Split(" "c)(1)
                                                            Do While reader.ReadLine() <> ""
                                                            Loop
                                                            shown.WaitOne()
                                                            ' The reply body is the file named by the address's
                                                            ' last path segment, e.g. an address ending in
                                                            ' /map.txt is answered from map.txt in the options
                                                            ' folder.
                                                            Dim body() As Byte = File.ReadAllBytes(Path.Combine(OptionsFolder, address.Substring(address.LastIndexOf("/"c) + 1)))
                                                            ' HTTP/1.0 with Content-Length and Connection: close
                                                            ' lets the client read exactly the body; leaving the
                                                            ' Using block then closes the socket.
                                                            Dim header() As Byte = Text.Encoding.ASCII.GetBytes("HTTP/1.0 200 OK" & vbCrLf & "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                                                            stream.Write(header, 0, header.Length)
                                                            stream.Write(body, 0, body.Length)
                                                        End Using
                                                    Loop
                                                Catch ex As Exception
                                                    ' The listener has stopped.
                                                End Try
                                            End Sub) With {.IsBackground = True}
        answer.Start()
        ' The current default proxy is kept so the Finally can put it back for the tests that
        ' follow.
        Dim proxy As Net.IWebProxy = Net.WebRequest.DefaultWebProxy
        ' Requests that use the default proxy now reach this listener.
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("127.0.0.1", CType(listener.LocalEndpoint, Net.IPEndPoint).Port)
        Dim lists As New List(Of String())
        ' As under a debugger: a list touched off the form's thread throws.
        Control.CheckForIllegalCrossThreadCalls = True
        ' The Finally restores the cross-thread check and the proxy and stops the listener, which
        ' makes AcceptTcpClient throw and so ends the answering thread.
        Try
            WhenShown(Of theOptions)(Sub(f)
                                         ' Releasing the held reply only now means the served
                                         ' lists land after the dialog has loaded its saved
                                         ' checks.
                                         shown.Set()
                                         ' The wait covers both the served items and the restored
                                         ' checks (two search, one map), since the checks can only
                                         ' be applied once the items are there.
                                         WaitFor(Function() HasServedLists(f) AndAlso ListItems(f, "mySearchListBox", True).Length = 2 AndAlso ListItems(f, "myMapListBox", True).Length = 1)
                                         lists.Add(ListItems(f, "mySearchListBox"))
                                         lists.Add(ListItems(f, "mySearchListBox", True))
                                         lists.Add(ListItems(f, "myMapListBox", True))
                                         Find(Of Button)(f, "OKButton").PerformClick()
                                         ' After OK, the form's mySearchList and myMapList must
                                         ' hold the same choices, showing that OK kept the checks
                                         ' that survived the late lists.
                                         lists.Add(f.mySearchList.Cast(Of String)().ToArray())
                                         lists.Add(f.myMapList.Cast(Of String)().ToArray())
                                     End Sub)
            Click(Start("Word", WordWith("text")), "wOptionsBut")
        Finally
            Control.CheckForIllegalCrossThreadCalls = False
            Net.WebRequest.DefaultWebProxy = proxy
            listener.Stop()
        End Try
        ' Entry 0 is every served search item, entries 1 and 2 are the checks before OK, and
        ' entries 3 and 4 are what OK stored.
        Assert.Equal(File.ReadAllLines(Path.Combine(OptionsFolder, "search.txt")), lists(0))
        Assert.Equal({"Bing", "Wikipedia"}, lists(1))
        Assert.Equal({"OpenStreetMap"}, lists(2))
        Assert.Equal({"Bing", "Wikipedia"}, lists(3))
        Assert.Equal({"OpenStreetMap"}, lists(4))
    End Sub

    <Fact>
    Public Sub MapItAndSearchItOpenTheCheckedSitesAddressThroughTheBrowser()
        Dim addin As AddinModule = Start("Word", WordWith("text"))
        ChooseSites(addin, {"Google"}, {"Google Maps"})
        Opened()
        addin.MapGrp("10 Downing St")
        addin.SearchGrp("10 Downing St")
        Assert.Equal({MapAddress & "10+Downing+St",
                      SearchAddress & "10+Downing+St"}, Opened())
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
