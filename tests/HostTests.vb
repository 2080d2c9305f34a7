Imports AddinExpress.MSO
Imports Microsoft.Win32
Imports NorvaBex
Imports OfficeHost

Public Class HostTests
    Inherits HostedTest

    <Fact>
    Public Sub RegisterWritesTheKeysOfficeReadsAndUnregisterRemovesThem()
        ' Registration is per user: each of the four hosts gets a key under its add-ins path named
        ' after the add-in class, holding LoadBehavior 3, the add-in's own name and the assembly's
        ' location.
        AddinModule.AddinRegister(GetType(AddinModule))
        For Each hostName As String In {"Excel", "Word", "PowerPoint", "Outlook"}
            Using key As RegistryKey = Registry.CurrentUser.OpenSubKey(ADXAddinModule.AddinsKey(hostName) & "\NorvaBex.AddinModule")
                Assert.Equal(3, key.GetValue("LoadBehavior"))
                Assert.Equal(New AddinModule().AddinName, key.GetValue("FriendlyName"))
                Assert.Equal(GetType(AddinModule).Assembly.Location, key.GetValue("Path"))
            End Using
        Next
        ' While the add-in is registered, Main returns 2 for a control name it cannot find; after
        ' unregistering, it returns 1 even for a control the add-in has, so the two codes tell a
        ' missing control from a missing add-in.
        Assert.Equal(2, Program.Main({"word", "noSuchControl", "text"}))

        ' Every host must list no add-ins afterwards, so no key is left behind for a later test's
        ' Start to load.
        AddinModule.AddinUnregister(GetType(AddinModule))
        For Each hostName As String In {"Excel", "Word", "PowerPoint", "Outlook"}
            Assert.Empty(Program.RegisteredAddins(hostName))
        Next
        Assert.Equal(1, Program.Main({"word", "wmmAbout", "text"}))
    End Sub

    <Fact>
    Public Sub SplashScreenShowsWhileTheAddinStarts()
        Dim addin As New AddinModule()
        Dim shownWhileStarting As Boolean
        ' The handler runs inside OnConnection, so it records whether the splash form is visible
        ' at that moment; once OnConnection returns, no splash form may still be visible.
        AddHandler addin.AddinInitialize, Sub() shownWhileStarting = Application.OpenForms.OfType(Of bidSplashScreen)().Any(Function(f) f.Visible)
        addin.OnConnection(WordWith("text"))
        Assert.True(shownWhileStarting)
        Assert.False(Application.OpenForms.OfType(Of bidSplashScreen)().Any(Function(f) f.Visible))
    End Sub

    <Fact>
    Public Sub InfoOpensTheAboutBoxWithTheAddinsNameAndVersion()
        Dim addin As AddinModule = Start("Word", WordWith("text"))
        Dim seen As New List(Of String)
        ' WhenShown is set up again before each click because its timer stops after the first
        ' matching form, so one watcher would serve only one About box.
        For Each control As String In {"eAboutBut", "exmmAbout", "wAboutBut", "wbAbout"}
            WhenShown(Of AboutBox)(Sub(f)
                                       seen.Add(Find(Of Label)(f, "LabelProductName").Text & " " & Find(Of Label)(f, "LabelVersion").Text)
                                       Find(Of Button)(f, "OKButton").PerformClick()
                                   End Sub)
            Click(addin, control)
        Next
        Assert.Equal({"NorvaBex Version 2.3.0.0", "NorvaBex Version 2.3.0.0", "NorvaBex Version 2.3.0.0", "NorvaBex Version 2.3.0.0"}, seen)
    End Sub

End Class
