Imports NorvaBex
Imports OfficeHost

Public Class OutlookTests
    Inherits HostedTest

    ''' <summary>
    ''' Program.ParseItem turns each string into an item; the format is a message class followed by
    ''' Name=Value pairs, all separated by bars.
    ''' </summary>
    Private Shared Function OutlookWith(ByVal ParamArray items() As String) As Outlook._Application
        Return New Outlook._Application(items.Select(AddressOf Program.ParseItem).ToArray())
    End Function

    ''' <summary>
    ''' Checks one search site and one map site, then empties the browser log, so a later Opened
    ''' returns only what the test's own clicks caused.
    ''' </summary>
    Private Shared Function Started(ByVal app As Outlook._Application) As AddinModule
        Dim addin As AddinModule = Start("Outlook", app)
        ChooseSites(addin, {"Google"}, {"Google Maps"})
        Opened()
        Return addin
    End Function

    <Fact>
    Public Sub MapItGivesTheSelectedItemsAddressOnEverySurface()
        Dim addin As AddinModule = Started(OutlookWith("IPM.Appointment|Subject=Lunch|Location=1 Market Sq"))
        ' All five MapIt controls act on the same selected appointment, and each must open the map
        ' address built from its Location, five in all.
        For Each control As String In {"oexMapItBut", "olmmMapIt", "ocmMapIt", "olInspcbMapIt", "orMapIt"}
            Click(addin, control)
        Next
        Assert.Equal(Enumerable.Repeat(MapAddress & "1+Market+Sq", 5), Opened())
        ' Items with no Location map their Subject; these add-ins skip ChooseSites and rely on the
        ' sites already saved by Started.
        For Each item As String In {"IPM.StickyNote|Subject=Big Ben", "IPM.Activity|Subject=Big Ben", "IPM.Task|Subject=Big Ben", "IPM.Post|Subject=Big Ben"}
            Click(Start("Outlook", OutlookWith(item)), "oexMapItBut")
        Next
        Assert.Equal(Enumerable.Repeat(MapAddress & "Big+Ben", 4), Opened())
    End Sub

    <Fact>
    Public Sub SearchItGivesTheCompanyElseTheFullNameAndTheSubjects()
        ' A contact with a company name searches for the company and one without it searches for
        ' the full name, while the other five item classes search their Subject.
        Click(Started(OutlookWith("IPM.Contact|CompanyName=Acme|FullName=Ann Lee")), "orSearchIt")
        For Each item As String In {"IPM.Contact|FullName=Ann Lee", "IPM.Appointment|Subject=Lunch|Location=York", "IPM.StickyNote|Subject=Lunch",
                                    "IPM.Activity|Subject=Lunch", "IPM.Task|Subject=Lunch", "IPM.Post|Subject=Lunch"}
            Click(Start("Outlook", OutlookWith(item)), "olmmSearchIt")
        Next
        Assert.Equal({SearchAddress & "Acme", SearchAddress & "Ann+Lee"}.Concat(Enumerable.Repeat(SearchAddress & "Lunch", 5)), Opened())
    End Sub

    <Fact>
    Public Sub ContactAddressFallsThroughAndTheLastSelectedItemDecides()
        ' The business address, with its post office box in front, comes first, then home, then
        ' other; e.g. "PO 5" and "1 High St" joined by a space give "PO 5 1 High St". With two
        ' items selected, the contact selected last decides.
        Assert.Equal("PO 5 1 High St", Start("Outlook", OutlookWith("IPM.Contact|BusinessAddressPostOfficeBox=PO 5|BusinessAddress=1 High St|HomeAddress=2 Elm Rd")).getAddressText())
        Assert.Equal("2 Elm Rd", Start("Outlook", OutlookWith("IPM.Contact|HomeAddress=2 Elm Rd|OtherAddress=3 Oak Ln")).getAddressText())
        Assert.Equal("3 Oak Ln", Start("Outlook", OutlookWith("IPM.Contact|FullName=Ann Lee|OtherAddress=3 Oak Ln")).getAddressText())
        Assert.Equal("2 Elm Rd", Start("Outlook", OutlookWith("IPM.Appointment|Location=York", "IPM.Contact|HomeAddress=2 Elm Rd")).getAddressText())
    End Sub

    <Fact>
    Public Sub AnOpenItemGivesTheTextSelectedInIt()
        Dim app As Outlook._Application = OutlookWith("IPM.Appointment|Subject=Lunch|Location=York")
        Dim addin As AddinModule = Started(app)
        ' An inspector opened on the selected item with text selected in it takes precedence over
        ' the item's Location, so both buttons send the selected text.
        Dim insp As Outlook.Inspector = app.Inspectors.Add(app.ActiveExplorer.Selection.Item(1))
        insp.SelectedText = "10 Downing St"
        insp.Display()
        Click(addin, "orMapIt")
        Click(addin, "oexSearchItBut")
        Assert.Equal({MapAddress & "10+Downing+St", SearchAddress & "10+Downing+St"}, Opened())
    End Sub

    <Fact>
    Public Sub AMailInTheReadingPaneOpensInItsOwnWindowWithAMessage()
        Dim app As Outlook._Application = OutlookWith("IPM.Note|Subject=Hello")
        Dim addin As AddinModule = Started(app)
        Dim messages As New List(Of String)
        ' The closer is set up before the click because the message box must be shut before Click
        ' can return.
        CloseMessageBox(messages)
        Click(addin, "oexMapItBut")
        Assert.Contains("The Preview-Pane does not support the message search/map features.", messages.Single())
        ' The mail must then be open in an inspector of its own with nothing sent to the browser;
        ' a later click with text selected there searches that text.
        Assert.Same(app.ActiveExplorer.Selection.Item(1), app.ActiveInspector.CurrentItem)
        Assert.Empty(Opened())
        app.ActiveInspector.SelectedText = "Big Ben"
        Click(addin, "ocmSearchIt")
        Assert.Equal({SearchAddress & "Big+Ben"}, Opened())
    End Sub

End Class
