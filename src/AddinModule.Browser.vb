' Opens one browser page per configured engine for a search phrase or an address. SearchGrp and
' MapGrp store the text in the shared fields theSearch and theAddress, then SearchThread and
' MapThread walk the option lists, passing a flag that is True only for the first engine. GoogleIt
' turns the phrase into a query URL. On the first call it starts the browser found by
' getBrowserName; on later calls it hands the URL to the shell. If a list is empty, or the walk
' throws, one "Default" engine is used instead.
Imports NorvaBex.Util
Imports System.Runtime.InteropServices
Imports System.Threading
Imports AddinExpress.MSO
Imports AddinExpress.XL

Partial Public Class AddinModule
    Inherits AddinExpress.MSO.ADXAddinModule

    Public Sub SearchThread()

        Dim engine As String
        Dim newBrowserFlag As Boolean = True
        Dim theCount As Integer
        Dim ii As Integer
        theCount = myOptions.mySearchList.Count

        ' Indexes run from Count down to 1, so the list is read one-based and in reverse. With
        ' Count 3, engines 3, 2 and 1 are opened, and only engine 3 gets newBrowserFlag True.
        For ii = theCount To 1 Step -1
            engine = myOptions.mySearchList(ii)
            GoogleIt(theSearch, engine, newBrowserFlag)
            If newBrowserFlag Then newBrowserFlag = False

        Next
    End Sub
    Public Sub MapThread()

        Dim engine As String
        Dim newBrowserFlag As Boolean = True
        Dim theCount As Integer
        Dim ii As Integer
        theCount = myOptions.myMapList.Count

        For ii = theCount To 1 Step -1
            engine = myOptions.myMapList(ii)
            GoogleMapIt(theAddress, engine, newBrowserFlag)
            If newBrowserFlag Then newBrowserFlag = False
        Next
    End Sub
    Public Sub SearchGrp(ByVal a_search As String)

        Try
            ' SearchThread reads theSearch instead of taking a parameter, so the field must be set
            ' before the call.
            theSearch = a_search
            SearchThread()
            ' An empty list opens nothing in the loop, so the "Default" engine gives one page.
            ' False sends that page through the shell, not through an explicit browser start.
            If myOptions.mySearchList.Count = 0 Then
                GoogleIt(a_search, "Default", False)
            End If
        Catch ex As Exception
            ' Pages opened before the failure stay open, and a "Default" page is added after them.
            GoogleIt(a_search, "Default", False)
            Exit Sub
        End Try
    End Sub
    Public Sub MapGrp(ByVal a_address As String)
        Try
            theAddress = a_address
            MapThread()
            If myOptions.myMapList.Count = 0 Then
                GoogleMapIt(a_address, "Default", False)
            End If
        Catch ex As Exception
            GoogleMapIt(a_address, "Default", False)
            Exit Sub
        End Try
    End Sub
    ' ----------------------------------------------------
    Sub GoogleIt(ByVal a_search As String, ByVal aEngine As String, ByVal newBrowserFlag As Boolean)
        ' A failing step, such as a browser start, is skipped and the sub carries on without
        ' raising to its caller.
        On Error Resume Next
        If a_search = "" Then Exit Sub
        Dim url As String

        url = "http://www.search-portal.example/cgi-bin/searchit.pl?ver=1.0"
        ' Only spaces in the engine name are changed; its other characters enter the URL as given.
        aEngine = aEngine.Replace(" ", "+")

        url = url & "&engine=" & aEngine & "&searchit="
        Dim ii As Integer
        If a_search Is Nothing Then Exit Sub
        a_search = a_search.Replace(" ", "+")

        a_search = a_search.Replace("""", "+")
        a_search = a_search.Replace(";", "+")
        a_search = a_search.Replace("?", "+")
        a_search = a_search.Replace(":", "+")

        a_search = a_search.Replace("@", "+")
        a_search = a_search.Replace("%", "+")
        a_search = a_search.Replace("'", "+")

        ' Together these ranges leave only codes 43 ('+'), 48–57 (digits), 65–90 and 97–122
        ' (letters), and 255; so "a-b c" becomes "a+b+c". Chr maps 128–254 through the system ANSI
        ' code page, so which accented characters are replaced depends on that page.
        For ii = 0 To 42
            a_search = a_search.Replace(Chr(ii), "+"c)
        Next
        For ii = 44 To 47
            a_search = a_search.Replace(Chr(ii), "+"c)
        Next
        For ii = 58 To 64
            a_search = a_search.Replace(Chr(ii), "+"c)
        Next
        For ii = 91 To 96
            a_search = a_search.Replace(Chr(ii), "+"c)
        Next
        For ii = 123 To 254
            a_search = a_search.Replace(Chr(ii), "+"c)
        Next
        url = url & a_search

        ' The first page waits for the new browser to go idle (at most 20000 ms) and then 1.5 s
        ' more. This delays the following engine's call.
        If newBrowserFlag Then
            Dim browserProcess As System.Diagnostics.Process = New System.Diagnostics.Process()
            Dim browserPath As String
            browserPath = getBrowserName()
            browserProcess.StartInfo.FileName = browserPath
            browserProcess.StartInfo.Arguments = url
            browserProcess.StartInfo.WindowStyle = ProcessWindowStyle.Normal

            Dim started As Boolean = browserProcess.Start()

            If started Then
                browserProcess.EnableRaisingEvents = True
                browserProcess.WaitForInputIdle(20000)
                Threading.Thread.Sleep(1500)
            End If
            browserProcess.Dispose()
        Else

            ' Later pages go to the shell, which opens the URL with the registered handler; a 1 s
            ' pause separates them.
            System.Diagnostics.Process.Start(url).Dispose()
            Threading.Thread.Sleep(1000)
        End If

    End Sub
    ''' <summary>
    ''' On Windows major version 6 or above, reads the user's chosen ProgId for http, then that
    ''' ProgId's open command. Otherwise it reads the http command directly. IEXPLORE.EXE stands in
    ''' when a value is absent.
    ''' </summary>
    Function getBrowserName() As String
        Dim thisKey As String
        If System.Environment.OSVersion.Version.Major > 5 Then
            ' Vista or higher
            thisKey = CStr(Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\Shell\Associations\UrlAssociations\http\UserChoice\", "Progid", "IE.HTTP"))
            ' GetValue gives the default only for a missing value; for a missing key it gives Nothing.
            If thisKey Is Nothing Then thisKey = "IE.HTTP"

            getBrowserName = CStr(Microsoft.Win32.Registry.GetValue("HKEY_CLASSES_ROOT\" & Trim(thisKey) & "\shell\open\command", "", "IEXPLORE.EXE"))
        Else
            'windows 2000, xp, etc.

            getBrowserName = CStr(Microsoft.Win32.Registry.GetValue("HKEY_CLASSES_ROOT\http\shell\open\command", "", "IEXPLORE.EXE"))
        End If
        If getBrowserName Is Nothing Then getBrowserName = "IEXPLORE.EXE"
        getBrowserName = stripExName(getBrowserName)

    End Function

    Function stripExName(ByVal apath As String)
        Dim ii As Integer
        Dim myExpression As String
        myExpression = LCase(apath)
        ii = InStr(myExpression, ".exe")
        ' For "c:\b.exe" %1 with its quotes, InStr gives 6 and Left keeps 10 characters, ending at
        ' the closing quote. Removing quotes then leaves c:\b.exe. Without ".exe", InStr is 0 and
        ' only the first four characters remain.
        stripExName = Left(myExpression, ii + 4)
        stripExName = Replace(stripExName, """", "")
    End Function

End Class
