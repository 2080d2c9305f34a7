' Supplies the Office add-in module's entry points: COM registration hooks, the startup splash
' screen, and click handlers for ribbon buttons and command bar controls in Excel, Word,
' PowerPoint and Outlook. Most handlers collect text from the host's current selection and pass it
' to MapGrp or SearchGrp; that text is cell text, a Word selection or its table cells, a
' PowerPoint text range, or an Outlook item's selected text or fields. Outlook text comes from
' getSearchText and getAddressText, which branch on the selected item's message class and use a
' Redemption SafeInspector to read text selected in an open inspector. The dialog forms are built
' once in the constructor and reused by every click. GoogleMapIt turns an address into a query URL
' and opens it in a browser, and BidSUnfreeze clears frozen panes across the active workbook.
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports AddinExpress.MSO

Partial Public Class AddinModule
    Inherits AddinExpress.MSO.ADXAddinModule

    ''' <summary>
    ''' The container is created on first request and then reused, so every later call returns the
    ''' same instance.
    ''' </summary>
    Public Overrides Function GetContainer() As System.ComponentModel.IContainer
        If components Is Nothing Then
            components = New System.ComponentModel.Container()
        End If
        Return components
    End Function

    ''' <summary>
    ''' COM registration runs this when the assembly is registered, and it hands the type to the
    ''' add-in library's own registration routine.
    ''' </summary>
    <ComRegisterFunctionAttribute()> _
    Public Shared Sub AddinRegister(ByVal t As Type)
        AddinExpress.MSO.ADXAddinModule.ADXRegister(t)
    End Sub

    ''' <summary>
    ''' This is the counterpart run on COM unregistration, and it delegates the same way to the
    ''' library.
    ''' </summary>
    <ComUnregisterFunctionAttribute()> _
    Public Shared Sub AddinUnregister(ByVal t As Type)
        AddinExpress.MSO.ADXAddinModule.ADXUnregister(t)
    End Sub

    ''' <summary>
    ''' Refresh forces the splash to paint at once, so it shows while the host is still loading. The
    ''' field set here must exist before AddinStartupComplete closes it, which relies on this event
    ''' firing first.
    ''' </summary>
    Private Sub AddinModule_AddinInitialize(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.AddinInitialize
        mysplashscreen = New bidSplashScreen()
        mysplashscreen.Show()
        mysplashscreen.Refresh()
    End Sub

    ''' <summary>
    ''' This closes the splash created in AddinInitialize once the host reports startup is finished.
    ''' </summary>
    Private Sub AddinModule_AddinStartupComplete(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.AddinStartupComplete
        mysplashscreen.Close()
    End Sub

    Public Overrides Sub UninstallControls()
        MyBase.UninstallControls()
    End Sub

    ''' <summary>
    ''' The four forms are created once here and kept in fields. Click handlers reuse them, so a
    ''' modeless dialog keeps its state between openings.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        myFillDialog = New FillDialog(ExcelApp)
        myHideRowsDialog = New HideRowsDialog(ExcelApp)
        myAbout = New AboutBox()
        myOptions = New theOptions()
    End Sub

    ''' <summary>
    ''' The cast succeeds only when the add-in is hosted by Excel. The other host properties below
    ''' follow the same rule for Outlook, PowerPoint and Word, so each handler must use the property
    ''' matching the host it runs in.
    ''' </summary>
    Public ReadOnly Property ExcelApp() As Excel._Application
        Get
            Return CType(HostApplication, Excel._Application)
        End Get
    End Property

    Public ReadOnly Property OutlookApp() As Outlook._Application
        Get
            Return CType(HostApplication, Outlook._Application)
        End Get
    End Property

    Public ReadOnly Property PowerPointApp() As PowerPoint._Application
        Get
            Return CType(HostApplication, PowerPoint._Application)
        End Get
    End Property

    Public ReadOnly Property WordApp() As Word._Application
        Get
            Return CType(HostApplication, Word._Application)
        End Get
    End Property

    ''' <summary>
    ''' The dialog is refreshed from the current workbook before Show, so it reflects the latest
    ''' state even though the same instance is reused. Activate brings it to the front if it was
    ''' already open.
    ''' </summary>
    Private Sub eFillinBut_OnClick(ByVal sender As System.Object, ByVal control As IRibbonControl, ByVal pressed As Boolean) Handles eFillinBut.OnClick
        myFillDialog.updateMyFields(ExcelApp)
        myFillDialog.Show()
        myFillDialog.Activate()
    End Sub

    ''' <summary>
    ''' This follows the same refresh, show and activate order as the fill dialog, using the
    ''' row-hiding dialog.
    ''' </summary>
    Private Sub RowFilterPlusBut_Click(ByVal sender As System.Object, ByVal control As IRibbonControl, ByVal pressed As Boolean) Handles eRowFilterPlusBut.OnClick
        myHideRowsDialog.updateHideRowsDialog(ExcelApp)
        myHideRowsDialog.Show()
        myHideRowsDialog.Activate()
    End Sub

    ''' <summary>
    ''' On Error Resume Next lets the loop carry on past any sheet that rejects a change. The
    ''' completion message is therefore shown even if some sheets were left as they were.
    ''' </summary>
    Private Sub eUnHideAllBut_OnClick(ByVal sender As System.Object, ByVal control As IRibbonControl, ByVal pressed As Boolean) Handles eUnHideAllBut.OnClick
        On Error Resume Next
        Dim ws As Excel.Worksheet
        With ExcelApp
            ' Sheets is walked rather than Worksheets, so the loop reaches every sheet the
            ' workbook lists, and each one is made visible before its rows and columns are
            ' unhidden.
            For Each ws In .ActiveWorkbook.Sheets
                ws.Visible = Excel.XlSheetVisibility.xlSheetVisible
                ws.Rows.Hidden = False
                ws.Columns.Hidden = False
            Next
        End With
        MsgBox("Unhide All Rows/Columns/Worksheets Complete.", MsgBoxStyle.OkOnly, "Unfreeze Sheets")
    End Sub

    Private Sub eUnFreezeAllBut_OnClick(ByVal sender As System.Object, ByVal control As IRibbonControl, ByVal pressed As Boolean) Handles eUnFreezeAllBut.OnClick
        BidSUnfreeze()
    End Sub

    ''' <summary>
    ''' This handler requires the Excel selection to be a cell range. There is no error handler
    ''' here, so any other kind of selection raises an error.
    ''' </summary>
    Private Sub eMapItBut_OnClick(ByVal sender As System.Object, ByVal control As IRibbonControl, ByVal pressed As Boolean) Handles eMapItBut.OnClick
        Dim selText As String = ""
        Dim cell, selRange As Excel.Range
        With ExcelApp
            selRange = .Selection
            ' Each cell's displayed text is prefixed with "+", so selecting cells holding "Main
            ' St" and "Boston" yields "+Main St+Boston", with a leading plus.
            For Each cell In selRange
                selText = selText & "+" & cell.Text
            Next
            MapGrp(selText)
        End With
    End Sub

    ''' <summary>
    ''' This builds the same "+"-joined cell text as the map button and sends it to SearchGrp
    ''' instead.
    ''' </summary>
    Private Sub eSearchItBut_OnClick(ByVal sender As System.Object, ByVal control As IRibbonControl, ByVal pressed As Boolean) Handles eSearchItBut.OnClick
        Dim selText As String = ""
        Dim cell, selRange As Excel.Range
        With ExcelApp
            selRange = .Selection
            For Each cell In selRange
                selText = selText & "+" & cell.Text
            Next
            SearchGrp(selText)
        End With
    End Sub

    Private Sub eAboutBut_OnClick(ByVal sender As System.Object, ByVal control As IRibbonControl, ByVal pressed As Boolean) Handles eAboutBut.OnClick
        myAbout.ShowDialog()
    End Sub

    ''' <summary>
    ''' This single handler serves the Excel toolbar, context menu and main menu map controls. It
    ''' builds the same "+"-joined cell text as the ribbon button.
    ''' </summary>
    Private Sub ebMapIt_Click(ByVal sender As System.Object) Handles ebMapIt.Click, ecmMapIt.Click, exmmMapIt.Click
        Dim selText As String = ""
        Dim cell, selRange As Excel.Range
        With ExcelApp
            selRange = .Selection
            For Each cell In selRange
                selText = selText & "+" & cell.Text
            Next
            MapGrp(selText)
        End With
    End Sub

    ''' <summary>
    ''' This is the command bar counterpart of the Excel search ribbon button, and it builds the
    ''' same "+"-joined cell text.
    ''' </summary>
    Private Sub ebSearchIt_Click(ByVal sender As System.Object) Handles ebSearchIt.Click, ecmSearchIt.Click, exmmSearchIt.Click
        Dim selText As String = ""
        Dim cell, selRange As Excel.Range
        With ExcelApp
            selRange = .Selection
            For Each cell In selRange
                selText = selText & "+" & cell.Text
            Next
            SearchGrp(selText)
        End With
    End Sub

    Private Sub ebAbout_Click(ByVal sender As System.Object) Handles ebAbout.Click, exmmAbout.Click
        myAbout.ShowDialog()
    End Sub

    ''' <summary>
    ''' The plain selection text is taken first. It is replaced only when a whole table row or
    ''' column is selected, in which case each cell's range text is joined with a leading "+".
    ''' </summary>
    Private Sub wMapIt_OnClick(ByVal sender As System.Object, ByVal control As IRibbonControl, ByVal pressed As Boolean) Handles wMapItBut.OnClick
        Dim selText As String
        Dim cell As Word.Cell
        With WordApp
            selText = ""
            ' If reading the selection fails, the assignment is skipped and selText stays empty
            ' before it is passed on.
            On Error Resume Next
            selText = .Selection.Text
            ' Or evaluates both sides, so Selection.Type is read twice. Any other selection type,
            ' such as ordinary text or part of a table, keeps the plain selection text.
            If .Selection.Type = Word.WdSelectionType.wdSelectionColumn Or .Selection.Type = Word.WdSelectionType.wdSelectionRow Then
                selText = ""
                For Each cell In .Selection.Cells
                    selText = selText & "+" & cell.Range.Text
                Next
            End If
            MapGrp(selText)
        End With
    End Sub

    ''' <summary>
    ''' This uses the same Word text rules as wMapIt_OnClick, with the result sent to SearchGrp.
    ''' </summary>
    Private Sub wSearchIt_OnClick(ByVal sender As System.Object, ByVal control As IRibbonControl, ByVal pressed As Boolean) Handles wSearchItBut.OnClick
        Dim selText As String
        Dim cell As Word.Cell
        With WordApp
            selText = ""
            On Error Resume Next
            selText = .Selection.Text
            If .Selection.Type = Word.WdSelectionType.wdSelectionColumn Or .Selection.Type = Word.WdSelectionType.wdSelectionRow Then
                selText = ""
                For Each cell In .Selection.Cells
                    selText = selText & "+" & cell.Range.Text
                Next
            End If
            SearchGrp(selText)
        End With
    End Sub

    Private Sub wOptionsBut_OnClick(ByVal sender As System.Object, ByVal control As IRibbonControl, ByVal pressed As Boolean) Handles wOptionsBut.OnClick, eOptionsBut.OnClick, pOptionsBut.OnClick, oOptionsBut.OnClick
        myOptions.ShowDialog()
    End Sub

    Private Sub wAbout_OnClick(ByVal sender As System.Object, ByVal control As IRibbonControl, ByVal pressed As Boolean) Handles wAboutBut.OnClick, pptAboutIt.OnClick, orAbout.OnClick
        myAbout.ShowDialog()
    End Sub

    ''' <summary>
    ''' One handler covers the PowerPoint toolbar, context menu and main menu map controls.
    ''' </summary>
    Private Sub pbMapIt_Click(ByVal sender As System.Object) Handles pcmMapIt.Click, pbMapIt.Click, pcmspMapIt.Click, pcmtcMapIt.Click, pcmsyMapIt.Click, pcmotMapIt.Click, pptcmwaMapIt.Click, pptcvMapIt.Click, pptcpMapIt.Click, pmmMapIt.Click
        Dim selText As String
        With PowerPointApp
            On Error Resume Next
            ' When the selection holds no text range, such as a slide or shape selection, this
            ' access fails. Resume Next then skips the assignment and selText stays Nothing.
            selText = .ActiveWindow.Selection.TextRange.Text
            MapGrp(selText)
        End With
    End Sub

    ''' <summary>
    ''' This reads the selection the same way as the map handler, but selText starts as an empty
    ''' string, so a failed read passes "" rather than Nothing.
    ''' </summary>
    Private Sub pbSearchIt_Click(ByVal sender As System.Object) Handles pcmSearchIt.Click, pbSearchIt.Click, pcmspSearchIt.Click, pcmtcSearchIt.Click, pcmsySearchIt.Click, pcmotSearchIt.Click, pptcmwaSearchIt.Click, pptcvSearchIt.Click, pptcpSearchIt.Click, pmmSearchIt.Click
        Dim selText As String = ""
        With PowerPointApp
            On Error Resume Next
            selText = .ActiveWindow.Selection.TextRange.Text
            SearchGrp(selText)
        End With
    End Sub

    ''' <summary>
    ''' The ribbon map button uses the same PowerPoint text source as the command bar handler above.
    ''' </summary>
    Private Sub pMapIt_OnClick(ByVal sender As System.Object, ByVal control As IRibbonControl, ByVal pressed As Boolean) Handles pptMapIt.OnClick
        Dim selText As String
        With PowerPointApp
            On Error Resume Next
            selText = .ActiveWindow.Selection.TextRange.Text
            MapGrp(selText)
        End With
    End Sub

    ''' <summary>
    ''' The ribbon search button reads the same PowerPoint text range and passes it to SearchGrp.
    ''' </summary>
    Private Sub pSearchIt_OnClick(ByVal sender As System.Object, ByVal control As IRibbonControl, ByVal pressed As Boolean) Handles pptSearchIt.OnClick
        Dim selText As String
        With PowerPointApp
            On Error Resume Next
            selText = .ActiveWindow.Selection.TextRange.Text
            SearchGrp(selText)
        End With
    End Sub

    ''' <summary>
    ''' This matches the ribbon Word handler, except that each table cell's text is trimmed of
    ''' leading and trailing spaces before joining. Cells " A " and "B" give "+A+B".
    ''' </summary>
    Private Sub wbMapIt_Click(ByVal sender As System.Object) Handles wbMapIt.Click, wcmMapIt.Click, wcmttMapIt.Click, wcmtcMapIt.Click, wcmltMapIt.Click, wcmfiMapIt.Click, wcmabMapIt.Click, wcmspMapIt.Click, wcmhMapIt.Click, wcmlMapIt.Click, wgrMapIt.Click, wgr2MapIt.Click, wcmaddMapIt.Click, wcmlkMapIt.Click, wcmfaMapIt.Click, wmmMapIt.Click
        Dim selText As String
        Dim cell As Object
        With WordApp
            selText = ""
            On Error Resume Next
            selText = .Selection.Text
            If .Selection.Type = Word.WdSelectionType.wdSelectionColumn Or .Selection.Type = Word.WdSelectionType.wdSelectionRow Then
                selText = ""
                For Each cell In .Selection.Cells
                    selText = selText & "+" & Trim(cell.Range.Text)
                Next
            End If
            MapGrp(selText)
        End With
    End Sub

    ''' <summary>
    ''' These controls share the trimmed-cell rule, and On Error Resume Next means a failed
    ''' selection read passes "" on.
    ''' </summary>
    Private Sub wbspSearchIt_Click(ByVal sender As System.Object) Handles wcmspSearchIt.Click, wgr2SearchIt.Click, wcmaddSearchIt.Click, wcmlkSearchIt.Click, wcmfaSearchIt.Click, wmmSearchIt.Click
        Dim selText As String = ""
        Dim cell As Object
        With WordApp
            On Error Resume Next
            selText = .Selection.Text
            If .Selection.Type = Word.WdSelectionType.wdSelectionColumn Or .Selection.Type = Word.WdSelectionType.wdSelectionRow Then
                selText = ""
                For Each cell In .Selection.Cells
                    selText = selText & "+" & Trim(cell.Range.Text)
                Next
            End If
            SearchGrp(selText)
        End With
    End Sub

    ''' <summary>
    ''' These controls build the same trimmed "+"-joined text but set no error handler, so a failure
    ''' while reading the Word selection stops the handler.
    ''' </summary>
    Private Sub wbSearchIt_Click(ByVal sender As System.Object) Handles wbSearchIt.Click, wcmSearchIt.Click, wcmttSearchIt.Click, wcmtcSearchIt.Click, wcmltSearchIt.Click, wcmfiSearchIt.Click, wcmabSearchIt.Click, wcmhSearchIt.Click, wcmlSearchIt.Click, wgrSearchIt.Click
        Dim selText As String = ""
        Dim cell As Object
        With WordApp
            selText = .Selection.Text
            If .Selection.Type = Word.WdSelectionType.wdSelectionColumn Or .Selection.Type = Word.WdSelectionType.wdSelectionRow Then
                selText = ""
                For Each cell In .Selection.Cells
                    selText = selText & "+" & Trim(cell.Range.Text)
                Next
            End If
            SearchGrp(selText)
        End With
    End Sub

    ''' <summary>
    ''' The options form is shown modally from every host's menu and command bar entries.
    ''' </summary>
    Private Sub wmmOptions_Click(ByVal sender As System.Object) Handles wmmOptions.Click, pmmOptions.Click, exmmOptions.Click, olmmOptions.Click, olcbOptions.Click
        myOptions.ShowDialog()
    End Sub

    Private Sub wbAbout_Click(ByVal sender As System.Object) Handles wbAbout.Click, oexAbout.Click, pbAboutIt.Click, olmmAbout.Click, wgrAbout.Click, pptcmwaAbout.Click, wmmAbout.Click, pmmAbout.Click, olInspcbInfo.Click
        myAbout.ShowDialog()
    End Sub

    ''' <summary>
    ''' The address is taken from the Outlook explorer selection via getAddressText, and any error
    ''' there is passed over.
    ''' </summary>
    Private Sub oebMapIt_Click(ByVal sender As System.Object) Handles oexMapItBut.Click, olmmMapIt.Click, ocmMapIt.Click, olInspcbMapIt.Click
        On Error Resume Next
        Dim addressText As String = getAddressText()
        MapGrp(addressText)
    End Sub

    ''' <summary>
    ''' The search text comes from getSearchText, which works from the explorer selection and the
    ''' active inspector.
    ''' </summary>
    Private Sub oebSearchIt_Click(ByVal sender As System.Object) Handles oexSearchItBut.Click, olmmSearchIt.Click, ocmSearchIt.Click, olInspcbSearchIt.Click
        Dim selText As String
        With OutlookApp
            selText = getSearchText(.ActiveInspector)
            SearchGrp(selText)
        End With
    End Sub

    ''' <summary>
    ''' Text selected in the open inspector is preferred. If SafeInspector cannot be created or
    ''' yields no selection, each failing step is skipped, selText stays Nothing and the address
    ''' lookup is used instead.
    ''' </summary>
    Private Sub oMapIt_OnClick(ByVal sender As System.Object, ByVal control As IRibbonControl, ByVal pressed As Boolean) Handles orMapIt.OnClick
        Dim selText As String
        Dim safeInsp As Redemption.SafeInspector
        With OutlookApp
            On Error Resume Next
            ' The SafeInspector is created late-bound through its COM class name, so this code
            ' needs that component registered but does not need a compile-time reference at run
            ' time.
            safeInsp = CreateObject("Redemption.SafeInspector")
            safeInsp.Item = OutlookApp.ActiveInspector
            selText = safeInsp.SelText
            ' The fallback runs only for Nothing, not for an empty string returned by SelText.
            If selText Is Nothing Then
                selText = getAddressText()
            End If
            MapGrp(selText)
        End With
    End Sub

    ''' <summary>
    ''' This follows the same inspector-first order as oMapIt_OnClick, falling back to getSearchText
    ''' when no selection text is returned.
    ''' </summary>
    Private Sub oSearchIt_OnClick(ByVal sender As System.Object, ByVal control As IRibbonControl, ByVal pressed As Boolean) Handles orSearchIt.OnClick
        Dim selText As String
        Dim safeInsp As Redemption.SafeInspector
        With OutlookApp
            On Error Resume Next
            safeInsp = CreateObject("Redemption.SafeInspector")
            safeInsp.Item = .ActiveInspector
            selText = safeInsp.SelText
            If selText Is Nothing Then
                selText = getSearchText(.ActiveInspector)
            End If
            SearchGrp(selText)
        End With
    End Sub

    ''' <summary>
    ''' The text is chosen from the first selected explorer item by its message class. Contacts give
    ''' the company name, or the full name if that is Nothing. Mail needs an open inspector and
    ''' returns its selected text. The other handled classes return the inspector's selected text
    ''' when an inspector is open, or else the item's Subject. A class matching no branch, such as
    ''' "IPM.Note.SMIME", leaves the result at "".
    ''' </summary>
    Public Function getSearchText(ByVal oInsp As Outlook.Inspector) As String
        Dim oInspector As Outlook.Inspector
        Dim oAppt As Outlook.AppointmentItem
        Dim oContact As Outlook.ContactItem
        Dim oItem As Object
        Dim oJournal As Outlook.JournalItem
        Dim oMail As Outlook.MailItem
        Dim oNote As Outlook.NoteItem
        Dim oPost As Outlook.PostItem
        Dim oSel As Outlook.Selection
        Dim oTask As Outlook.TaskItem
        getSearchText = ""
        On Error Resume Next
        ' Selection items are one-based. With an empty selection or no explorer, the lookups fail
        ' and are skipped, oItem stays Nothing, and msgClass is never assigned.
        oSel = OutlookApp.ActiveExplorer.Selection
        oItem = oSel.Item(1)
        Dim safeInsp As Redemption.SafeInspector
        ' Reading MessageClass from Nothing fails and leaves msgClass as Nothing. No equality or
        ' InStr test below then matches, so control reaches the final Nothing branch.
        Dim msgClass As String = oItem.MessageClass
        If msgClass = "IPM.Appointment" Then
            safeInsp = CreateObject("Redemption.SafeInspector")
            safeInsp.Item = OutlookApp.ActiveInspector
            If safeInsp.Item Is Nothing Then
                oAppt = oItem
                getSearchText = oAppt.Subject
            Else
                getSearchText = safeInsp.SelText
            End If
        ElseIf InStr(msgClass, "IPM.Contact") > 0 Then
            ' This branch uses InStr rather than equality, so any class containing "IPM.Contact",
            ' including custom contact forms, is treated as a contact.
            oContact = oItem
            getSearchText = oContact.CompanyName
            ' An empty company name is not Nothing, so this fallback to the full name runs only
            ' when CompanyName comes back as Nothing.
            If getSearchText Is Nothing Then
                getSearchText = oContact.FullName
            End If
        ElseIf msgClass = "IPM.Note" Then
            safeInsp = CreateObject("Redemption.SafeInspector")
            oInspector = OutlookApp.ActiveInspector
            ' With no inspector open, the selected mail is opened in a new inspector. The user is
            ' then told to select text there, and "" is returned, so the first click only prepares
            ' the editor.
            If OutlookApp.ActiveInspector Is Nothing Then
                oMail = oItem
                oInspector = OutlookApp.Inspectors.Add(oMail)
                oInspector.Display()
                MsgBox("The Preview-Pane does not support the message search/map features. Select text for Searching/Mapping in the message editor (double click on email to launch editor).", MsgBoxStyle.OkOnly)
                Return ""
            End If
            ' Once an inspector is open, its current item is used, which may differ from the item
            ' selected in the explorer.
            oItem = oInspector.CurrentItem
            oNote = oItem
            oMail = oItem
            safeInsp.Item = OutlookApp.ActiveInspector
            getSearchText = safeInsp.SelText
        ElseIf msgClass = "IPM.Activity" Then
            safeInsp = CreateObject("Redemption.SafeInspector")
            safeInsp.Item = OutlookApp.ActiveInspector
            If safeInsp.Item Is Nothing Then
                oJournal = oItem
                getSearchText = oJournal.Subject
            Else
                getSearchText = safeInsp.SelText
            End If
        ElseIf msgClass = "IPM.StickyNote" Then
            safeInsp = CreateObject("Redemption.SafeInspector")
            safeInsp.Item = OutlookApp.ActiveInspector
            If safeInsp.Item Is Nothing Then
                oNote = oItem
                getSearchText = oNote.Subject
            Else
                getSearchText = safeInsp.SelText
            End If
        ElseIf msgClass = "IPM.Task" Then
            safeInsp = CreateObject("Redemption.SafeInspector")
            safeInsp.Item = OutlookApp.ActiveInspector
            If safeInsp.Item Is Nothing Then
                oTask = oItem
                getSearchText = oTask.Subject
            Else
                getSearchText = safeInsp.SelText
            End If
        ElseIf msgClass = "IPM.Post" Then
            safeInsp = CreateObject("Redemption.SafeInspector")
            safeInsp.Item = OutlookApp.ActiveInspector
            If safeInsp.Item Is Nothing Then
                oPost = oItem
                getSearchText = oPost.Subject
            Else
                getSearchText = safeInsp.SelText
            End If
        ElseIf msgClass Is Nothing Then
            ' This message appears only when no class could be read at all. A readable but
            ' unhandled class returns "" silently.
            MsgBox("Search/Mapping functions are not supported for the current selection.", MsgBoxStyle.OkOnly)
            getSearchText = ""
        End If
    End Function

    ''' <summary>
    ''' Unlike getSearchText, this walks every selected item and rewrites the result each time, so
    ''' the last item that matches a branch decides the text. With three contacts selected, the
    ''' third contact's address is returned.
    ''' </summary>
    Public Function getAddressText() As String
        Dim oInspector As Outlook.Inspector
        Dim oAppt As Outlook.AppointmentItem
        Dim oContact As Outlook.ContactItem
        Dim oItem As Object
        Dim oJournal As Outlook.JournalItem
        Dim oMail As Outlook.MailItem
        Dim oNote As Outlook.NoteItem
        Dim oPost As Outlook.PostItem
        Dim oSel As Outlook.Selection
        Dim oTask As Outlook.TaskItem
        getAddressText = ""
        On Error Resume Next
        oSel = OutlookApp.ActiveExplorer.Selection
        ' When ActiveExplorer is unavailable, the failed lookup leaves oSel as Nothing, and this
        ' returns "" before the loop.
        If oSel Is Nothing Then
            Return ""
        End If
        For idx As Integer = 1 To oSel.Count
            oItem = oSel.Item(idx)
            Dim safeInsp As Redemption.SafeInspector
            Dim msgClass As String
            msgClass = oItem.MessageClass
            If msgClass = "IPM.Appointment" Then
                safeInsp = CreateObject("Redemption.SafeInspector")
                safeInsp.Item = OutlookApp.ActiveInspector
                If safeInsp.Item Is Nothing Then
                    oAppt = oItem
                    ' When the appointment is not open, its Location is used as the address.
                    getAddressText = oAppt.Location
                Else
                    getAddressText = safeInsp.SelText
                End If
            ElseIf InStr(msgClass, "IPM.Contact") > 0 Then
                oContact = oItem
                ' The parts are joined with a space and trimmed. If both business fields are
                ' empty, " " trims to "", and the home address is tried, followed by the other
                ' address.
                getAddressText = oContact.BusinessAddressPostOfficeBox & " " & oContact.BusinessAddress
                getAddressText = Trim(getAddressText)
                If getAddressText = "" Then
                    getAddressText = oContact.HomeAddressPostOfficeBox & " " & oContact.HomeAddress
                End If
                getAddressText = Trim(getAddressText)
                If getAddressText = "" Then
                    getAddressText = oContact.OtherAddressPostOfficeBox & " " & oContact.OtherAddress
                End If
                getAddressText = Trim(getAddressText)
            ElseIf msgClass = "IPM.Note" Then
                safeInsp = CreateObject("Redemption.SafeInspector")
                oInspector = OutlookApp.ActiveInspector
                ' As in getSearchText, a mail item with no open inspector is opened and "" is
                ' returned at once. This ends the loop, and any items after it are never examined.
                If OutlookApp.ActiveInspector Is Nothing Then
                    oMail = oItem
                    oInspector = OutlookApp.Inspectors.Add(oMail)
                    oInspector.Display()
                    MsgBox("The Preview-Pane does not support the message search/map features. Select text for Searching/Mapping in the message editor (double click on email to launch editor).", MsgBoxStyle.OkOnly)
                    Return ""
                End If
                oItem = oInspector.CurrentItem
                oNote = oItem
                oMail = oItem
                safeInsp.Item = OutlookApp.ActiveInspector
                getAddressText = safeInsp.SelText
            ElseIf msgClass = "IPM.StickyNote" Then
                safeInsp = CreateObject("Redemption.SafeInspector")
                safeInsp.Item = OutlookApp.ActiveInspector
                If safeInsp.Item Is Nothing Then
                    oNote = oItem
                    getAddressText = oNote.Subject
                    ' A sticky note with no Subject falls back to its Body, but only when Subject
                    ' is Nothing, not when it is empty.
                    If getAddressText Is Nothing Then
                        getAddressText = oNote.Body
                    End If
                Else
                    getAddressText = safeInsp.SelText
                End If
            ElseIf msgClass = "IPM.Activity" Then
                safeInsp = CreateObject("Redemption.SafeInspector")
                safeInsp.Item = OutlookApp.ActiveInspector
                If safeInsp.Item Is Nothing Then
                    oJournal = oItem
                    getAddressText = oJournal.Subject
                Else
                    getAddressText = safeInsp.SelText
                End If
            ElseIf msgClass = "IPM.Task" Then
                safeInsp = CreateObject("Redemption.SafeInspector")
                safeInsp.Item = OutlookApp.ActiveInspector
                If safeInsp.Item Is Nothing Then
                    oTask = oItem
                    getAddressText = oTask.Subject
                Else
                    getAddressText = safeInsp.SelText
                End If
            ElseIf msgClass = "IPM.Post" Then
                safeInsp = CreateObject("Redemption.SafeInspector")
                safeInsp.Item = OutlookApp.ActiveInspector
                If safeInsp.Item Is Nothing Then
                    oPost = oItem
                    getAddressText = oPost.Subject
                Else
                    getAddressText = safeInsp.SelText
                End If
            ElseIf msgClass Is Nothing Then
                MsgBox("Search/Mapping functions are not supported for the current selection.", MsgBoxStyle.OkOnly)
                getAddressText = ""
            End If
        Next
    End Function

    ''' <summary>
    ''' Unfreezes panes on every visible worksheet of the active workbook and reports how many
    ''' sheets were visited. Chart sheets have no panes, and a hidden sheet cannot be activated,
    ''' so both are passed over. No error handler is set, so a failure stops the loop.
    ''' </summary>
    Public Sub BidSUnfreeze()
        Dim ws As Excel.Worksheet
        Dim win As Excel.Window
        Dim sheetCount As Integer = 0
        With ExcelApp
            For Each ws In .ActiveWorkbook.Worksheets
                ' FreezePanes belongs to a window and acts on the sheet that window shows.
                ' Each sheet must therefore be activated before the loop can clear its panes.
                ' The last visible sheet in the workbook is left active afterwards.
                If ws.Visible <> Excel.XlSheetVisibility.xlSheetVisible Then Continue For
                CType(ws, Excel._Worksheet).Activate()
                ' Every window of the workbook is cleared, not only the active one, because a
                ' workbook can be shown in more than one window.
                For Each win In .ActiveWorkbook.Windows
                    win.FreezePanes = False
                Next
                ' The count is of visible worksheets visited, whether or not they had frozen
                ' panes.
                sheetCount = sheetCount + 1
            Next
        End With
        ' Str puts a leading space before a non-negative number. Three sheets therefore show as
        ' "Unfreeze ( 3) Worksheets Complete."
        MsgBox("Unfreeze (" & Str(sheetCount) & ") Worksheets Complete.", MsgBoxStyle.OkOnly, "Unfreeze Sheets")
    End Sub

    ''' <summary>
    ''' The address and engine name are appended as query parameters. The URL is then opened either
    ''' by starting the browser returned by getBrowserName with the URL as its argument, or by
    ''' handing the URL to the shell's default handler.
    ''' </summary>
    Public Sub GoogleMapIt(ByVal a_address As String, ByVal aEngine As String, ByVal newBrowserFlag As Boolean)
        On Error Resume Next
        ' In Visual Basic, comparing Nothing with "" using = is True, so a Nothing address also
        ' exits here.
        If a_address = "" Then
            Exit Sub
        End If
        Dim i As Integer
        Dim url As String = "http://www.mapredirect.example/cgi-bin/bidsmap.pl?ver=1.0"
        ' Only spaces are replaced in the engine name, and any other character is passed through
        ' into the query unchanged.
        aEngine = aEngine.Replace(" ", "+")
        url = url & "&engine=" & aEngine & "&addr="
        If a_address IsNot Nothing Then
            ' These replacements, and the code ranges below, turn every character in codes 0 to
            ' 254 into "+", except "+" itself, digits and ASCII letters. "12 Main St., Apt #4"
            ' becomes "12+Main+St+++Apt++4".
            a_address = a_address.Replace("""", "+")
            a_address = a_address.Replace(";", "+")
            a_address = a_address.Replace("?", "+")
            a_address = a_address.Replace(":", "+")
            a_address = a_address.Replace("@", "+")
            a_address = a_address.Replace("%", "+")
            a_address = a_address.Replace("'", "+")
            a_address = a_address.Replace("#", "+")
            a_address = a_address.Replace("$", "+")
            a_address = a_address.Replace("&", "+")
            a_address = a_address.Replace(" ", "+")
            ' The ranges skip 43 ("+"), 48 to 57 (digits), 65 to 90 (uppercase) and 97 to 122
            ' (lowercase), which is why those characters survive.
            For i = 0 To 42
                a_address = a_address.Replace(Chr(i), "+"c)
            Next
            For i = 44 To 47
                a_address = a_address.Replace(Chr(i), "+"c)
            Next
            For i = 58 To 64
                a_address = a_address.Replace(Chr(i), "+"c)
            Next
            For i = 91 To 96
                a_address = a_address.Replace(Chr(i), "+"c)
            Next
            For i = 123 To 254
                a_address = a_address.Replace(Chr(i), "+"c)
            Next
            url = url & a_address
        End If
        ' The browser path comes from getBrowserName, and the URL goes in as its command-line
        ' argument in a normal window.
        If newBrowserFlag Then
            Dim browserPath As String
            Dim browserProcess As New System.Diagnostics.Process()
            browserPath = getBrowserName()
            browserProcess.StartInfo.FileName = browserPath
            browserProcess.StartInfo.Arguments = url
            browserProcess.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            Dim started As Boolean = browserProcess.Start()
            If started Then
                browserProcess.EnableRaisingEvents = True
                ' The wait is up to 20000 ms for the browser to become idle for input, followed by
                ' a further 1.5 second pause, which blocks the host's thread for that time.
                ' Dispose releases only the Process object and leaves the browser running.
                browserProcess.WaitForInputIdle(20000)
                System.Threading.Thread.Sleep(1500)
            End If
            browserProcess.Dispose()
        Else
            ' Starting a URL directly lets the shell open it with the default handler. The
            ' one-second sleep holds the calling thread briefly afterwards.
            System.Diagnostics.Process.Start(url).Dispose()
            System.Threading.Thread.Sleep(1000)
        End If
    End Sub
End Class
