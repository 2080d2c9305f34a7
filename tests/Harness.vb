Imports System.IO
Imports ClosedXML.Excel
Imports NorvaBex
Imports OfficeHost

''' <summary>
''' Joins the add-in to a host stand-in as the Office host does: registered, loaded by ProgId and
''' connected, with the browser stand-in on PATH recording into a log of its own and the saved
''' options kept in a folder of their own.
''' </summary>
Public Module Harness

    Public ReadOnly BrowserLog As String = Path.Combine(Path.GetTempPath(), "norvabex-browser-" & Process.GetCurrentProcess().Id & ".log")
    Public ReadOnly OptionsFolder As String = AppDomain.CurrentDomain.BaseDirectory
    Private ReadOnly optionsServer As Process

    Sub New()
        Dim root As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until Directory.Exists(Path.Combine(root, "stubs"))
            root = Path.GetDirectoryName(root.TrimEnd("/"c))
        Loop
        Environment.SetEnvironmentVariable("PATH", Path.Combine(root, "stubs", "browser") & ":" & Environment.GetEnvironmentVariable("PATH"))
        Environment.SetEnvironmentVariable("NORVABEX_BROWSER_LOG", BrowserLog)
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "norvabex-config-" & Process.GetCurrentProcess().Id)).FullName)
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
        optionsServer = Process.Start(New ProcessStartInfo("mono", String.Format("""{0}"" {1} ""{2}""", Path.Combine(OptionsFolder, "OptionsServer.exe"), port, OptionsFolder)) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        optionsServer.StandardOutput.ReadLine()
        Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:" & port)
        AddHandler AppDomain.CurrentDomain.DomainUnload, Sub() optionsServer.Kill()
    End Sub

    ''' <summary>Registers the add-in and loads it into the application, as the host does.</summary>
    Public Function Start(ByVal hostName As String, ByVal app As Object) As AddinModule
        AddinModule.AddinRegister(GetType(AddinModule))
        Return CType(Program.LoadAddins(hostName, app).Single(), AddinModule)
    End Function

    ''' <summary>Clicks the control by its field name, then runs the message loop while windows are open.</summary>
    Public Sub Click(ByVal addin As AddinModule, ByVal control As String)
        ' A window no test closes is closed after a minute, and the test fails.
        Dim timedOut As Boolean
        Dim watchdog As New Timer With {.Interval = 60000}
        AddHandler watchdog.Tick, Sub()
                                      watchdog.Stop()
                                      timedOut = True
                                      For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                          f.Close()
                                      Next
                                  End Sub
        watchdog.Start()
        Program.FindControl({addin}, control).PerformClick()
        Program.WaitForWindows()
        watchdog.Stop()
        If timedOut Then Throw New TimeoutException(control & " left a window open")
    End Sub

    ''' <summary>Once a window of type T shows, hands it to the action (which closes it, or else it is closed).</summary>
    Public Sub WhenShown(Of T As Form)(ByVal action As Action(Of T), Optional ByVal typeName As String = "")
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim form As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible AndAlso f.GetType().FullName.Contains(typeName))
                                   If form Is Nothing Then Return
                                   timer.Stop()
                                   action(form)
                                   If form.Visible Then form.Close()
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>Closes the next message box; its caption and text (Mono's form keeps it in a field) go to the list.</summary>
    Public Sub CloseMessageBox(ByVal texts As List(Of String))
        WhenShown(Of Form)(Sub(f)
                               Dim fields = f.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                               texts.Add(f.Text & ": " & String.Join(" ", fields.Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) x.GetValue(f))))
                           End Sub, "MessageBox")
    End Sub

    Public Function Find(Of T As Control)(ByVal form As Control, ByVal name As String) As T
        Return CType(form.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>The addresses the browser stand-in was asked to open since the last call.</summary>
    Public Function Opened() As String()
        If Not File.Exists(BrowserLog) Then Return {}
        Dim lines() As String = File.ReadAllLines(BrowserLog)
        File.Delete(BrowserLog)
        Return lines
    End Function

    ''' <summary>Runs the message loop until the condition holds, for ten seconds at most.</summary>
    Public Sub WaitFor(ByVal condition As Func(Of Boolean))
        Dim deadline As Date = Now.AddSeconds(10)
        Do Until condition() OrElse Now > deadline
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Loop
    End Sub

    ''' <summary>The items (or the checked items) of a list in the Options dialog.</summary>
    Public Function ListItems(ByVal f As theOptions, ByVal name As String, Optional ByVal checkedOnly As Boolean = False) As String()
        Dim list As CheckedListBox = Find(Of CheckedListBox)(f, name)
        Return If(checkedOnly, list.CheckedItems.Cast(Of Object)(), list.Items.Cast(Of Object)()).Select(Function(o) CStr(o)).ToArray()
    End Function

    ''' <summary>Whether the dialog holds the server's lists, which arrive on a thread of their own.</summary>
    Public Function HasServedLists(ByVal f As theOptions) As Boolean
        Return ListItems(f, "mySearchListBox").SequenceEqual(File.ReadAllLines(Path.Combine(OptionsFolder, "search.txt"))) AndAlso
            ListItems(f, "myMapListBox").SequenceEqual(File.ReadAllLines(Path.Combine(OptionsFolder, "map.txt")))
    End Function

    ''' <summary>Checks the named sites in the Options dialog, once the server's lists are in, and clicks OK.</summary>
    Public Sub ChooseSites(ByVal addin As AddinModule, ByVal searchSites() As String, ByVal mapSites() As String)
        WhenShown(Of theOptions)(Sub(f)
                                     WaitFor(Function() HasServedLists(f))
                                     For Each pair In {Tuple.Create("mySearchListBox", searchSites), Tuple.Create("myMapListBox", mapSites)}
                                         Dim list As CheckedListBox = Find(Of CheckedListBox)(f, pair.Item1)
                                         For i As Integer = 0 To list.Items.Count - 1
                                             list.SetItemChecked(i, pair.Item2.Contains(CStr(list.Items(i))))
                                         Next
                                     Next
                                     Find(Of Button)(f, "OKButton").PerformClick()
                                 End Sub)
        Click(addin, "wmmOptions")
    End Sub

    ''' <summary>A workbook of three sheets, saved to a temporary file (then changed, if asked), opened in the Excel stand-in.</summary>
    Public Function NewWorkbook(ByVal selection As String, ByVal fill As Action(Of XLWorkbook), Optional ByVal change As Action(Of String) = Nothing) As Excel._Application
        Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".xlsx")
        Using wb As New XLWorkbook()
            wb.AddWorksheet("Sheet1")
            wb.AddWorksheet("Data")
            wb.AddWorksheet("Archive")
            fill(wb)
            wb.SaveAs(file)
        End Using
        If change IsNot Nothing Then change(file)
        Return New Excel._Application(file, selection)
    End Function

    Public Function Sheet(ByVal app As Excel._Application, ByVal name As String) As IXLWorksheet
        Return app.ActiveWorkbook.Document.Worksheet(name)
    End Function

End Module

''' <summary>Each test class starts from the harness, so that every add-in it makes sees the stand-ins.</summary>
Public MustInherit Class HostedTest
    Protected Sub New()
        Opened()
    End Sub

    Protected Const MapAddress As String = "http://www.mapredirect.example/cgi-bin/bidsmap.pl?ver=1.0&engine=Google+Maps&addr="
    Protected Const SearchAddress As String = "http://www.search-portal.example/cgi-bin/searchit.pl?ver=1.0&engine=Google&searchit="

    Protected Shared Function WordWith(ByVal text As String) As Word._Application
        Return New Word._Application(New Word.Selection(Word.WdSelectionType.wdSelectionNormal, text))
    End Function
End Class
