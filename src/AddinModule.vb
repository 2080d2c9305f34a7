' Declares the COM-visible add-in module class, which derives from the Add-in Express
' ADXAddinModule base and is registered under a fixed GUID and ProgID. Changing either attribute
' gives the class a different COM identity, so Office would treat it as a different add-in from
' any existing registration. The class keeps private references to several dialog forms, a splash
' screen and two strings, all Nothing until some code assigns them. Most declarations are Friend
' WithEvents fields for ribbon tabs, groups and buttons, command bars, main menus, popups, context
' menus, two ImageLists and a component container. Because the class is Partial, these fields are
' shared state for every part of the class, and any Handles clause on one of them binds to
' whatever object the field holds at that moment.
<Global.System.Runtime.InteropServices.GuidAttribute("0F27D5BE-8C34-4DF4-A128-C22A6C8AFD94"), _
 Global.System.Runtime.InteropServices.ProgIdAttribute("NorvaBex.AddinModule")> _
Partial Public Class AddinModule
    Inherits AddinExpress.MSO.ADXAddinModule

    ''' <summary>
    ''' A class-level Dim makes this field and the four below it Private. Each starts as Nothing, so
    ''' code must create the form before showing it. A form that has been closed and disposed cannot
    ''' be shown again and must be replaced with a new instance.
    ''' </summary>
    Dim myFillDialog As FillDialog
    Dim myHideRowsDialog As HideRowsDialog
    Dim myAbout As AboutBox
    Dim myBusyBox As BusyBox
    Dim myOptions As theOptions
    ''' <summary>
    ''' theSearch and theAddress are Private strings shared by every method of the class. As String
    ''' fields they start as Nothing, not empty text. In VB, theSearch = "" is True while theSearch
    ''' is Nothing, but reading theSearch.Length at that point throws a NullReferenceException.
    ''' </summary>
    Dim theSearch As String
    Dim theAddress As String
    ''' <summary>
    ''' Also Private and Nothing until assigned. Like the dialogs above, a disposed instance cannot
    ''' be reshown.
    ''' </summary>
    Dim mysplashscreen As bidSplashScreen


#Region "Ribbon Code"
    ''' <summary>
    ''' WithEvents lets a method in any part of this Partial class attach to the tab's events with a
    ''' Handles clause. Assigning a new object to the field moves those handlers to the new object,
    ''' and setting the field to Nothing detaches them.
    ''' </summary>
    Friend WithEvents wordRibbon As AddinExpress.MSO.ADXRibbonTab
    Friend WithEvents excelRibbon As AddinExpress.MSO.ADXRibbonTab
    ''' <summary>
    ''' A ribbon group is the container its buttons appear in. Removing or hiding the group hides
    ''' every button placed inside it.
    ''' </summary>
    Friend WithEvents wLiteGrp As AddinExpress.MSO.ADXRibbonGroup
    Friend WithEvents wMapItBut As AddinExpress.MSO.ADXRibbonButton
    Friend WithEvents wSearchItBut As AddinExpress.MSO.ADXRibbonButton
    Friend WithEvents wAboutBut As AddinExpress.MSO.ADXRibbonButton
    Friend WithEvents wBasicGrp As AddinExpress.MSO.ADXRibbonGroup
    Friend WithEvents wDocComplyBut As AddinExpress.MSO.ADXRibbonButton
    ''' <summary>
    ''' An ImageList stores images that controls can reference by index. Inserting or reordering
    ''' images shifts those indices, so a control that uses an index would then show a different
    ''' icon.
    ''' </summary>
    Friend WithEvents ribbonIcons As System.Windows.Forms.ImageList
    Friend WithEvents eLiteGrp As AddinExpress.MSO.ADXRibbonGroup
    Friend WithEvents FenmeRaGrp As AddinExpress.MSO.ADXRibbonGroup
#End Region

