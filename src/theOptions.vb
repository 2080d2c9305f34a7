' Keeps two user-chosen lists of names, search and map, as checked items in two CheckedListBoxes,
' and stores them between runs in per-user, per-assembly isolated storage. The constructor reads
' the saved names into two Collections and starts a background thread that replaces each box's
' items with lines downloaded from a server, then checks the saved names again on the form's
' thread. Load checks the saved names in the boxes. OK copies the checked items back into the
' Collections and writes both files, while Cancel closes without touching the Collections.
Imports System.Threading
Imports System.IO

Public NotInheritable Class theOptions

#Region "Var"
    ''' <summary>
    ''' Names the user has chosen, one string per item, shared by the loader thread, Load and OK.
    ''' </summary>
    Public mySearchList As Collection
    Public myMapList As Collection
#End Region

#Region "Initialization"
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        Dim myThread As Thread = New Thread(AddressOf loadOptionsProcess)
        ' The download runs off the form's thread so a slow or unreachable server does not delay
        ' opening the form.
        myThread.Start()


        ' load Options
        mySearchList = New Collection
        myMapList = New Collection
        ' On first run the files do not exist yet, so getList leaves these Collections empty.
        getList("TalraTix_searchList.txt", mySearchList)
        getList("TalraTix_mapList.txt", myMapList)

    End Sub

    Private Sub loadOptionsProcess()
        loadList("www.optionsserver.example/search.txt", mySearchListBox)
        loadList("www.optionsserver.example/map.txt", myMapListBox)
        ' The server's lists may arrive after Load has checked the saved sites: check them again.
        onFormThread(Sub()
                         setCollectionListBox(mySearchList, mySearchListBox)
                         setCollectionListBox(myMapList, myMapListBox)
                     End Sub)

    End Sub

    ''' <summary>
    ''' Runs the work on the form's own thread once the form has a window (the lists are then
    ''' the window's); before that, on this thread.
    ''' </summary>
    Private Sub onFormThread(ByVal work As MethodInvoker)
        If InvokeRequired Then BeginInvoke(work) Else work()
    End Sub

    Private Sub loadList(ByVal filename As String, ByVal aCheckedListBox As CheckedListBox)
        Try

            Dim tempLine As String
            Dim request As System.Net.HttpWebRequest
            Dim response As System.Net.WebResponse
            Dim reader As System.IO.StreamReader

            request = CType(System.Net.WebRequest.Create("http://" & filename), System.Net.HttpWebRequest)
            response = request.GetResponse()


            ' Open the stream using a StreamReader for easy access.
            reader = New StreamReader(response.GetResponseStream())


            ' Read the content.
            tempLine = reader.ReadLine
            Dim lines As New List(Of String)
            While Not tempLine Is Nothing
                lines.Add(tempLine)
                tempLine = reader.ReadLine
            End While
            ' Cleared only after the whole list was read, so a failed request keeps the
            ' designer's built-in items.
            onFormThread(Sub()
                             aCheckedListBox.Items.Clear()
                             aCheckedListBox.Items.AddRange(lines.ToArray())
                         End Sub)


            ' Cleanup the streams and the response.
            reader.Close()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' ClearSelected removes only the selection, not existing check marks, so a second pass adds
    ''' checks and never removes them.
    ''' </summary>
    Private Sub setCollectionListBox(ByVal aCollection As Collection, ByVal aCheckedListBox As CheckedListBox)
        ' Any failure on one name skips to the next instead of stopping the loop.
        On Error Resume Next
        aCheckedListBox.ClearSelected()
        Dim aString As String
        For Each aString In aCollection
            setListBox(aString, aCheckedListBox)
        Next
    End Sub

    Private Sub setListBox(ByVal aString As String, ByVal aCheckedListBox As CheckedListBox)
        Try
            ' Only the item of exactly the saved name is checked.
            Dim index As Integer = aCheckedListBox.Items.IndexOf(aString)
            If (index >= 0) Then
                aCheckedListBox.SetItemCheckState(index, CheckState.Checked)
                ' Selecting as well as checking highlights each saved name in the box.
                aCheckedListBox.SetSelected(index, True)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the Collection from the box's current checked items, so unchecked names are
    ''' dropped; an error partway leaves whatever was added up to then.
    ''' </summary>
    Private Sub setCollectionList(ByVal aCollection As Collection, ByVal aCheckedListBox As CheckedListBox)

        Try
            aCollection.Clear()
            Dim aObj As Object
            For Each aObj In aCheckedListBox.CheckedItems
                aCollection.Add(aObj)
            Next
        Catch ex As Exception
        End Try

    End Sub

    Private Sub theOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set Options
        setCollectionListBox(mySearchList, mySearchListBox)
        setCollectionListBox(myMapList, myMapListBox)
    End Sub

#End Region

#Region "Events OK, Cancel Click"

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        ' Save and Close
        setCollectionList(mySearchList, mySearchListBox)
        setCollectionList(myMapList, myMapListBox)
        Me.Close()
        setList("TalraTix_searchList.txt", mySearchList)
        setList("TalraTix_mapList.txt", myMapList)
    End Sub

    Private Sub CancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ACancelButton.Click
        ' Close
        Me.Close()
    End Sub

#End Region

#Region "Save and Load"
    ''' <summary>
    ''' FileMode.Create replaces any earlier file, so the file holds exactly the Collection's items,
    ''' one per line; a failure is shown to the user in a message box.
    ''' </summary>
    Private Sub setList(ByVal filename As String, ByVal aList As Collection)
        Try
            Dim isofile As System.IO.IsolatedStorage.IsolatedStorageFile = IsolatedStorage.IsolatedStorageFile.GetStore(System.IO.IsolatedStorage.IsolatedStorageScope.User Or System.IO.IsolatedStorage.IsolatedStorageScope.Assembly, Nothing, Nothing)
            Dim filestream As IsolatedStorage.IsolatedStorageFileStream = New IsolatedStorage.IsolatedStorageFileStream(filename, System.IO.FileMode.Create, isofile)
            Dim sw As StreamWriter = New StreamWriter(filestream)
            Dim tempdata As Object

            For Each tempdata In aList
                sw.WriteLine(tempdata)
            Next

            ' Close file
            sw.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Appends each line to the given Collection without clearing it, so it relies on starting with
    ''' a new, empty Collection.
    ''' </summary>
    Private Sub getList(ByVal filename As String, ByVal aList As Collection)
        Try
            Dim isofile As System.IO.IsolatedStorage.IsolatedStorageFile = System.IO.IsolatedStorage.IsolatedStorageFile.GetStore( _
                        System.IO.IsolatedStorage.IsolatedStorageScope.User Or System.IO.IsolatedStorage.IsolatedStorageScope.Assembly, Nothing, Nothing)

            ' FileMode.Open throws when the file is missing; the Catch then returns with nothing
            ' added.
            Dim fs As IsolatedStorage.IsolatedStorageFileStream = New IsolatedStorage.IsolatedStorageFileStream(filename, System.IO.FileMode.Open, isofile)
            Dim sr As System.IO.StreamReader = New System.IO.StreamReader(fs)
            Dim tempLine As String
            tempLine = sr.ReadLine
            ' An empty line also compares equal to vbNullString in Visual Basic, so reading stops
            ' at the first blank line as well as at end of file.
            Do Until tempLine = vbNullString
                aList.Add(tempLine)
                tempLine = sr.ReadLine
            Loop
            ' Close file
            sr.Close()
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub


#End Region


End Class