#Region " AddinExpress Designer "
    ''' <summary>
    ''' The fields below repeat a few command kinds across many toolbars, menus and context menus.
    ''' Each field is a separate object, so a property set on one button, such as Enabled or
    ''' Caption, does not change its counterparts on other surfaces.
    ''' </summary>
    Friend WithEvents eMapItBut As AddinExpress.MSO.ADXRibbonButton
    Friend WithEvents eSearchItBut As AddinExpress.MSO.ADXRibbonButton
    Friend WithEvents eAboutBut As AddinExpress.MSO.ADXRibbonButton
    Friend WithEvents eBasicGrp As AddinExpress.MSO.ADXRibbonGroup
    Friend WithEvents eFillinBut As AddinExpress.MSO.ADXRibbonButton
    Friend WithEvents eRowFilterPlusBut As AddinExpress.MSO.ADXRibbonButton
    Friend WithEvents eUnHideAllBut As AddinExpress.MSO.ADXRibbonButton
    Friend WithEvents eUnFreezeAllBut As AddinExpress.MSO.ADXRibbonButton
    ''' <summary>
    ''' ADXCommandBar is an Add-in Express command bar (toolbar) whose buttons are the
    ''' ADXCommandBarButton fields that follow it.
    ''' </summary>
    Friend WithEvents wIxneMexBar As AddinExpress.MSO.ADXCommandBar
    Friend WithEvents wbMapIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents wbSearchIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents wbAbout As AddinExpress.MSO.ADXCommandBarButton
    ''' <summary>
    ''' ADXOlExplorerCommandBar is the Add-in Express command bar type for Outlook Explorer windows.
    ''' It is distinct from the inspector bar type declared near the end of this list.
    ''' </summary>
    Friend WithEvents oexIxneMexBar As AddinExpress.MSO.ADXOlExplorerCommandBar
    Friend WithEvents oexMapItBut As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents oexSearchItBut As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents oexAbout As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents exIxneMexBar As AddinExpress.MSO.ADXCommandBar
    Friend WithEvents ebMapIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents ebSearchIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents ebAbout As AddinExpress.MSO.ADXCommandBarButton
    ''' <summary>
    ''' ADXContextMenu is an Add-in Express context menu. Each one declared here is paired with its
    ''' own MapIt and SearchIt button fields, and no button object is shared between menus.
    ''' </summary>
    Friend WithEvents eContextViewMenu As AddinExpress.MSO.ADXContextMenu
    Friend WithEvents ecmMapIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents ecmSearchIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents pContextViewMenu As AddinExpress.MSO.ADXContextMenu
    Friend WithEvents pcmMapIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents pcmSearchIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents pIxneMexBar As AddinExpress.MSO.ADXCommandBar
    Friend WithEvents pbMapIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents pbSearchIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents pbAboutIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents pptRibbon As AddinExpress.MSO.ADXRibbonTab
    Friend WithEvents pLiteGrp As AddinExpress.MSO.ADXRibbonGroup
    Friend WithEvents pptMapIt As AddinExpress.MSO.ADXRibbonButton
    Friend WithEvents pptSearchIt As AddinExpress.MSO.ADXRibbonButton
    Friend WithEvents pptAboutIt As AddinExpress.MSO.ADXRibbonButton
    Friend WithEvents wContextMenu As AddinExpress.MSO.ADXContextMenu
    Friend WithEvents wcmMapIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents wcmSearchIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents wttContextMenu As AddinExpress.MSO.ADXContextMenu
    Friend WithEvents wcmttMapIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents wcmttSearchIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents wtcContextMenu As AddinExpress.MSO.ADXContextMenu
    Friend WithEvents wcmtcMapIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents wcmtcSearchIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents wltContextMenu As AddinExpress.MSO.ADXContextMenu
    Friend WithEvents wcmltMapIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents wcmltSearchIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents wfiContextMenu As AddinExpress.MSO.ADXContextMenu
    Friend WithEvents wcmfiMapIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents wcmfiSearchIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents wabContextMenu As AddinExpress.MSO.ADXContextMenu
    Friend WithEvents wcmabMapIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents wcmabSearchIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents wspContextMenu As AddinExpress.MSO.ADXContextMenu
    Friend WithEvents wcmspMapIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents wcmspSearchIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents whContextMenu As AddinExpress.MSO.ADXContextMenu
    Friend WithEvents wcmhMapIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents wcmhSearchIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents wlContextMenu As AddinExpress.MSO.ADXContextMenu
    Friend WithEvents wcmlMapIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents wcmlSearchIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents pspContextMenu As AddinExpress.MSO.ADXContextMenu
    Friend WithEvents pcmspMapIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents pcmspSearchIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents ptcContextMenu As AddinExpress.MSO.ADXContextMenu
    Friend WithEvents pcmtcMapIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents pcmtcSearchIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents psyContextMenu As AddinExpress.MSO.ADXContextMenu
    Friend WithEvents pcmsyMapIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents pcmsySearchIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents potContextMenu As AddinExpress.MSO.ADXContextMenu
    Friend WithEvents pcmotMapIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents pcmotSearchIt As AddinExpress.MSO.ADXCommandBarButton
    ''' <summary>
    ''' ADXOlExplorerMainMenu is the Add-in Express main menu type for Outlook Explorer windows. Its
    ''' commands sit under the IxneMex popup declared next, which holds the three buttons that
    ''' follow it.
    ''' </summary>
    Friend WithEvents olMainMenu As AddinExpress.MSO.ADXOlExplorerMainMenu
    Friend WithEvents IxneMex As AddinExpress.MSO.ADXCommandBarPopup
    Friend WithEvents olmmMapIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents olmmSearchIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents olmmAbout As AddinExpress.MSO.ADXCommandBarButton
    ''' <summary>
    ''' Unlike most context menus here, this menu is followed by three button fields rather than
    ''' two.
    ''' </summary>
    Friend WithEvents wgrContextMenu As AddinExpress.MSO.ADXContextMenu
    Friend WithEvents wgrMapIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents wgrSearchIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents wgrAbout As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents wgr2ContextMenu As AddinExpress.MSO.ADXContextMenu
    Friend WithEvents wgr2MapIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents wgr2SearchIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents outLookRibbon As AddinExpress.MSO.ADXRibbonTab
    Friend WithEvents ClicSolveGrp As AddinExpress.MSO.ADXRibbonGroup
    Friend WithEvents orMapIt As AddinExpress.MSO.ADXRibbonButton
    Friend WithEvents orSearchIt As AddinExpress.MSO.ADXRibbonButton
    Friend WithEvents orAbout As AddinExpress.MSO.ADXRibbonButton
    ''' <summary>
    ''' This is a second ImageList, separate from ribbonIcons, so an index into one list says
    ''' nothing about the other.
    ''' </summary>
    Friend WithEvents commandIcons As System.Windows.Forms.ImageList
    Friend WithEvents waddContextMenu As AddinExpress.MSO.ADXContextMenu
    Friend WithEvents wcmaddMapIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents wcmaddSearchIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents wcmlkContextMenu As AddinExpress.MSO.ADXContextMenu
    Friend WithEvents wcmlkMapIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents wcmlkSearchIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents wcmfaContextMenu As AddinExpress.MSO.ADXContextMenu
    Friend WithEvents wcmfaMapIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents wcmfaSearchIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents oContextMenu As AddinExpress.MSO.ADXContextMenu
    Friend WithEvents ocmMapIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents ocmSearchIt As AddinExpress.MSO.ADXCommandBarButton
    ''' <summary>
    ''' ADXMainMenu is the Add-in Express main-menu type. Its buttons sit under the exMenuBarPopup
    ''' popup declared next, not directly on the menu.
    ''' </summary>
    Friend WithEvents exMainMenu As AddinExpress.MSO.ADXMainMenu
    Friend WithEvents exMenuBarPopup As AddinExpress.MSO.ADXCommandBarPopup
    Friend WithEvents exmmMapIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents exmmSearchIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents exmmAbout As AddinExpress.MSO.ADXCommandBarButton
    ''' <summary>
    ''' This context menu carries an About button in addition to the MapIt and SearchIt pair.
    ''' </summary>
    Friend WithEvents pptwaContextMenu As AddinExpress.MSO.ADXContextMenu
    Friend WithEvents pptcmwaMapIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents pptcmwaSearchIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents pptcmwaAbout As AddinExpress.MSO.ADXCommandBarButton
    ''' <summary>
    ''' Same structure as exMainMenu: the menu, then a popup, then the buttons placed under the
    ''' popup.
    ''' </summary>
    Friend WithEvents wMainMenu As AddinExpress.MSO.ADXMainMenu
    Friend WithEvents wpMainMenu As AddinExpress.MSO.ADXCommandBarPopup
    Friend WithEvents wmmMapIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents wmmSearchIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents wmmAbout As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents pptcvContextMenu As AddinExpress.MSO.ADXContextMenu
    Friend WithEvents pptcvMapIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents pptcvSearchIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents pptcpContextMenu As AddinExpress.MSO.ADXContextMenu
    Friend WithEvents pptcpMapIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents pptcpSearchIt As AddinExpress.MSO.ADXCommandBarButton
    ''' <summary>
    ''' Same menu, popup and buttons structure as the two main menus above.
    ''' </summary>
    Friend WithEvents pMainMenu As AddinExpress.MSO.ADXMainMenu
    Friend WithEvents pMenuBarPopup As AddinExpress.MSO.ADXCommandBarPopup
    Friend WithEvents pmmMapIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents pmmSearchIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents pmmAbout As AddinExpress.MSO.ADXCommandBarButton
    ''' <summary>
    ''' The Options fields from here to olmmOptions are one separate button per ribbon or menu. Each
    ''' must be wired on its own for the same command to respond on every surface.
    ''' </summary>
    Friend WithEvents wmmOptions As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents wOptionsBut As AddinExpress.MSO.ADXRibbonButton
    Friend WithEvents eOptionsBut As AddinExpress.MSO.ADXRibbonButton
    Friend WithEvents pOptionsBut As AddinExpress.MSO.ADXRibbonButton
    Friend WithEvents oOptionsBut As AddinExpress.MSO.ADXRibbonButton
    Friend WithEvents pmmOptions As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents exmmOptions As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents olmmOptions As AddinExpress.MSO.ADXCommandBarButton
    ''' <summary>
    ''' ADXOlInspectorCommandBar is the Add-in Express command bar type for Outlook Inspector
    ''' windows, as opposed to the Explorer bar declared earlier.
    ''' </summary>
    Friend WithEvents OlIxneMexInspCommandBar As AddinExpress.MSO.ADXOlInspectorCommandBar
    Friend WithEvents olInspcbSearchIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents olInspcbInfo As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents olInspcbMapIt As AddinExpress.MSO.ADXCommandBarButton
    ''' <summary>
    ''' Declared after the inspector bar, but its name alone does not tie it to that bar or to any
    ''' other container.
    ''' </summary>
    Friend WithEvents olcbOptions As AddinExpress.MSO.ADXCommandBarButton
    ''' <summary>
    ''' An IContainer tracks child components so they can be disposed together. It is Nothing until
    ''' assigned, so disposal code must check it first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
#End Region

End Class
