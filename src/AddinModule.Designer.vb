Option Strict Off
Option Explicit On
Imports Microsoft.Office.Core
Imports System
Imports System.Windows.Forms
Imports AddinExpress.MSO
Imports System.Drawing
Imports Microsoft.Office.Interop
Imports AddinExpress.OL

Partial Public Class AddinModule
    Inherits AddinExpress.MSO.ADXAddinModule

#Region " Component Designer generated code "

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AddinModule))
        Me.wordRibbon = New AddinExpress.MSO.ADXRibbonTab(Me.components)
        Me.wLiteGrp = New AddinExpress.MSO.ADXRibbonGroup(Me.components)
        Me.wMapItBut = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.ribbonIcons = New System.Windows.Forms.ImageList(Me.components)
        Me.wSearchItBut = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.wOptionsBut = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.wAboutBut = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.wBasicGrp = New AddinExpress.MSO.ADXRibbonGroup(Me.components)
        Me.wDocComplyBut = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.excelRibbon = New AddinExpress.MSO.ADXRibbonTab(Me.components)
        Me.eLiteGrp = New AddinExpress.MSO.ADXRibbonGroup(Me.components)
        Me.eMapItBut = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.eSearchItBut = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.eOptionsBut = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.eAboutBut = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.eBasicGrp = New AddinExpress.MSO.ADXRibbonGroup(Me.components)
        Me.eFillinBut = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.eRowFilterPlusBut = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.eUnHideAllBut = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.eUnFreezeAllBut = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.wIxneMexBar = New AddinExpress.MSO.ADXCommandBar(Me.components)
        Me.wbMapIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.commandIcons = New System.Windows.Forms.ImageList(Me.components)
        Me.wbSearchIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.wbAbout = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.oexIxneMexBar = New AddinExpress.MSO.ADXOlExplorerCommandBar(Me.components)
        Me.oexMapItBut = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.oexSearchItBut = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.oexAbout = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.exIxneMexBar = New AddinExpress.MSO.ADXCommandBar(Me.components)
        Me.ebMapIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.ebSearchIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.ebAbout = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.eContextViewMenu = New AddinExpress.MSO.ADXContextMenu(Me.components)
        Me.ecmMapIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.ecmSearchIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.pContextViewMenu = New AddinExpress.MSO.ADXContextMenu(Me.components)
        Me.pcmMapIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.pcmSearchIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.pIxneMexBar = New AddinExpress.MSO.ADXCommandBar(Me.components)
        Me.pbMapIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.pbSearchIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.pbAboutIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.pptRibbon = New AddinExpress.MSO.ADXRibbonTab(Me.components)
        Me.pLiteGrp = New AddinExpress.MSO.ADXRibbonGroup(Me.components)
        Me.pptMapIt = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.pptSearchIt = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.pOptionsBut = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.pptAboutIt = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.wContextMenu = New AddinExpress.MSO.ADXContextMenu(Me.components)
        Me.wcmMapIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.wcmSearchIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.wttContextMenu = New AddinExpress.MSO.ADXContextMenu(Me.components)
        Me.wcmttMapIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.wcmttSearchIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.wtcContextMenu = New AddinExpress.MSO.ADXContextMenu(Me.components)
        Me.wcmtcMapIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.wcmtcSearchIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.wltContextMenu = New AddinExpress.MSO.ADXContextMenu(Me.components)
        Me.wcmltMapIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.wcmltSearchIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.wfiContextMenu = New AddinExpress.MSO.ADXContextMenu(Me.components)
        Me.wcmfiMapIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.wcmfiSearchIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.wabContextMenu = New AddinExpress.MSO.ADXContextMenu(Me.components)
        Me.wcmabMapIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.wcmabSearchIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.wspContextMenu = New AddinExpress.MSO.ADXContextMenu(Me.components)
        Me.wcmspMapIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.wcmspSearchIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.whContextMenu = New AddinExpress.MSO.ADXContextMenu(Me.components)
        Me.wcmhMapIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.wcmhSearchIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.wlContextMenu = New AddinExpress.MSO.ADXContextMenu(Me.components)
        Me.wcmlMapIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.wcmlSearchIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.pspContextMenu = New AddinExpress.MSO.ADXContextMenu(Me.components)
        Me.pcmspMapIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.pcmspSearchIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.ptcContextMenu = New AddinExpress.MSO.ADXContextMenu(Me.components)
        Me.pcmtcMapIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.pcmtcSearchIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.psyContextMenu = New AddinExpress.MSO.ADXContextMenu(Me.components)
        Me.pcmsyMapIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.pcmsySearchIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.potContextMenu = New AddinExpress.MSO.ADXContextMenu(Me.components)
        Me.pcmotMapIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.pcmotSearchIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.olMainMenu = New AddinExpress.MSO.ADXOlExplorerMainMenu(Me.components)
        Me.IxneMex = New AddinExpress.MSO.ADXCommandBarPopup(Me.components)
        Me.olmmMapIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.olmmSearchIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.olmmOptions = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.olmmAbout = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.wgrContextMenu = New AddinExpress.MSO.ADXContextMenu(Me.components)
        Me.wgrMapIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.wgrSearchIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.wgrAbout = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.wgr2ContextMenu = New AddinExpress.MSO.ADXContextMenu(Me.components)
        Me.wgr2MapIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.wgr2SearchIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.outLookRibbon = New AddinExpress.MSO.ADXRibbonTab(Me.components)
        Me.ClicSolveGrp = New AddinExpress.MSO.ADXRibbonGroup(Me.components)
        Me.orMapIt = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.orSearchIt = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.oOptionsBut = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.orAbout = New AddinExpress.MSO.ADXRibbonButton(Me.components)
        Me.waddContextMenu = New AddinExpress.MSO.ADXContextMenu(Me.components)
        Me.wcmaddMapIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.wcmaddSearchIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.wcmlkContextMenu = New AddinExpress.MSO.ADXContextMenu(Me.components)
        Me.wcmlkMapIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.wcmlkSearchIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.wcmfaContextMenu = New AddinExpress.MSO.ADXContextMenu(Me.components)
        Me.wcmfaMapIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.wcmfaSearchIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.oContextMenu = New AddinExpress.MSO.ADXContextMenu(Me.components)
        Me.ocmMapIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.ocmSearchIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.exMainMenu = New AddinExpress.MSO.ADXMainMenu(Me.components)
        Me.exMenuBarPopup = New AddinExpress.MSO.ADXCommandBarPopup(Me.components)
        Me.exmmMapIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.exmmSearchIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.exmmOptions = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.exmmAbout = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.pptwaContextMenu = New AddinExpress.MSO.ADXContextMenu(Me.components)
        Me.pptcmwaMapIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.pptcmwaSearchIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.pptcmwaAbout = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.wMainMenu = New AddinExpress.MSO.ADXMainMenu(Me.components)
        Me.wpMainMenu = New AddinExpress.MSO.ADXCommandBarPopup(Me.components)
        Me.wmmMapIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.wmmSearchIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.wmmOptions = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.wmmAbout = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.pptcvContextMenu = New AddinExpress.MSO.ADXContextMenu(Me.components)
        Me.pptcvMapIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.pptcvSearchIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.pptcpContextMenu = New AddinExpress.MSO.ADXContextMenu(Me.components)
        Me.pptcpMapIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.pptcpSearchIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.pMainMenu = New AddinExpress.MSO.ADXMainMenu(Me.components)
        Me.pMenuBarPopup = New AddinExpress.MSO.ADXCommandBarPopup(Me.components)
        Me.pmmMapIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.pmmSearchIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.pmmOptions = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.pmmAbout = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.OlIxneMexInspCommandBar = New AddinExpress.MSO.ADXOlInspectorCommandBar(Me.components)
        Me.olInspcbMapIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.olInspcbSearchIt = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.olcbOptions = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        Me.olInspcbInfo = New AddinExpress.MSO.ADXCommandBarButton(Me.components)
        '
        'wordRibbon
        '
        Me.wordRibbon.Caption = "IxneMex"
        Me.wordRibbon.Controls.Add(Me.wLiteGrp)
        Me.wordRibbon.Controls.Add(Me.wBasicGrp)
        Me.wordRibbon.Id = "adxRibbonTab_1aa6ff4b313d4425bf06264dbc3ba424"
        Me.wordRibbon.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonWordDocument
        '
        'wLiteGrp
        '
        Me.wLiteGrp.Caption = "ClickSOLVE"
        Me.wLiteGrp.Controls.Add(Me.wMapItBut)
        Me.wLiteGrp.Controls.Add(Me.wSearchItBut)
        Me.wLiteGrp.Controls.Add(Me.wOptionsBut)
        Me.wLiteGrp.Controls.Add(Me.wAboutBut)
        Me.wLiteGrp.Id = "adxRibbonGroup_1ee43d19ec4c47ce9c87067163756983"
        Me.wLiteGrp.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonWordDocument
        '
        'wMapItBut
        '
        Me.wMapItBut.Caption = "Map It!"
        Me.wMapItBut.Id = "adxRibbonButton_7c3a502642804a388f95b16fc6f7818d"
        Me.wMapItBut.Image = 6
        Me.wMapItBut.ImageList = Me.ribbonIcons
        Me.wMapItBut.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.wMapItBut.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonWordDocument
        Me.wMapItBut.ScreenTip = "Select a Address and Map It"
        Me.wMapItBut.Size = AddinExpress.MSO.ADXRibbonXControlSize.Large
        Me.wMapItBut.SuperTip = "Select a address from the document and Map It!"
        '
        'ribbonIcons
        '
        Me.ribbonIcons.ImageStream = CType(resources.GetObject("ribbonIcons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ribbonIcons.TransparentColor = System.Drawing.Color.White
        Me.ribbonIcons.Images.SetKeyName(0, "unfreeze.gif")
        Me.ribbonIcons.Images.SetKeyName(1, "fillintheblanks.gif")
        Me.ribbonIcons.Images.SetKeyName(2, "filterplus_sm.gif")
        Me.ribbonIcons.Images.SetKeyName(3, "hideandseek2.gif")
        Me.ribbonIcons.Images.SetKeyName(4, "Search.gif")
        Me.ribbonIcons.Images.SetKeyName(5, "doc_comply_sm.gif")
        Me.ribbonIcons.Images.SetKeyName(6, "World.gif")
        Me.ribbonIcons.Images.SetKeyName(7, "info32.gif")
        Me.ribbonIcons.Images.SetKeyName(8, "doc_comply.gif")
        Me.ribbonIcons.Images.SetKeyName(9, "Gear.bmp")
        '
        'wSearchItBut
        '
        Me.wSearchItBut.Caption = "Search It!"
        Me.wSearchItBut.Id = "adxRibbonButton_6ba5c8745e07492fb76059b55f4cac5d"
        Me.wSearchItBut.Image = 4
        Me.wSearchItBut.ImageList = Me.ribbonIcons
        Me.wSearchItBut.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.wSearchItBut.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonWordDocument
        Me.wSearchItBut.ScreenTip = "Select it and search the web for it"
        Me.wSearchItBut.Size = AddinExpress.MSO.ADXRibbonXControlSize.Large
        Me.wSearchItBut.SuperTip = "Search the web for results match your selection"
        '
        'wOptionsBut
        '
        Me.wOptionsBut.Caption = "Options..."
        Me.wOptionsBut.Id = "adxRibbonButton_089cdfa971834ad390bc8e765fd8bc49"
        Me.wOptionsBut.Image = 9
        Me.wOptionsBut.ImageList = Me.ribbonIcons
        Me.wOptionsBut.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.wOptionsBut.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonWordDocument
        Me.wOptionsBut.Size = AddinExpress.MSO.ADXRibbonXControlSize.Large
        '
        'wAboutBut
        '
        Me.wAboutBut.Caption = "Info..."
        Me.wAboutBut.Id = "adxRibbonButton_ad2741b05a954167bfb65d7bc9792077"
        Me.wAboutBut.Image = 7
        Me.wAboutBut.ImageList = Me.ribbonIcons
        Me.wAboutBut.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.wAboutBut.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonWordDocument
        Me.wAboutBut.ScreenTip = "About ClickSOLVE for Word"
        Me.wAboutBut.Size = AddinExpress.MSO.ADXRibbonXControlSize.Large
        '
        'wBasicGrp
        '
        Me.wBasicGrp.Caption = "Basic"
        Me.wBasicGrp.Controls.Add(Me.wDocComplyBut)
        Me.wBasicGrp.Id = "adxRibbonGroup_ba0ff01493954e6a8b9e138e33e1ee55"
        Me.wBasicGrp.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonWordDocument
        Me.wBasicGrp.Visible = False
        '
        'wDocComplyBut
        '
        Me.wDocComplyBut.Caption = "Format Compliance"
        Me.wDocComplyBut.Id = "adxRibbonButton_cf1298227400444a9d094bf347dbd708"
        Me.wDocComplyBut.Image = 5
        Me.wDocComplyBut.ImageList = Me.ribbonIcons
        Me.wDocComplyBut.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.wDocComplyBut.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonWordDocument
        Me.wDocComplyBut.ScreenTip = "Document Format Compliance"
        Me.wDocComplyBut.Size = AddinExpress.MSO.ADXRibbonXControlSize.Large
        Me.wDocComplyBut.SuperTip = "Control the formatting of the entire document"
        '
        'excelRibbon
        '
        Me.excelRibbon.Caption = "IxneMex"
        Me.excelRibbon.Controls.Add(Me.eLiteGrp)
        Me.excelRibbon.Controls.Add(Me.eBasicGrp)
        Me.excelRibbon.Id = "adxRibbonTab_1aa6ff4b313d4425bf06264dbc3ba424"
        Me.excelRibbon.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonExcelWorkbook
        '
        'eLiteGrp
        '
        Me.eLiteGrp.Caption = "ClickSOLVE!"
        Me.eLiteGrp.Controls.Add(Me.eMapItBut)
        Me.eLiteGrp.Controls.Add(Me.eSearchItBut)
        Me.eLiteGrp.Controls.Add(Me.eOptionsBut)
        Me.eLiteGrp.Controls.Add(Me.eAboutBut)
        Me.eLiteGrp.Id = "adxRibbonGroup_0e00bfbf85844e1da6ab471fc87ac9a0"
        Me.eLiteGrp.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonExcelWorkbook
        '
        'eMapItBut
        '
        Me.eMapItBut.Caption = "Map It!"
        Me.eMapItBut.Id = "adxRibbonButton_93492ce2d16949d5afd36238e3db2f4f"
        Me.eMapItBut.Image = 6
        Me.eMapItBut.ImageList = Me.ribbonIcons
        Me.eMapItBut.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.eMapItBut.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonExcelWorkbook
        Me.eMapItBut.Size = AddinExpress.MSO.ADXRibbonXControlSize.Large
        '
        'eSearchItBut
        '
        Me.eSearchItBut.Caption = "Search It!"
        Me.eSearchItBut.Id = "adxRibbonButton_af255e85cac8440298d01cad8ba09435"
        Me.eSearchItBut.Image = 4
        Me.eSearchItBut.ImageList = Me.ribbonIcons
        Me.eSearchItBut.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.eSearchItBut.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonExcelWorkbook
        Me.eSearchItBut.Size = AddinExpress.MSO.ADXRibbonXControlSize.Large
        '
        'eOptionsBut
        '
        Me.eOptionsBut.Caption = "Options..."
        Me.eOptionsBut.Id = "adxRibbonButton_74796a66110c404cb19574fe7555f410"
        Me.eOptionsBut.Image = 9
        Me.eOptionsBut.ImageList = Me.ribbonIcons
        Me.eOptionsBut.ImageTransparentColor = System.Drawing.Color.White
        Me.eOptionsBut.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonExcelWorkbook
        Me.eOptionsBut.Size = AddinExpress.MSO.ADXRibbonXControlSize.Large
        '
        'eAboutBut
        '
        Me.eAboutBut.Caption = "Info..."
        Me.eAboutBut.Id = "adxRibbonButton_2005533788354686b9dc96281865066a"
        Me.eAboutBut.Image = 7
        Me.eAboutBut.ImageList = Me.ribbonIcons
        Me.eAboutBut.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.eAboutBut.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonExcelWorkbook
        Me.eAboutBut.Size = AddinExpress.MSO.ADXRibbonXControlSize.Large
        '
        'eBasicGrp
        '
        Me.eBasicGrp.Caption = "Basic"
        Me.eBasicGrp.Controls.Add(Me.eFillinBut)
        Me.eBasicGrp.Controls.Add(Me.eRowFilterPlusBut)
        Me.eBasicGrp.Controls.Add(Me.eUnHideAllBut)
        Me.eBasicGrp.Controls.Add(Me.eUnFreezeAllBut)
        Me.eBasicGrp.Id = "adxRibbonGroup_77da940684d749a1b492def772c225f4"
        Me.eBasicGrp.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonExcelWorkbook
        Me.eBasicGrp.Visible = False
        '
        'eFillinBut
        '
        Me.eFillinBut.Caption = "Fill the Blanks"
        Me.eFillinBut.Id = "adxRibbonButton_bc11b88bf96f499485849abed6c56c1c"
        Me.eFillinBut.Image = 1
        Me.eFillinBut.ImageList = Me.ribbonIcons
        Me.eFillinBut.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.eFillinBut.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonExcelWorkbook
        Me.eFillinBut.Size = AddinExpress.MSO.ADXRibbonXControlSize.Large
        '
        'eRowFilterPlusBut
        '
        Me.eRowFilterPlusBut.Caption = "Row Filter Plus..."
        Me.eRowFilterPlusBut.Id = "adxRibbonButton_73ca7a5ed3834065850c7528c86a6abe"
        Me.eRowFilterPlusBut.Image = 2
        Me.eRowFilterPlusBut.ImageList = Me.ribbonIcons
        Me.eRowFilterPlusBut.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.eRowFilterPlusBut.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonExcelWorkbook
        Me.eRowFilterPlusBut.ScreenTip = "Advanced Row Hiding feature"
        Me.eRowFilterPlusBut.Size = AddinExpress.MSO.ADXRibbonXControlSize.Large
        Me.eRowFilterPlusBut.SuperTip = "Filter rows based on advanced rule sets"
        '
        'eUnHideAllBut
        '
        Me.eUnHideAllBut.Caption = "UnHide All"
        Me.eUnHideAllBut.Description = "Unhide all Rows/Columns/Sheets in the entire workbook"
        Me.eUnHideAllBut.Id = "adxRibbonButton_71365fceb38d473ba50a91d4a4c46d04"
        Me.eUnHideAllBut.Image = 3
        Me.eUnHideAllBut.ImageList = Me.ribbonIcons
        Me.eUnHideAllBut.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.eUnHideAllBut.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonExcelWorkbook
        Me.eUnHideAllBut.ScreenTip = "Unhide all"
        Me.eUnHideAllBut.Size = AddinExpress.MSO.ADXRibbonXControlSize.Large
        Me.eUnHideAllBut.SuperTip = "Unhide all Rows/Columns/Sheets in the entire workbook"
        '
        'eUnFreezeAllBut
        '
        Me.eUnFreezeAllBut.Caption = "Unfreeze All"
        Me.eUnFreezeAllBut.Description = "Unfreeze All panes for the active workbook"
        Me.eUnFreezeAllBut.Id = "adxRibbonButton_376a9253a9de4b508370c49538ccfb1a"
        Me.eUnFreezeAllBut.Image = 0
        Me.eUnFreezeAllBut.ImageList = Me.ribbonIcons
        Me.eUnFreezeAllBut.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.eUnFreezeAllBut.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonExcelWorkbook
        Me.eUnFreezeAllBut.ScreenTip = "Unfreeze All panes for the active workbook"
        Me.eUnFreezeAllBut.Size = AddinExpress.MSO.ADXRibbonXControlSize.Large
        Me.eUnFreezeAllBut.SuperTip = "In one click remove pane freezes for every worksheet in your workbook."
        '
        'wIxneMexBar
        '
        Me.wIxneMexBar.CommandBarName = "IxneMex"
        Me.wIxneMexBar.CommandBarTag = "a987ed88-c507-4fdd-a6c5-ba4bb79bc297"
        Me.wIxneMexBar.Controls.Add(Me.wbMapIt)
        Me.wIxneMexBar.Controls.Add(Me.wbSearchIt)
        Me.wIxneMexBar.Controls.Add(Me.wbAbout)
        Me.wIxneMexBar.Description = "IxneMex ToolBar"
        Me.wIxneMexBar.Position = AddinExpress.MSO.ADXMsoBarPosition.msoBarTop
        Me.wIxneMexBar.SupportedApps = AddinExpress.MSO.ADXOfficeHostApp.ohaWord
        Me.wIxneMexBar.UpdateCounter = 27
        '
        'wbMapIt
        '
        Me.wbMapIt.Caption = "Map It!"
        Me.wbMapIt.ControlTag = "2ca523c8-935b-4dcb-b2b0-c1e591be54e5"
        Me.wbMapIt.DescriptionText = "Select It and Map It!"
        Me.wbMapIt.DisableStandardAction = True
        Me.wbMapIt.Image = 0
        Me.wbMapIt.ImageList = Me.commandIcons
        Me.wbMapIt.ImageTransparentColor = System.Drawing.Color.White
        Me.wbMapIt.OlExplorerItemTypes = CType(127, AddinExpress.MSO.ADXOlExplorerItemTypes)
        Me.wbMapIt.OlInspectorItemTypes = CType(135043L, AddinExpress.MSO.ADXOlInspectorItemTypes)
        Me.wbMapIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.wbMapIt.TooltipText = "Select It and Map It!"
        Me.wbMapIt.UpdateCounter = 19
        '
        'commandIcons
        '
        Me.commandIcons.ImageStream = CType(resources.GetObject("commandIcons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.commandIcons.TransparentColor = System.Drawing.Color.Transparent
        Me.commandIcons.Images.SetKeyName(0, "World v2.bmp")
        Me.commandIcons.Images.SetKeyName(1, "Search v2.bmp")
        Me.commandIcons.Images.SetKeyName(2, "Question v2.bmp")
        Me.commandIcons.Images.SetKeyName(3, "Gear.bmp")
        '
        'wbSearchIt
        '
        Me.wbSearchIt.Caption = "Search It!"
        Me.wbSearchIt.ControlTag = "b39a78b8-e18c-43d0-8a2c-5c236f3a28b4"
        Me.wbSearchIt.DescriptionText = "Select It and Search It!"
        Me.wbSearchIt.DisableStandardAction = True
        Me.wbSearchIt.Image = 1
        Me.wbSearchIt.ImageList = Me.commandIcons
        Me.wbSearchIt.ImageTransparentColor = System.Drawing.Color.White
        Me.wbSearchIt.OlExplorerItemTypes = CType(127, AddinExpress.MSO.ADXOlExplorerItemTypes)
        Me.wbSearchIt.OlInspectorItemTypes = CType(139143L, AddinExpress.MSO.ADXOlInspectorItemTypes)
        Me.wbSearchIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.wbSearchIt.TooltipText = "Select It and Search It!"
        Me.wbSearchIt.UpdateCounter = 20
        '
        'wbAbout
        '
        Me.wbAbout.BeginGroup = True
        Me.wbAbout.Caption = "Info..."
        Me.wbAbout.ControlTag = "d87f5e61-483e-430e-9ded-b09bf5912aea"
        Me.wbAbout.DescriptionText = "About ClickSOLVE for Word"
        Me.wbAbout.DisableStandardAction = True
        Me.wbAbout.Image = 2
        Me.wbAbout.ImageList = Me.commandIcons
        Me.wbAbout.ImageTransparentColor = System.Drawing.Color.White
        Me.wbAbout.OlExplorerItemTypes = CType(255, AddinExpress.MSO.ADXOlExplorerItemTypes)
        Me.wbAbout.OlInspectorItemTypes = CType(262143L, AddinExpress.MSO.ADXOlInspectorItemTypes)
        Me.wbAbout.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.wbAbout.TooltipText = "About ClickSOLVE for Outlook"
        Me.wbAbout.UpdateCounter = 24
        '
        'oexIxneMexBar
        '
        Me.oexIxneMexBar.CommandBarName = "IxneMexOutlookExplorerBar"
        Me.oexIxneMexBar.CommandBarTag = "e2bd8a08-fed8-45d8-aeea-ca88a13d0038"
        Me.oexIxneMexBar.Controls.Add(Me.oexMapItBut)
        Me.oexIxneMexBar.Controls.Add(Me.oexSearchItBut)
        Me.oexIxneMexBar.Controls.Add(Me.oexAbout)
        Me.oexIxneMexBar.ItemTypes = CType(255, AddinExpress.MSO.ADXOlExplorerItemTypes)
        Me.oexIxneMexBar.Position = AddinExpress.MSO.ADXMsoBarPosition.msoBarTop
        Me.oexIxneMexBar.Temporary = True
        Me.oexIxneMexBar.UpdateCounter = 30
        Me.oexIxneMexBar.UseForRibbon = False
        '
        'oexMapItBut
        '
        Me.oexMapItBut.Caption = "Map It!"
        Me.oexMapItBut.ControlTag = "ef83d9d3-2f24-4e0f-9470-be8ab5211e07"
        Me.oexMapItBut.DescriptionText = "Select It and Map It!"
        Me.oexMapItBut.Image = 0
        Me.oexMapItBut.ImageList = Me.commandIcons
        Me.oexMapItBut.ImageTransparentColor = System.Drawing.Color.White
        Me.oexMapItBut.OlExplorerItemTypes = CType(255, AddinExpress.MSO.ADXOlExplorerItemTypes)
        Me.oexMapItBut.OlInspectorItemTypes = CType(262143L, AddinExpress.MSO.ADXOlInspectorItemTypes)
        Me.oexMapItBut.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.oexMapItBut.Temporary = True
        Me.oexMapItBut.UpdateCounter = 14
        '
        'oexSearchItBut
        '
        Me.oexSearchItBut.Caption = "Search It!"
        Me.oexSearchItBut.ControlTag = "da57c628-2662-4439-bfa2-0f96c22d879e"
        Me.oexSearchItBut.DescriptionText = "Select It and Search It!"
        Me.oexSearchItBut.Image = 1
        Me.oexSearchItBut.ImageList = Me.commandIcons
        Me.oexSearchItBut.ImageTransparentColor = System.Drawing.Color.White
        Me.oexSearchItBut.OlExplorerItemTypes = CType(255, AddinExpress.MSO.ADXOlExplorerItemTypes)
        Me.oexSearchItBut.OlInspectorItemTypes = CType(262143L, AddinExpress.MSO.ADXOlInspectorItemTypes)
        Me.oexSearchItBut.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.oexSearchItBut.Temporary = True
        Me.oexSearchItBut.UpdateCounter = 15
        '
        'oexAbout
        '
        Me.oexAbout.Caption = "Info..."
        Me.oexAbout.ControlTag = "cd19ba4a-2588-4e45-ac9d-0424e2f0eed9"
        Me.oexAbout.DescriptionText = "About ClickSOLVE"
        Me.oexAbout.Image = 2
        Me.oexAbout.ImageList = Me.commandIcons
        Me.oexAbout.ImageTransparentColor = System.Drawing.Color.White
        Me.oexAbout.OlExplorerItemTypes = CType(255, AddinExpress.MSO.ADXOlExplorerItemTypes)
        Me.oexAbout.OlInspectorItemTypes = CType(262143L, AddinExpress.MSO.ADXOlInspectorItemTypes)
        Me.oexAbout.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.oexAbout.Temporary = True
        Me.oexAbout.UpdateCounter = 11
        '
        'exIxneMexBar
        '
        Me.exIxneMexBar.CommandBarName = "IxneMex"
        Me.exIxneMexBar.CommandBarTag = "a987ed88-c507-4fdd-a6c5-ba4bb79bc297"
        Me.exIxneMexBar.Controls.Add(Me.ebMapIt)
        Me.exIxneMexBar.Controls.Add(Me.ebSearchIt)
        Me.exIxneMexBar.Controls.Add(Me.ebAbout)
        Me.exIxneMexBar.Description = "IxneMex ToolBar"
        Me.exIxneMexBar.Position = AddinExpress.MSO.ADXMsoBarPosition.msoBarTop
        Me.exIxneMexBar.SupportedApps = AddinExpress.MSO.ADXOfficeHostApp.ohaExcel
        Me.exIxneMexBar.UpdateCounter = 33
        '
        'ebMapIt
        '
        Me.ebMapIt.Caption = "Map It!"
        Me.ebMapIt.ControlTag = "2ca523c8-935b-4dcb-b2b0-c1e591be54e5"
        Me.ebMapIt.DescriptionText = "Select It and Map It!"
        Me.ebMapIt.DisableStandardAction = True
        Me.ebMapIt.Image = 0
        Me.ebMapIt.ImageList = Me.commandIcons
        Me.ebMapIt.ImageTransparentColor = System.Drawing.Color.White
        Me.ebMapIt.OlExplorerItemTypes = CType(127, AddinExpress.MSO.ADXOlExplorerItemTypes)
        Me.ebMapIt.OlInspectorItemTypes = CType(135043L, AddinExpress.MSO.ADXOlInspectorItemTypes)
        Me.ebMapIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.ebMapIt.TooltipText = "Select It and Map It!"
        Me.ebMapIt.UpdateCounter = 27
        '
        'ebSearchIt
        '
        Me.ebSearchIt.Caption = "Search It!"
        Me.ebSearchIt.ControlTag = "b39a78b8-e18c-43d0-8a2c-5c236f3a28b4"
        Me.ebSearchIt.DescriptionText = "Select It and Search It!"
        Me.ebSearchIt.DisableStandardAction = True
        Me.ebSearchIt.Image = 1
        Me.ebSearchIt.ImageList = Me.commandIcons
        Me.ebSearchIt.ImageTransparentColor = System.Drawing.Color.White
        Me.ebSearchIt.OlExplorerItemTypes = CType(127, AddinExpress.MSO.ADXOlExplorerItemTypes)
        Me.ebSearchIt.OlInspectorItemTypes = CType(139143L, AddinExpress.MSO.ADXOlInspectorItemTypes)
        Me.ebSearchIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.ebSearchIt.TooltipText = "Select It and Search It!"
        Me.ebSearchIt.UpdateCounter = 27
        '
        'ebAbout
        '
        Me.ebAbout.Caption = "Info..."
        Me.ebAbout.ControlTag = "d87f5e61-483e-430e-9ded-b09bf5912aea"
        Me.ebAbout.DescriptionText = "About ClickSOLVE for Excel"
        Me.ebAbout.DisableStandardAction = True
        Me.ebAbout.Image = 2
        Me.ebAbout.ImageList = Me.commandIcons
        Me.ebAbout.ImageTransparentColor = System.Drawing.Color.White
        Me.ebAbout.OlExplorerItemTypes = CType(255, AddinExpress.MSO.ADXOlExplorerItemTypes)
        Me.ebAbout.OlInspectorItemTypes = CType(262143L, AddinExpress.MSO.ADXOlInspectorItemTypes)
        Me.ebAbout.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.ebAbout.TooltipText = "About ClickSOLVE"
        Me.ebAbout.UpdateCounter = 32
        '
        'eContextViewMenu
        '
        Me.eContextViewMenu.CommandBarName = "Cell"
        Me.eContextViewMenu.CommandBarTag = "a8b4a45c-3576-4c61-8e19-d1b0f47d2ce0"
        Me.eContextViewMenu.Controls.Add(Me.ecmMapIt)
        Me.eContextViewMenu.Controls.Add(Me.ecmSearchIt)
        Me.eContextViewMenu.SupportedApp = AddinExpress.MSO.ADXOfficeHostApp.ohaExcel
        Me.eContextViewMenu.SupportedApps = AddinExpress.MSO.ADXOfficeHostApp.ohaExcel
        Me.eContextViewMenu.Temporary = True
        Me.eContextViewMenu.UpdateCounter = 33
        Me.eContextViewMenu.UseForRibbon = True
        '
        'ecmMapIt
        '
        Me.ecmMapIt.BeginGroup = True
        Me.ecmMapIt.Caption = "Map It!"
        Me.ecmMapIt.ControlTag = "afc64522-698b-4b5e-a315-53551a1f75a4"
        Me.ecmMapIt.Image = 0
        Me.ecmMapIt.ImageList = Me.commandIcons
        Me.ecmMapIt.ImageTransparentColor = System.Drawing.Color.White
        Me.ecmMapIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.ecmMapIt.Temporary = True
        Me.ecmMapIt.UpdateCounter = 20
        '
        'ecmSearchIt
        '
        Me.ecmSearchIt.Caption = "Search It!"
        Me.ecmSearchIt.ControlTag = "265de89a-e451-498e-ade7-11b17b0cf797"
        Me.ecmSearchIt.Image = 1
        Me.ecmSearchIt.ImageList = Me.commandIcons
        Me.ecmSearchIt.ImageTransparentColor = System.Drawing.Color.White
        Me.ecmSearchIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.ecmSearchIt.Temporary = True
        Me.ecmSearchIt.UpdateCounter = 19
        '
        'pContextViewMenu
        '
        Me.pContextViewMenu.CommandBarName = "Notes Pane"
        Me.pContextViewMenu.CommandBarTag = "a8b4a45c-3576-4c61-8e19-d1b0f47d2ce0"
        Me.pContextViewMenu.Controls.Add(Me.pcmMapIt)
        Me.pContextViewMenu.Controls.Add(Me.pcmSearchIt)
        Me.pContextViewMenu.SupportedApp = AddinExpress.MSO.ADXOfficeHostApp.ohaPowerPoint
        Me.pContextViewMenu.SupportedApps = AddinExpress.MSO.ADXOfficeHostApp.ohaPowerPoint
        Me.pContextViewMenu.Temporary = True
        Me.pContextViewMenu.UpdateCounter = 67
        Me.pContextViewMenu.UseForRibbon = True
        '
        'pcmMapIt
        '
        Me.pcmMapIt.Caption = "Map It!"
        Me.pcmMapIt.ControlTag = "afc64522-698b-4b5e-a315-53551a1f75a4"
        Me.pcmMapIt.Image = 0
        Me.pcmMapIt.ImageList = Me.commandIcons
        Me.pcmMapIt.ImageTransparentColor = System.Drawing.Color.White
        Me.pcmMapIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.pcmMapIt.Temporary = True
        Me.pcmMapIt.UpdateCounter = 28
        '
        'pcmSearchIt
        '
        Me.pcmSearchIt.Caption = "Search It!"
        Me.pcmSearchIt.ControlTag = "265de89a-e451-498e-ade7-11b17b0cf797"
        Me.pcmSearchIt.Image = 1
        Me.pcmSearchIt.ImageList = Me.commandIcons
        Me.pcmSearchIt.ImageTransparentColor = System.Drawing.Color.White
        Me.pcmSearchIt.OlExplorerItemTypes = CType(0, AddinExpress.MSO.ADXOlExplorerItemTypes)
        Me.pcmSearchIt.OlInspectorItemTypes = CType(0, AddinExpress.MSO.ADXOlInspectorItemTypes)
        Me.pcmSearchIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.pcmSearchIt.Temporary = True
        Me.pcmSearchIt.UpdateCounter = 28
        '
        'pIxneMexBar
        '
        Me.pIxneMexBar.CommandBarName = "IxneMex"
        Me.pIxneMexBar.CommandBarTag = "a987ed88-c507-4fdd-a6c5-ba4bb79bc297"
        Me.pIxneMexBar.Controls.Add(Me.pbMapIt)
        Me.pIxneMexBar.Controls.Add(Me.pbSearchIt)
        Me.pIxneMexBar.Controls.Add(Me.pbAboutIt)
        Me.pIxneMexBar.Description = "IxneMex ToolBar"
        Me.pIxneMexBar.Position = AddinExpress.MSO.ADXMsoBarPosition.msoBarTop
        Me.pIxneMexBar.SupportedApps = AddinExpress.MSO.ADXOfficeHostApp.ohaPowerPoint
        Me.pIxneMexBar.UpdateCounter = 31
        '
        'pbMapIt
        '
        Me.pbMapIt.Caption = "Map It!"
        Me.pbMapIt.ControlTag = "2ca523c8-935b-4dcb-b2b0-c1e591be54e5"
        Me.pbMapIt.DescriptionText = "Select It and Map It!"
        Me.pbMapIt.DisableStandardAction = True
        Me.pbMapIt.Image = 0
        Me.pbMapIt.ImageList = Me.commandIcons
        Me.pbMapIt.ImageTransparentColor = System.Drawing.Color.White
        Me.pbMapIt.OlExplorerItemTypes = CType(127, AddinExpress.MSO.ADXOlExplorerItemTypes)
        Me.pbMapIt.OlInspectorItemTypes = CType(135043L, AddinExpress.MSO.ADXOlInspectorItemTypes)
        Me.pbMapIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.pbMapIt.TooltipText = "Select It and Map It!"
        Me.pbMapIt.UpdateCounter = 28
        '
        'pbSearchIt
        '
        Me.pbSearchIt.Caption = "Search It!"
        Me.pbSearchIt.ControlTag = "b39a78b8-e18c-43d0-8a2c-5c236f3a28b4"
        Me.pbSearchIt.DescriptionText = "Select It and Search It!"
        Me.pbSearchIt.DisableStandardAction = True
        Me.pbSearchIt.Image = 1
        Me.pbSearchIt.ImageList = Me.commandIcons
        Me.pbSearchIt.ImageTransparentColor = System.Drawing.Color.White
        Me.pbSearchIt.OlExplorerItemTypes = CType(127, AddinExpress.MSO.ADXOlExplorerItemTypes)
        Me.pbSearchIt.OlInspectorItemTypes = CType(139143L, AddinExpress.MSO.ADXOlInspectorItemTypes)
        Me.pbSearchIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.pbSearchIt.TooltipText = "Select It and Search It!"
        Me.pbSearchIt.UpdateCounter = 27
        '
        'pbAboutIt
        '
        Me.pbAboutIt.BeginGroup = True
        Me.pbAboutIt.Caption = "Info..."
        Me.pbAboutIt.ControlTag = "d87f5e61-483e-430e-9ded-b09bf5912aea"
        Me.pbAboutIt.DescriptionText = "About ClickSOLVE"
        Me.pbAboutIt.DisableStandardAction = True
        Me.pbAboutIt.Image = 2
        Me.pbAboutIt.ImageList = Me.commandIcons
        Me.pbAboutIt.ImageTransparentColor = System.Drawing.Color.White
        Me.pbAboutIt.OlExplorerItemTypes = CType(255, AddinExpress.MSO.ADXOlExplorerItemTypes)
        Me.pbAboutIt.OlInspectorItemTypes = CType(262143L, AddinExpress.MSO.ADXOlInspectorItemTypes)
        Me.pbAboutIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.pbAboutIt.TooltipText = "About ClickSOLVE"
        Me.pbAboutIt.UpdateCounter = 33
        '
        'pptRibbon
        '
        Me.pptRibbon.Caption = "IxneMex"
        Me.pptRibbon.Controls.Add(Me.pLiteGrp)
        Me.pptRibbon.Id = "adxRibbonTab_1aa6ff4b313d4425bf06264dbc3ba424"
        Me.pptRibbon.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonPowerPointPresentation
        '
        'pLiteGrp
        '
        Me.pLiteGrp.Caption = "ClickSOLVE!"
        Me.pLiteGrp.Controls.Add(Me.pptMapIt)
        Me.pLiteGrp.Controls.Add(Me.pptSearchIt)
        Me.pLiteGrp.Controls.Add(Me.pOptionsBut)
        Me.pLiteGrp.Controls.Add(Me.pptAboutIt)
        Me.pLiteGrp.Id = "adxRibbonGroup_1ee43d19ec4c47ce9c87067163756983"
        Me.pLiteGrp.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonPowerPointPresentation
        '
        'pptMapIt
        '
        Me.pptMapIt.Caption = "Map It!"
        Me.pptMapIt.Id = "adxRibbonButton_7c3a502642804a388f95b16fc6f7818d"
        Me.pptMapIt.Image = 6
        Me.pptMapIt.ImageList = Me.ribbonIcons
        Me.pptMapIt.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.pptMapIt.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonPowerPointPresentation
        Me.pptMapIt.ScreenTip = "Select a Address and Map It"
        Me.pptMapIt.Size = AddinExpress.MSO.ADXRibbonXControlSize.Large
        Me.pptMapIt.SuperTip = "Select a address from the document and Map It!"
        '
        'pptSearchIt
        '
        Me.pptSearchIt.Caption = "Search It!"
        Me.pptSearchIt.Id = "adxRibbonButton_6ba5c8745e07492fb76059b55f4cac5d"
        Me.pptSearchIt.Image = 4
        Me.pptSearchIt.ImageList = Me.ribbonIcons
        Me.pptSearchIt.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.pptSearchIt.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonPowerPointPresentation
        Me.pptSearchIt.ScreenTip = "Select it and search the web for it"
        Me.pptSearchIt.Size = AddinExpress.MSO.ADXRibbonXControlSize.Large
        Me.pptSearchIt.SuperTip = "Search the web for results match your selection"
        '
        'pOptionsBut
        '
        Me.pOptionsBut.Caption = "Options..."
        Me.pOptionsBut.Id = "adxRibbonButton_5a5013bfc9a44f0dae4a3d9d2ac31bac"
        Me.pOptionsBut.Image = 9
        Me.pOptionsBut.ImageList = Me.ribbonIcons
        Me.pOptionsBut.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.pOptionsBut.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonPowerPointPresentation
        Me.pOptionsBut.Size = AddinExpress.MSO.ADXRibbonXControlSize.Large
        '
        'pptAboutIt
        '
        Me.pptAboutIt.Caption = "Info..."
        Me.pptAboutIt.Id = "adxRibbonButton_ad2741b05a954167bfb65d7bc9792077"
        Me.pptAboutIt.Image = 7
        Me.pptAboutIt.ImageList = Me.ribbonIcons
        Me.pptAboutIt.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.pptAboutIt.Ribbons = AddinExpress.MSO.ADXRibbons.msoRibbonPowerPointPresentation
        Me.pptAboutIt.ScreenTip = "About ClickSOLVE"
        Me.pptAboutIt.Size = AddinExpress.MSO.ADXRibbonXControlSize.Large
        '
        'wContextMenu
        '
        Me.wContextMenu.CommandBarName = "Text"
        Me.wContextMenu.CommandBarTag = "149e31ed-f1e0-4caf-b097-40be007b78f2"
        Me.wContextMenu.Controls.Add(Me.wcmMapIt)
        Me.wContextMenu.Controls.Add(Me.wcmSearchIt)
        Me.wContextMenu.SupportedApp = AddinExpress.MSO.ADXOfficeHostApp.ohaWord
        Me.wContextMenu.SupportedApps = AddinExpress.MSO.ADXOfficeHostApp.ohaWord
        Me.wContextMenu.Temporary = True
        Me.wContextMenu.UpdateCounter = 25
        Me.wContextMenu.UseForRibbon = True
        '
        'wcmMapIt
        '
        Me.wcmMapIt.BeginGroup = True
        Me.wcmMapIt.Caption = "Map It"
        Me.wcmMapIt.ControlTag = "33c81b27-64f6-4145-9175-02e23b43f6fe"
        Me.wcmMapIt.Image = 0
        Me.wcmMapIt.ImageList = Me.commandIcons
        Me.wcmMapIt.ImageTransparentColor = System.Drawing.Color.White
        Me.wcmMapIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.wcmMapIt.Temporary = True
        Me.wcmMapIt.UpdateCounter = 14
        '
        'wcmSearchIt
        '
        Me.wcmSearchIt.Caption = "Search It!"
        Me.wcmSearchIt.ControlTag = "cf9bdf2a-355c-428f-9697-5870eaf1b2c6"
        Me.wcmSearchIt.Image = 1
        Me.wcmSearchIt.ImageList = Me.commandIcons
        Me.wcmSearchIt.ImageTransparentColor = System.Drawing.Color.White
        Me.wcmSearchIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.wcmSearchIt.Temporary = True
        Me.wcmSearchIt.UpdateCounter = 15
        '
        'wttContextMenu
        '
        Me.wttContextMenu.CommandBarName = "Table Text"
        Me.wttContextMenu.CommandBarTag = "a6e7f703-ecfa-4599-8dc7-44eb707dd6b5"
        Me.wttContextMenu.Controls.Add(Me.wcmttMapIt)
        Me.wttContextMenu.Controls.Add(Me.wcmttSearchIt)
        Me.wttContextMenu.SupportedApp = AddinExpress.MSO.ADXOfficeHostApp.ohaWord
        Me.wttContextMenu.SupportedApps = AddinExpress.MSO.ADXOfficeHostApp.ohaWord
        Me.wttContextMenu.Temporary = True
        Me.wttContextMenu.UpdateCounter = 31
        Me.wttContextMenu.UseForRibbon = True
        '
        'wcmttMapIt
        '
        Me.wcmttMapIt.BeginGroup = True
        Me.wcmttMapIt.Caption = "Map It!"
        Me.wcmttMapIt.ControlTag = "ebb2c861-0299-4ba4-86e3-5d155e22b007"
        Me.wcmttMapIt.Image = 0
        Me.wcmttMapIt.ImageList = Me.commandIcons
        Me.wcmttMapIt.ImageTransparentColor = System.Drawing.Color.White
        Me.wcmttMapIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.wcmttMapIt.Temporary = True
        Me.wcmttMapIt.UpdateCounter = 11
        '
        'wcmttSearchIt
        '
        Me.wcmttSearchIt.Caption = "Search It!"
        Me.wcmttSearchIt.ControlTag = "e3dc7dca-8c79-4ab6-923c-74f2b5c797e4"
        Me.wcmttSearchIt.Image = 1
        Me.wcmttSearchIt.ImageList = Me.commandIcons
        Me.wcmttSearchIt.ImageTransparentColor = System.Drawing.Color.White
        Me.wcmttSearchIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.wcmttSearchIt.Temporary = True
        Me.wcmttSearchIt.UpdateCounter = 10
        '
        'wtcContextMenu
        '
        Me.wtcContextMenu.CommandBarName = "Table Cells"
        Me.wtcContextMenu.CommandBarTag = "d94f76f4-2d00-46db-885f-ed73faedf4b9"
        Me.wtcContextMenu.Controls.Add(Me.wcmtcMapIt)
        Me.wtcContextMenu.Controls.Add(Me.wcmtcSearchIt)
        Me.wtcContextMenu.SupportedApp = AddinExpress.MSO.ADXOfficeHostApp.ohaWord
        Me.wtcContextMenu.SupportedApps = AddinExpress.MSO.ADXOfficeHostApp.ohaWord
        Me.wtcContextMenu.Temporary = True
        Me.wtcContextMenu.UpdateCounter = 20
        Me.wtcContextMenu.UseForRibbon = True
        '
        'wcmtcMapIt
        '
        Me.wcmtcMapIt.BeginGroup = True
        Me.wcmtcMapIt.Caption = "Map It!"
        Me.wcmtcMapIt.ControlTag = "6b412667-e0fe-4054-8965-bac9a5fbe7ce"
        Me.wcmtcMapIt.Image = 0
        Me.wcmtcMapIt.ImageList = Me.commandIcons
        Me.wcmtcMapIt.ImageTransparentColor = System.Drawing.Color.White
        Me.wcmtcMapIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.wcmtcMapIt.Temporary = True
        Me.wcmtcMapIt.UpdateCounter = 12
        '
        'wcmtcSearchIt
        '
        Me.wcmtcSearchIt.Caption = "Search It!"
        Me.wcmtcSearchIt.ControlTag = "62ac0938-9163-4864-85f9-73d48829e229"
        Me.wcmtcSearchIt.Image = 1
        Me.wcmtcSearchIt.ImageList = Me.commandIcons
        Me.wcmtcSearchIt.ImageTransparentColor = System.Drawing.Color.White
        Me.wcmtcSearchIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.wcmtcSearchIt.Temporary = True
        Me.wcmtcSearchIt.UpdateCounter = 13
        '
        'wltContextMenu
        '
        Me.wltContextMenu.CommandBarName = "Linked Text"
        Me.wltContextMenu.CommandBarTag = "a01d36ae-576f-49d3-9c3f-21c5279113b9"
        Me.wltContextMenu.Controls.Add(Me.wcmltMapIt)
        Me.wltContextMenu.Controls.Add(Me.wcmltSearchIt)
        Me.wltContextMenu.SupportedApp = AddinExpress.MSO.ADXOfficeHostApp.ohaWord
        Me.wltContextMenu.SupportedApps = AddinExpress.MSO.ADXOfficeHostApp.ohaWord
        Me.wltContextMenu.Temporary = True
        Me.wltContextMenu.UpdateCounter = 15
        Me.wltContextMenu.UseForRibbon = True
        '
        'wcmltMapIt
        '
        Me.wcmltMapIt.BeginGroup = True
        Me.wcmltMapIt.Caption = "Map It!"
        Me.wcmltMapIt.ControlTag = "2657663a-6694-4607-b98e-43cf5f202e8d"
        Me.wcmltMapIt.Image = 0
        Me.wcmltMapIt.ImageList = Me.commandIcons
        Me.wcmltMapIt.ImageTransparentColor = System.Drawing.Color.White
        Me.wcmltMapIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.wcmltMapIt.Temporary = True
        Me.wcmltMapIt.UpdateCounter = 11
        '
        'wcmltSearchIt
        '
        Me.wcmltSearchIt.Caption = " Search It!"
        Me.wcmltSearchIt.ControlTag = "ac988ed0-2366-4d29-a6d9-67a286ff6bc4"
        Me.wcmltSearchIt.Image = 1
        Me.wcmltSearchIt.ImageList = Me.commandIcons
        Me.wcmltSearchIt.ImageTransparentColor = System.Drawing.Color.White
        Me.wcmltSearchIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.wcmltSearchIt.Temporary = True
        Me.wcmltSearchIt.UpdateCounter = 12
        '
        'wfiContextMenu
        '
        Me.wfiContextMenu.CommandBarName = "Format Inspector Popup in Normal Mode"
        Me.wfiContextMenu.CommandBarTag = "c851187b-d933-4752-b090-aabff4d5f1c2"
        Me.wfiContextMenu.Controls.Add(Me.wcmfiMapIt)
        Me.wfiContextMenu.Controls.Add(Me.wcmfiSearchIt)
        Me.wfiContextMenu.SupportedApp = AddinExpress.MSO.ADXOfficeHostApp.ohaWord
        Me.wfiContextMenu.SupportedApps = AddinExpress.MSO.ADXOfficeHostApp.ohaWord
        Me.wfiContextMenu.Temporary = True
        Me.wfiContextMenu.UpdateCounter = 16
        Me.wfiContextMenu.UseForRibbon = True
        '
        'wcmfiMapIt
        '
        Me.wcmfiMapIt.Caption = "Map It!"
        Me.wcmfiMapIt.ControlTag = "6f51b944-f4aa-4396-977f-4232fdcb9d14"
        Me.wcmfiMapIt.Image = 0
        Me.wcmfiMapIt.ImageList = Me.commandIcons
        Me.wcmfiMapIt.ImageTransparentColor = System.Drawing.Color.White
        Me.wcmfiMapIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.wcmfiMapIt.Temporary = True
        Me.wcmfiMapIt.UpdateCounter = 11
        '
        'wcmfiSearchIt
        '
        Me.wcmfiSearchIt.Caption = "Search It!"
        Me.wcmfiSearchIt.ControlTag = "f3af56f4-9d40-41c4-b283-8318ccdb9ced"
        Me.wcmfiSearchIt.Image = 1
        Me.wcmfiSearchIt.ImageList = Me.commandIcons
        Me.wcmfiSearchIt.ImageTransparentColor = System.Drawing.Color.White
        Me.wcmfiSearchIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.wcmfiSearchIt.Temporary = True
        Me.wcmfiSearchIt.UpdateCounter = 11
        '
        'wabContextMenu
        '
        Me.wabContextMenu.CommandBarName = "Address Block Popup"
        Me.wabContextMenu.CommandBarTag = "9a8f3ec7-049d-43ea-8353-7ef925c130ff"
        Me.wabContextMenu.Controls.Add(Me.wcmabMapIt)
        Me.wabContextMenu.Controls.Add(Me.wcmabSearchIt)
        Me.wabContextMenu.SupportedApp = AddinExpress.MSO.ADXOfficeHostApp.ohaWord
        Me.wabContextMenu.SupportedApps = AddinExpress.MSO.ADXOfficeHostApp.ohaWord
        Me.wabContextMenu.Temporary = True
        Me.wabContextMenu.UpdateCounter = 15
        Me.wabContextMenu.UseForRibbon = True
        '
        'wcmabMapIt
        '
        Me.wcmabMapIt.BeginGroup = True
        Me.wcmabMapIt.Caption = "Map It!"
        Me.wcmabMapIt.ControlTag = "32292b85-b8ad-49ea-9645-e3ee0e3e79c8"
        Me.wcmabMapIt.Image = 0
        Me.wcmabMapIt.ImageList = Me.commandIcons
        Me.wcmabMapIt.ImageTransparentColor = System.Drawing.Color.White
        Me.wcmabMapIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.wcmabMapIt.Temporary = True
        Me.wcmabMapIt.UpdateCounter = 11
        '
        'wcmabSearchIt
        '
        Me.wcmabSearchIt.Caption = "Search It!"
        Me.wcmabSearchIt.ControlTag = "2aa75bbf-f0d5-424f-b0c7-437b7facf3d6"
        Me.wcmabSearchIt.Image = 1
        Me.wcmabSearchIt.ImageList = Me.commandIcons
        Me.wcmabSearchIt.ImageTransparentColor = System.Drawing.Color.White
        Me.wcmabSearchIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.wcmabSearchIt.Temporary = True
        Me.wcmabSearchIt.UpdateCounter = 10
        '
        'wspContextMenu
        '
        Me.wspContextMenu.CommandBarName = "Spelling"
        Me.wspContextMenu.CommandBarTag = "a12fb998-9b85-4347-a0e0-081a3debb192"
        Me.wspContextMenu.Controls.Add(Me.wcmspMapIt)
        Me.wspContextMenu.Controls.Add(Me.wcmspSearchIt)
        Me.wspContextMenu.SupportedApp = AddinExpress.MSO.ADXOfficeHostApp.ohaWord
        Me.wspContextMenu.SupportedApps = AddinExpress.MSO.ADXOfficeHostApp.ohaWord
        Me.wspContextMenu.Temporary = True
        Me.wspContextMenu.UpdateCounter = 15
        Me.wspContextMenu.UseForRibbon = True
        '
        'wcmspMapIt
        '
        Me.wcmspMapIt.BeginGroup = True
        Me.wcmspMapIt.Caption = "Map It!"
        Me.wcmspMapIt.ControlTag = "1646d87c-47eb-4a88-af66-b7cdc90412d8"
        Me.wcmspMapIt.DisableStandardAction = True
        Me.wcmspMapIt.Image = 0
        Me.wcmspMapIt.ImageList = Me.commandIcons
        Me.wcmspMapIt.ImageTransparentColor = System.Drawing.Color.White
        Me.wcmspMapIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.wcmspMapIt.Temporary = True
        Me.wcmspMapIt.UpdateCounter = 12
        '
        'wcmspSearchIt
        '
        Me.wcmspSearchIt.Caption = "Search It!"
        Me.wcmspSearchIt.ControlTag = "08b3f382-ec91-45d5-8ae9-9022e46f13b3"
        Me.wcmspSearchIt.DisableStandardAction = True
        Me.wcmspSearchIt.Image = 1
        Me.wcmspSearchIt.ImageList = Me.commandIcons
        Me.wcmspSearchIt.ImageTransparentColor = System.Drawing.Color.White
        Me.wcmspSearchIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.wcmspSearchIt.Temporary = True
        Me.wcmspSearchIt.UpdateCounter = 11
        '
        'whContextMenu
        '
        Me.whContextMenu.CommandBarName = "Headings"
        Me.whContextMenu.CommandBarTag = "6fc16a89-c24a-402d-8ef4-432fedace431"
        Me.whContextMenu.Controls.Add(Me.wcmhMapIt)
        Me.whContextMenu.Controls.Add(Me.wcmhSearchIt)
        Me.whContextMenu.SupportedApp = AddinExpress.MSO.ADXOfficeHostApp.ohaWord
        Me.whContextMenu.SupportedApps = AddinExpress.MSO.ADXOfficeHostApp.ohaWord
        Me.whContextMenu.Temporary = True
        Me.whContextMenu.UpdateCounter = 20
        Me.whContextMenu.UseForRibbon = True
        '
        'wcmhMapIt
        '
        Me.wcmhMapIt.BeginGroup = True
        Me.wcmhMapIt.Caption = "Map It!"
        Me.wcmhMapIt.ControlTag = "e859a4fb-028d-4ffc-b3f5-f0702a44d037"
        Me.wcmhMapIt.Image = 0
        Me.wcmhMapIt.ImageList = Me.commandIcons
        Me.wcmhMapIt.ImageTransparentColor = System.Drawing.Color.White
        Me.wcmhMapIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.wcmhMapIt.Temporary = True
        Me.wcmhMapIt.UpdateCounter = 11
        '
        'wcmhSearchIt
        '
        Me.wcmhSearchIt.Caption = "Search It!"
        Me.wcmhSearchIt.ControlTag = "ad12af97-ef37-469d-adfb-03fc79c83f04"
        Me.wcmhSearchIt.Image = 1
        Me.wcmhSearchIt.ImageList = Me.commandIcons
        Me.wcmhSearchIt.ImageTransparentColor = System.Drawing.Color.White
        Me.wcmhSearchIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.wcmhSearchIt.Temporary = True
        Me.wcmhSearchIt.UpdateCounter = 10
        '
        'wlContextMenu
        '
        Me.wlContextMenu.CommandBarName = "Lists"
        Me.wlContextMenu.CommandBarTag = "615a6272-1520-4e9a-a3af-402807adbca1"
        Me.wlContextMenu.Controls.Add(Me.wcmlMapIt)
        Me.wlContextMenu.Controls.Add(Me.wcmlSearchIt)
        Me.wlContextMenu.SupportedApp = AddinExpress.MSO.ADXOfficeHostApp.ohaWord
        Me.wlContextMenu.SupportedApps = AddinExpress.MSO.ADXOfficeHostApp.ohaWord
        Me.wlContextMenu.Temporary = True
        Me.wlContextMenu.UpdateCounter = 16
        Me.wlContextMenu.UseForRibbon = True
        '
        'wcmlMapIt
        '
        Me.wcmlMapIt.BeginGroup = True
        Me.wcmlMapIt.Caption = "Map It!"
        Me.wcmlMapIt.ControlTag = "16e6ed26-254a-4ace-88ac-a4d26c755c7e"
        Me.wcmlMapIt.FaceID = 610
        Me.wcmlMapIt.Image = 0
        Me.wcmlMapIt.ImageList = Me.commandIcons
        Me.wcmlMapIt.ImageTransparentColor = System.Drawing.Color.White
        Me.wcmlMapIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.wcmlMapIt.Temporary = True
        Me.wcmlMapIt.UpdateCounter = 10
        '
        'wcmlSearchIt
        '
        Me.wcmlSearchIt.Caption = "Search It!"
        Me.wcmlSearchIt.ControlTag = "768cf83a-72a3-4174-b3b9-4217a0db6380"
        Me.wcmlSearchIt.FaceID = 790
        Me.wcmlSearchIt.Image = 1
        Me.wcmlSearchIt.ImageList = Me.commandIcons
        Me.wcmlSearchIt.ImageTransparentColor = System.Drawing.Color.White
        Me.wcmlSearchIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.wcmlSearchIt.Temporary = True
        Me.wcmlSearchIt.UpdateCounter = 9
        '
        'pspContextMenu
        '
        Me.pspContextMenu.CommandBarName = "Spelling"
        Me.pspContextMenu.CommandBarTag = "6351aa67-e18c-4d1d-a4f6-dae9f16a2812"
        Me.pspContextMenu.Controls.Add(Me.pcmspMapIt)
        Me.pspContextMenu.Controls.Add(Me.pcmspSearchIt)
        Me.pspContextMenu.SupportedApp = AddinExpress.MSO.ADXOfficeHostApp.ohaPowerPoint
        Me.pspContextMenu.SupportedApps = AddinExpress.MSO.ADXOfficeHostApp.ohaPowerPoint
        Me.pspContextMenu.Temporary = True
        Me.pspContextMenu.UpdateCounter = 18
        Me.pspContextMenu.UseForRibbon = True
        '
        'pcmspMapIt
        '
        Me.pcmspMapIt.BeginGroup = True
        Me.pcmspMapIt.Caption = "Map It!"
        Me.pcmspMapIt.ControlTag = "2a56a535-4075-4b49-98ff-b34ef16f6e68"
        Me.pcmspMapIt.Image = 0
        Me.pcmspMapIt.ImageList = Me.commandIcons
        Me.pcmspMapIt.ImageTransparentColor = System.Drawing.Color.White
        Me.pcmspMapIt.OlExplorerItemTypes = CType(0, AddinExpress.MSO.ADXOlExplorerItemTypes)
        Me.pcmspMapIt.OlInspectorItemTypes = CType(0, AddinExpress.MSO.ADXOlInspectorItemTypes)
        Me.pcmspMapIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.pcmspMapIt.Temporary = True
        Me.pcmspMapIt.UpdateCounter = 11
        '
        'pcmspSearchIt
        '
        Me.pcmspSearchIt.Caption = "Search It!"
        Me.pcmspSearchIt.ControlTag = "25fabf1f-696c-41e6-b314-d8cfe887f732"
        Me.pcmspSearchIt.Image = 1
        Me.pcmspSearchIt.ImageList = Me.commandIcons
        Me.pcmspSearchIt.ImageTransparentColor = System.Drawing.Color.White
        Me.pcmspSearchIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.pcmspSearchIt.Temporary = True
        Me.pcmspSearchIt.UpdateCounter = 8
        '
        'ptcContextMenu
        '
        Me.ptcContextMenu.CommandBarName = "Table Cells"
        Me.ptcContextMenu.CommandBarTag = "f2aaf121-ce29-4627-aed3-89fbd3b20eb8"
        Me.ptcContextMenu.Controls.Add(Me.pcmtcMapIt)
        Me.ptcContextMenu.Controls.Add(Me.pcmtcSearchIt)
        Me.ptcContextMenu.SupportedApp = AddinExpress.MSO.ADXOfficeHostApp.ohaPowerPoint
        Me.ptcContextMenu.SupportedApps = AddinExpress.MSO.ADXOfficeHostApp.ohaPowerPoint
        Me.ptcContextMenu.Temporary = True
        Me.ptcContextMenu.UpdateCounter = 17
        Me.ptcContextMenu.UseForRibbon = True
        '
        'pcmtcMapIt
        '
        Me.pcmtcMapIt.BeginGroup = True
        Me.pcmtcMapIt.Caption = "Map It!"
        Me.pcmtcMapIt.ControlTag = "f131c0b3-340b-4ce9-a42c-98fd617f2ee6"
        Me.pcmtcMapIt.Image = 0
        Me.pcmtcMapIt.ImageList = Me.commandIcons
        Me.pcmtcMapIt.ImageTransparentColor = System.Drawing.Color.White
        Me.pcmtcMapIt.OlExplorerItemTypes = CType(0, AddinExpress.MSO.ADXOlExplorerItemTypes)
        Me.pcmtcMapIt.OlInspectorItemTypes = CType(0, AddinExpress.MSO.ADXOlInspectorItemTypes)
        Me.pcmtcMapIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.pcmtcMapIt.Temporary = True
        Me.pcmtcMapIt.UpdateCounter = 11
        '
        'pcmtcSearchIt
        '
        Me.pcmtcSearchIt.Caption = "Search It!"
        Me.pcmtcSearchIt.ControlTag = "a4e75579-3a94-4b19-8425-1c33b956f820"
        Me.pcmtcSearchIt.Image = 1
        Me.pcmtcSearchIt.ImageList = Me.commandIcons
        Me.pcmtcSearchIt.ImageTransparentColor = System.Drawing.Color.White
        Me.pcmtcSearchIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.pcmtcSearchIt.Temporary = True
        Me.pcmtcSearchIt.UpdateCounter = 9
        '
        'psyContextMenu
        '
        Me.psyContextMenu.CommandBarName = "System"
        Me.psyContextMenu.CommandBarTag = "a4f585fb-a256-4589-b695-d0d6a3af8638"
        Me.psyContextMenu.Controls.Add(Me.pcmsyMapIt)
        Me.psyContextMenu.Controls.Add(Me.pcmsySearchIt)
        Me.psyContextMenu.SupportedApp = AddinExpress.MSO.ADXOfficeHostApp.ohaPowerPoint
        Me.psyContextMenu.SupportedApps = AddinExpress.MSO.ADXOfficeHostApp.ohaPowerPoint
        Me.psyContextMenu.Temporary = True
        Me.psyContextMenu.UpdateCounter = 24
        Me.psyContextMenu.UseForRibbon = True
        '
        'pcmsyMapIt
        '
        Me.pcmsyMapIt.BeginGroup = True
        Me.pcmsyMapIt.Caption = "Map It!"
        Me.pcmsyMapIt.ControlTag = "838c6372-8efc-4001-9e34-a58684f952d3"
        Me.pcmsyMapIt.Image = 0
        Me.pcmsyMapIt.ImageList = Me.commandIcons
        Me.pcmsyMapIt.ImageTransparentColor = System.Drawing.Color.White
        Me.pcmsyMapIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.pcmsyMapIt.Temporary = True
        Me.pcmsyMapIt.UpdateCounter = 9
        '
        'pcmsySearchIt
        '
        Me.pcmsySearchIt.Caption = "Search It!"
        Me.pcmsySearchIt.ControlTag = "c36a89f9-2454-4b67-abc2-c8d4bb8f3621"
        Me.pcmsySearchIt.Image = 1
        Me.pcmsySearchIt.ImageList = Me.commandIcons
        Me.pcmsySearchIt.ImageTransparentColor = System.Drawing.Color.White
        Me.pcmsySearchIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.pcmsySearchIt.Temporary = True
        Me.pcmsySearchIt.UpdateCounter = 8
        '
        'potContextMenu
        '
        Me.potContextMenu.CommandBarName = "OrgChart Text Edit PopUp"
        Me.potContextMenu.CommandBarTag = "1ce04ee5-eed8-4454-bbd2-3fec2b40c367"
        Me.potContextMenu.Controls.Add(Me.pcmotMapIt)
        Me.potContextMenu.Controls.Add(Me.pcmotSearchIt)
        Me.potContextMenu.SupportedApp = AddinExpress.MSO.ADXOfficeHostApp.ohaPowerPoint
        Me.potContextMenu.SupportedApps = AddinExpress.MSO.ADXOfficeHostApp.ohaPowerPoint
        Me.potContextMenu.Temporary = True
        Me.potContextMenu.UpdateCounter = 18
        Me.potContextMenu.UseForRibbon = True
        '
        'pcmotMapIt
        '
        Me.pcmotMapIt.BeginGroup = True
        Me.pcmotMapIt.Caption = "Map It!"
        Me.pcmotMapIt.ControlTag = "4863c307-8a4b-45ca-99c6-66b62a23b61e"
        Me.pcmotMapIt.Image = 0
        Me.pcmotMapIt.ImageList = Me.commandIcons
        Me.pcmotMapIt.ImageTransparentColor = System.Drawing.Color.White
        Me.pcmotMapIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.pcmotMapIt.Temporary = True
        Me.pcmotMapIt.UpdateCounter = 9
        '
        'pcmotSearchIt
        '
        Me.pcmotSearchIt.Caption = "Search It!"
        Me.pcmotSearchIt.ControlTag = "53ae277a-e9d2-4c73-9664-b656e7de87ef"
        Me.pcmotSearchIt.Image = 1
        Me.pcmotSearchIt.ImageList = Me.commandIcons
        Me.pcmotSearchIt.ImageTransparentColor = System.Drawing.Color.White
        Me.pcmotSearchIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.pcmotSearchIt.Temporary = True
        Me.pcmotSearchIt.UpdateCounter = 13
        '
        'olMainMenu
        '
        Me.olMainMenu.CommandBarName = "Menu Bar"
        Me.olMainMenu.CommandBarTag = "875fe6da-8917-4de5-aa67-395ddf397ab2"
        Me.olMainMenu.Controls.Add(Me.IxneMex)
        Me.olMainMenu.Temporary = True
        Me.olMainMenu.UpdateCounter = 17
        Me.olMainMenu.UseForRibbon = True
        '
        'IxneMex
        '
        Me.IxneMex.Caption = "IxneMex"
        Me.IxneMex.Controls.Add(Me.olmmMapIt)
        Me.IxneMex.Controls.Add(Me.olmmSearchIt)
        Me.IxneMex.Controls.Add(Me.olmmOptions)
        Me.IxneMex.Controls.Add(Me.olmmAbout)
        Me.IxneMex.ControlTag = "9283c3ea-0b4c-44fa-bd15-b9ddd9292ae9"
        Me.IxneMex.OlExplorerItemTypes = CType(255, AddinExpress.MSO.ADXOlExplorerItemTypes)
        Me.IxneMex.OlInspectorItemTypes = CType(262143L, AddinExpress.MSO.ADXOlInspectorItemTypes)
        Me.IxneMex.Temporary = True
        Me.IxneMex.UpdateCounter = 4
        '
        'olmmMapIt
        '
        Me.olmmMapIt.Caption = "Map It!"
        Me.olmmMapIt.ControlTag = "f6beabc9-eb67-4097-bfd3-f953d3928a67"
        Me.olmmMapIt.DescriptionText = "Select It! and Map It!"
        Me.olmmMapIt.Image = 0
        Me.olmmMapIt.ImageList = Me.commandIcons
        Me.olmmMapIt.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.olmmMapIt.OlExplorerItemTypes = CType(4, AddinExpress.MSO.ADXOlExplorerItemTypes)
        Me.olmmMapIt.OlInspectorItemTypes = CType(128L, AddinExpress.MSO.ADXOlInspectorItemTypes)
        Me.olmmMapIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.olmmMapIt.Temporary = True
        Me.olmmMapIt.UpdateCounter = 22
        '
        'olmmSearchIt
        '
        Me.olmmSearchIt.Caption = "Search It!"
        Me.olmmSearchIt.ControlTag = "869f3a3a-7c69-497c-b45c-2ef97f53045e"
        Me.olmmSearchIt.DescriptionText = "Select It! and Search It!"
        Me.olmmSearchIt.Image = 1
        Me.olmmSearchIt.ImageList = Me.commandIcons
        Me.olmmSearchIt.ImageTransparentColor = System.Drawing.Color.White
        Me.olmmSearchIt.OlExplorerItemTypes = CType(4, AddinExpress.MSO.ADXOlExplorerItemTypes)
        Me.olmmSearchIt.OlInspectorItemTypes = CType(128L, AddinExpress.MSO.ADXOlInspectorItemTypes)
        Me.olmmSearchIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.olmmSearchIt.Temporary = True
        Me.olmmSearchIt.UpdateCounter = 29
        '
        'olmmOptions
        '
        Me.olmmOptions.Caption = "Options..."
        Me.olmmOptions.ControlTag = "cb0fcf0f-ade6-44d6-ae04-c7293b6fc8b8"
        Me.olmmOptions.Image = 3
        Me.olmmOptions.ImageList = Me.commandIcons
        Me.olmmOptions.ImageTransparentColor = System.Drawing.Color.White
        Me.olmmOptions.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.olmmOptions.Temporary = True
        Me.olmmOptions.UpdateCounter = 6
        '
        'olmmAbout
        '
        Me.olmmAbout.Caption = "Info..."
        Me.olmmAbout.ControlTag = "1d1f160c-f5f6-414a-9c07-3ee6268261a5"
        Me.olmmAbout.DescriptionText = "About ClickSOLVE "
        Me.olmmAbout.Image = 2
        Me.olmmAbout.ImageList = Me.commandIcons
        Me.olmmAbout.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.olmmAbout.OlExplorerItemTypes = CType(127, AddinExpress.MSO.ADXOlExplorerItemTypes)
        Me.olmmAbout.OlInspectorItemTypes = CType(135042L, AddinExpress.MSO.ADXOlInspectorItemTypes)
        Me.olmmAbout.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.olmmAbout.Tag = "About ClickSOLVE for Outlook"
        Me.olmmAbout.Temporary = True
        Me.olmmAbout.UpdateCounter = 25
        '
        'wgrContextMenu
        '
        Me.wgrContextMenu.CommandBarName = "Grammar"
        Me.wgrContextMenu.CommandBarTag = "df989f95-6f9d-4e11-83c4-f9bca587c0f3"
        Me.wgrContextMenu.Controls.Add(Me.wgrMapIt)
        Me.wgrContextMenu.Controls.Add(Me.wgrSearchIt)
        Me.wgrContextMenu.Controls.Add(Me.wgrAbout)
        Me.wgrContextMenu.SupportedApp = AddinExpress.MSO.ADXOfficeHostApp.ohaWord
        Me.wgrContextMenu.SupportedApps = AddinExpress.MSO.ADXOfficeHostApp.ohaWord
        Me.wgrContextMenu.Temporary = True
        Me.wgrContextMenu.UpdateCounter = 13
        Me.wgrContextMenu.UseForRibbon = True
        '
        'wgrMapIt
        '
        Me.wgrMapIt.Caption = "Map It!"
        Me.wgrMapIt.ControlTag = "fb27d50f-80a7-428f-804a-9f3701c16e3c"
        Me.wgrMapIt.DescriptionText = "Select It and Map It!"
        Me.wgrMapIt.Image = 0
        Me.wgrMapIt.ImageList = Me.commandIcons
        Me.wgrMapIt.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.wgrMapIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.wgrMapIt.Temporary = True
        Me.wgrMapIt.UpdateCounter = 9
        '
        'wgrSearchIt
        '
        Me.wgrSearchIt.Caption = "Search It!"
        Me.wgrSearchIt.ControlTag = "acaf9a2d-ca90-48a5-bcd8-61cce601bd79"
        Me.wgrSearchIt.DescriptionText = "Select It and Search It!"
        Me.wgrSearchIt.FaceID = 790
        Me.wgrSearchIt.Image = 1
        Me.wgrSearchIt.ImageList = Me.commandIcons
        Me.wgrSearchIt.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.wgrSearchIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.wgrSearchIt.Temporary = True
        Me.wgrSearchIt.UpdateCounter = 7
        '
        'wgrAbout
        '
        Me.wgrAbout.Caption = "About..."
        Me.wgrAbout.ControlTag = "b0bbebfb-b1c9-4e93-8aca-47ec90d46311"
        Me.wgrAbout.DescriptionText = "About ClickSOLVE for Word"
        Me.wgrAbout.Image = 2
        Me.wgrAbout.ImageList = Me.commandIcons
        Me.wgrAbout.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.wgrAbout.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.wgrAbout.Temporary = True
        Me.wgrAbout.UpdateCounter = 6
        '
        'wgr2ContextMenu
        '
        Me.wgr2ContextMenu.CommandBarName = "Grammar (2)"
        Me.wgr2ContextMenu.CommandBarTag = "b08e2e02-194d-4945-b599-62bfde7b7e38"
        Me.wgr2ContextMenu.Controls.Add(Me.wgr2MapIt)
        Me.wgr2ContextMenu.Controls.Add(Me.wgr2SearchIt)
        Me.wgr2ContextMenu.SupportedApp = AddinExpress.MSO.ADXOfficeHostApp.ohaWord
        Me.wgr2ContextMenu.SupportedApps = AddinExpress.MSO.ADXOfficeHostApp.ohaWord
        Me.wgr2ContextMenu.Temporary = True
        Me.wgr2ContextMenu.UpdateCounter = 15
        Me.wgr2ContextMenu.UseForRibbon = True
        '
        'wgr2MapIt
        '
        Me.wgr2MapIt.Caption = "Map It!"
        Me.wgr2MapIt.ControlTag = "47183f35-aa14-4563-81db-50e7ca550fd0"
        Me.wgr2MapIt.DescriptionText = "Select It and Map It!"
        Me.wgr2MapIt.FaceID = 610
        Me.wgr2MapIt.Image = 0
        Me.wgr2MapIt.ImageList = Me.commandIcons
        Me.wgr2MapIt.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.wgr2MapIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.wgr2MapIt.Temporary = True
        Me.wgr2MapIt.UpdateCounter = 7
        '
        'wgr2SearchIt
        '
        Me.wgr2SearchIt.Caption = "Search It!"
        Me.wgr2SearchIt.ControlTag = "0814a9a2-4374-470d-b0c7-c866ef4c7fef"
        Me.wgr2SearchIt.DescriptionText = "Select It and Search It!"
        Me.wgr2SearchIt.Image = 1
        Me.wgr2SearchIt.ImageList = Me.commandIcons
        Me.wgr2SearchIt.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.wgr2SearchIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.wgr2SearchIt.Temporary = True
        Me.wgr2SearchIt.UpdateCounter = 6
        '
        'outLookRibbon
        '
        Me.outLookRibbon.Caption = "IxneMex"
        Me.outLookRibbon.Controls.Add(Me.ClicSolveGrp)
        Me.outLookRibbon.Id = "adxRibbonTab_47c348bb1d734b67b5cfba6598758d70"
        Me.outLookRibbon.Ribbons = CType(524287L, AddinExpress.MSO.ADXRibbons)
        '
        'ClicSolveGrp
        '
        Me.ClicSolveGrp.Caption = "ClickSOLVE"
        Me.ClicSolveGrp.Controls.Add(Me.orMapIt)
        Me.ClicSolveGrp.Controls.Add(Me.orSearchIt)
        Me.ClicSolveGrp.Controls.Add(Me.oOptionsBut)
        Me.ClicSolveGrp.Controls.Add(Me.orAbout)
        Me.ClicSolveGrp.Id = "adxRibbonGroup_8b1133374ee048c9974c00b8550f3439"
        Me.ClicSolveGrp.Ribbons = CType(524287L, AddinExpress.MSO.ADXRibbons)
        '
        'orMapIt
        '
        Me.orMapIt.Caption = "Map It!"
        Me.orMapIt.Description = "Select It and Map It!"
        Me.orMapIt.Id = "adxRibbonButton_88168ad21f7a4e9c8004e2f932b62569"
        Me.orMapIt.Image = 6
        Me.orMapIt.ImageList = Me.ribbonIcons
        Me.orMapIt.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.orMapIt.Ribbons = CType(524287L, AddinExpress.MSO.ADXRibbons)
        Me.orMapIt.Size = AddinExpress.MSO.ADXRibbonXControlSize.Large
        '
        'orSearchIt
        '
        Me.orSearchIt.Caption = "Search It!"
        Me.orSearchIt.Description = "Select It and Search It!"
        Me.orSearchIt.Id = "adxRibbonButton_07cdad81a6474886a4f51f3abf342941"
        Me.orSearchIt.Image = 4
        Me.orSearchIt.ImageList = Me.ribbonIcons
        Me.orSearchIt.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.orSearchIt.Ribbons = CType(524287L, AddinExpress.MSO.ADXRibbons)
        Me.orSearchIt.Size = AddinExpress.MSO.ADXRibbonXControlSize.Large
        '
        'oOptionsBut
        '
        Me.oOptionsBut.Caption = "Options..."
        Me.oOptionsBut.Id = "adxRibbonButton_374b27f5a3364f74aa38934f85cb6988"
        Me.oOptionsBut.Image = 9
        Me.oOptionsBut.ImageList = Me.ribbonIcons
        Me.oOptionsBut.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.oOptionsBut.Ribbons = CType(524287L, AddinExpress.MSO.ADXRibbons)
        Me.oOptionsBut.Size = AddinExpress.MSO.ADXRibbonXControlSize.Large
        '
        'orAbout
        '
        Me.orAbout.Caption = "Info..."
        Me.orAbout.Description = "About ClickSOLVE for Outlook"
        Me.orAbout.Id = "adxRibbonButton_f13204083fce4bcebdeb5f8e17081099"
        Me.orAbout.Image = 7
        Me.orAbout.ImageList = Me.ribbonIcons
        Me.orAbout.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.orAbout.Ribbons = CType(524287L, AddinExpress.MSO.ADXRibbons)
        Me.orAbout.Size = AddinExpress.MSO.ADXRibbonXControlSize.Large
        '
        'waddContextMenu
        '
        Me.waddContextMenu.CommandBarName = "Address Block Popup"
        Me.waddContextMenu.CommandBarTag = "b42e567b-4ddd-4103-a25b-bdbdf0d5d2f5"
        Me.waddContextMenu.Controls.Add(Me.wcmaddMapIt)
        Me.waddContextMenu.Controls.Add(Me.wcmaddSearchIt)
        Me.waddContextMenu.SupportedApp = AddinExpress.MSO.ADXOfficeHostApp.ohaWord
        Me.waddContextMenu.SupportedApps = AddinExpress.MSO.ADXOfficeHostApp.ohaWord
        Me.waddContextMenu.Temporary = True
        Me.waddContextMenu.UpdateCounter = 11
        Me.waddContextMenu.UseForRibbon = True
        '
        'wcmaddMapIt
        '
        Me.wcmaddMapIt.BeginGroup = True
        Me.wcmaddMapIt.Caption = "Map It!"
        Me.wcmaddMapIt.ControlTag = "98778e2d-e0c1-4452-b732-d64992777d49"
        Me.wcmaddMapIt.Image = 0
        Me.wcmaddMapIt.ImageList = Me.commandIcons
        Me.wcmaddMapIt.ImageTransparentColor = System.Drawing.Color.White
        Me.wcmaddMapIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.wcmaddMapIt.Temporary = True
        Me.wcmaddMapIt.UpdateCounter = 7
        '
        'wcmaddSearchIt
        '
        Me.wcmaddSearchIt.Caption = "Search It!"
        Me.wcmaddSearchIt.ControlTag = "36f2bb0f-f772-4236-beb1-08d71988cc5c"
        Me.wcmaddSearchIt.Image = 1
        Me.wcmaddSearchIt.ImageList = Me.commandIcons
        Me.wcmaddSearchIt.ImageTransparentColor = System.Drawing.Color.White
        Me.wcmaddSearchIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.wcmaddSearchIt.Temporary = True
        Me.wcmaddSearchIt.UpdateCounter = 6
        '
        'wcmlkContextMenu
        '
        Me.wcmlkContextMenu.CommandBarName = "Linked Text"
        Me.wcmlkContextMenu.CommandBarTag = "91bc6761-28d2-4a8d-bc03-96a3bcb02d07"
        Me.wcmlkContextMenu.Controls.Add(Me.wcmlkMapIt)
        Me.wcmlkContextMenu.Controls.Add(Me.wcmlkSearchIt)
        Me.wcmlkContextMenu.SupportedApp = AddinExpress.MSO.ADXOfficeHostApp.ohaWord
        Me.wcmlkContextMenu.SupportedApps = AddinExpress.MSO.ADXOfficeHostApp.ohaWord
        Me.wcmlkContextMenu.Temporary = True
        Me.wcmlkContextMenu.UpdateCounter = 9
        Me.wcmlkContextMenu.UseForRibbon = True
        '
        'wcmlkMapIt
        '
        Me.wcmlkMapIt.Caption = "Map It!"
        Me.wcmlkMapIt.ControlTag = "b2ddf708-a0b3-48a0-8601-1788f91f4d31"
        Me.wcmlkMapIt.Image = 0
        Me.wcmlkMapIt.ImageList = Me.commandIcons
        Me.wcmlkMapIt.ImageTransparentColor = System.Drawing.Color.White
        Me.wcmlkMapIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.wcmlkMapIt.Temporary = True
        Me.wcmlkMapIt.UpdateCounter = 6
        '
        'wcmlkSearchIt
        '
        Me.wcmlkSearchIt.Caption = "Search It!"
        Me.wcmlkSearchIt.ControlTag = "ed85e417-3fe5-41b8-9479-e62c0ea7a123"
        Me.wcmlkSearchIt.Image = 1
        Me.wcmlkSearchIt.ImageList = Me.commandIcons
        Me.wcmlkSearchIt.ImageTransparentColor = System.Drawing.Color.White
        Me.wcmlkSearchIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.wcmlkSearchIt.Temporary = True
        Me.wcmlkSearchIt.UpdateCounter = 6
        '
        'wcmfaContextMenu
        '
        Me.wcmfaContextMenu.CommandBarName = "Field AutoText"
        Me.wcmfaContextMenu.CommandBarTag = "7266cdb1-ec31-40e9-bc1b-5fe259827a67"
        Me.wcmfaContextMenu.Controls.Add(Me.wcmfaMapIt)
        Me.wcmfaContextMenu.Controls.Add(Me.wcmfaSearchIt)
        Me.wcmfaContextMenu.SupportedApp = AddinExpress.MSO.ADXOfficeHostApp.ohaWord
        Me.wcmfaContextMenu.SupportedApps = AddinExpress.MSO.ADXOfficeHostApp.ohaWord
        Me.wcmfaContextMenu.Temporary = True
        Me.wcmfaContextMenu.UpdateCounter = 9
        Me.wcmfaContextMenu.UseForRibbon = True
        '
        'wcmfaMapIt
        '
        Me.wcmfaMapIt.BeginGroup = True
        Me.wcmfaMapIt.Caption = "Map It!"
        Me.wcmfaMapIt.ControlTag = "53602eff-5715-4614-8609-9f0d334dbb41"
        Me.wcmfaMapIt.Image = 0
        Me.wcmfaMapIt.ImageList = Me.commandIcons
        Me.wcmfaMapIt.ImageTransparentColor = System.Drawing.Color.White
        Me.wcmfaMapIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.wcmfaMapIt.Temporary = True
        Me.wcmfaMapIt.UpdateCounter = 7
        '
        'wcmfaSearchIt
        '
        Me.wcmfaSearchIt.Caption = "Search It!"
        Me.wcmfaSearchIt.ControlTag = "f4e15555-9423-4fe7-a859-fbfbc86acda5"
        Me.wcmfaSearchIt.Image = 1
        Me.wcmfaSearchIt.ImageList = Me.commandIcons
        Me.wcmfaSearchIt.ImageTransparentColor = System.Drawing.Color.White
        Me.wcmfaSearchIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.wcmfaSearchIt.Temporary = True
        Me.wcmfaSearchIt.UpdateCounter = 6
        '
        'oContextMenu
        '
        Me.oContextMenu.CommandBarName = "Context Menu"
        Me.oContextMenu.CommandBarTag = "02c6075c-0f23-444c-b732-044b175fd0a2"
        Me.oContextMenu.Controls.Add(Me.ocmMapIt)
        Me.oContextMenu.Controls.Add(Me.ocmSearchIt)
        Me.oContextMenu.SupportedApp = AddinExpress.MSO.ADXOfficeHostApp.ohaOutlook
        Me.oContextMenu.SupportedApps = AddinExpress.MSO.ADXOfficeHostApp.ohaOutlook
        Me.oContextMenu.Temporary = True
        Me.oContextMenu.UpdateCounter = 10
        Me.oContextMenu.UseForRibbon = True
        '
        'ocmMapIt
        '
        Me.ocmMapIt.BeginGroup = True
        Me.ocmMapIt.Caption = "Map It!"
        Me.ocmMapIt.ControlTag = "ab7d09d9-de37-42e4-9b20-97111ae89d83"
        Me.ocmMapIt.Image = 0
        Me.ocmMapIt.ImageList = Me.commandIcons
        Me.ocmMapIt.ImageTransparentColor = System.Drawing.Color.White
        Me.ocmMapIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.ocmMapIt.Temporary = True
        Me.ocmMapIt.UpdateCounter = 9
        '
        'ocmSearchIt
        '
        Me.ocmSearchIt.Caption = "Search It!"
        Me.ocmSearchIt.ControlTag = "b8510982-ea01-4f0c-9df5-9d39fe2ea43b"
        Me.ocmSearchIt.Image = 1
        Me.ocmSearchIt.ImageList = Me.commandIcons
        Me.ocmSearchIt.ImageTransparentColor = System.Drawing.Color.White
        Me.ocmSearchIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.ocmSearchIt.Temporary = True
        Me.ocmSearchIt.UpdateCounter = 6
        '
        'exMainMenu
        '
        Me.exMainMenu.CommandBarName = "Worksheet Menu Bar"
        Me.exMainMenu.CommandBarTag = "a069649d-1419-4c67-8a08-3d43acd37fb0"
        Me.exMainMenu.Controls.Add(Me.exMenuBarPopup)
        Me.exMainMenu.SupportedApp = AddinExpress.MSO.ADXOfficeHostApp.ohaExcel
        Me.exMainMenu.SupportedApps = AddinExpress.MSO.ADXOfficeHostApp.ohaExcel
        Me.exMainMenu.UpdateCounter = 9
        '
        'exMenuBarPopup
        '
        Me.exMenuBarPopup.Caption = "IxneMex"
        Me.exMenuBarPopup.Controls.Add(Me.exmmMapIt)
        Me.exMenuBarPopup.Controls.Add(Me.exmmSearchIt)
        Me.exMenuBarPopup.Controls.Add(Me.exmmOptions)
        Me.exMenuBarPopup.Controls.Add(Me.exmmAbout)
        Me.exMenuBarPopup.ControlTag = "94a07ae9-b15c-4ff3-ad26-3cf99ebb9e37"
        Me.exMenuBarPopup.OlExplorerItemTypes = CType(0, AddinExpress.MSO.ADXOlExplorerItemTypes)
        Me.exMenuBarPopup.OlInspectorItemTypes = CType(0, AddinExpress.MSO.ADXOlInspectorItemTypes)
        Me.exMenuBarPopup.UpdateCounter = 4
        '
        'exmmMapIt
        '
        Me.exmmMapIt.BeginGroup = True
        Me.exmmMapIt.Caption = "Map It!"
        Me.exmmMapIt.ControlTag = "a2e8c29c-8fdb-456d-863f-a27bb1e8316c"
        Me.exmmMapIt.Image = 0
        Me.exmmMapIt.ImageList = Me.commandIcons
        Me.exmmMapIt.ImageTransparentColor = System.Drawing.Color.White
        Me.exmmMapIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.exmmMapIt.UpdateCounter = 7
        '
        'exmmSearchIt
        '
        Me.exmmSearchIt.Caption = "Search It!"
        Me.exmmSearchIt.ControlTag = "b21c92fe-2229-4188-bae9-abd3ed064e86"
        Me.exmmSearchIt.Image = 1
        Me.exmmSearchIt.ImageList = Me.commandIcons
        Me.exmmSearchIt.ImageTransparentColor = System.Drawing.Color.White
        Me.exmmSearchIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.exmmSearchIt.UpdateCounter = 7
        '
        'exmmOptions
        '
        Me.exmmOptions.Caption = "Options..."
        Me.exmmOptions.ControlTag = "0941a275-5328-486d-9606-c0aecae774f1"
        Me.exmmOptions.Image = 3
        Me.exmmOptions.ImageList = Me.commandIcons
        Me.exmmOptions.ImageTransparentColor = System.Drawing.Color.White
        Me.exmmOptions.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.exmmOptions.UpdateCounter = 6
        '
        'exmmAbout
        '
        Me.exmmAbout.Caption = "Info..."
        Me.exmmAbout.ControlTag = "5b6d5163-fd38-47aa-8bf5-f1ee5aa56b85"
        Me.exmmAbout.Image = 2
        Me.exmmAbout.ImageList = Me.commandIcons
        Me.exmmAbout.ImageTransparentColor = System.Drawing.Color.White
        Me.exmmAbout.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.exmmAbout.UpdateCounter = 6
        '
        'pptwaContextMenu
        '
        Me.pptwaContextMenu.CommandBarName = "WordArt Context Menu"
        Me.pptwaContextMenu.CommandBarTag = "922d2647-e76f-413e-a8a5-05575df0e009"
        Me.pptwaContextMenu.Controls.Add(Me.pptcmwaMapIt)
        Me.pptwaContextMenu.Controls.Add(Me.pptcmwaSearchIt)
        Me.pptwaContextMenu.Controls.Add(Me.pptcmwaAbout)
        Me.pptwaContextMenu.SupportedApp = AddinExpress.MSO.ADXOfficeHostApp.ohaPowerPoint
        Me.pptwaContextMenu.SupportedApps = AddinExpress.MSO.ADXOfficeHostApp.ohaPowerPoint
        Me.pptwaContextMenu.Temporary = True
        Me.pptwaContextMenu.UpdateCounter = 12
        Me.pptwaContextMenu.UseForRibbon = True
        '
        'pptcmwaMapIt
        '
        Me.pptcmwaMapIt.BeginGroup = True
        Me.pptcmwaMapIt.Caption = "Map It!"
        Me.pptcmwaMapIt.ControlTag = "5949b4f8-7e59-4278-93f3-54df4e797849"
        Me.pptcmwaMapIt.Image = 0
        Me.pptcmwaMapIt.ImageList = Me.commandIcons
        Me.pptcmwaMapIt.ImageTransparentColor = System.Drawing.Color.White
        Me.pptcmwaMapIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.pptcmwaMapIt.Temporary = True
        Me.pptcmwaMapIt.UpdateCounter = 9
        '
        'pptcmwaSearchIt
        '
        Me.pptcmwaSearchIt.Caption = "Search It!"
        Me.pptcmwaSearchIt.ControlTag = "8f0142be-4733-4461-b1f1-b7350bf8d52b"
        Me.pptcmwaSearchIt.Image = 1
        Me.pptcmwaSearchIt.ImageList = Me.commandIcons
        Me.pptcmwaSearchIt.ImageTransparentColor = System.Drawing.Color.White
        Me.pptcmwaSearchIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.pptcmwaSearchIt.Temporary = True
        Me.pptcmwaSearchIt.UpdateCounter = 7
        '
        'pptcmwaAbout
        '
        Me.pptcmwaAbout.Caption = "Info"
        Me.pptcmwaAbout.ControlTag = "3eb6f30b-9998-41bf-9daa-3a82750b8c51"
        Me.pptcmwaAbout.Image = 2
        Me.pptcmwaAbout.ImageList = Me.commandIcons
        Me.pptcmwaAbout.ImageTransparentColor = System.Drawing.Color.White
        Me.pptcmwaAbout.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.pptcmwaAbout.Temporary = True
        Me.pptcmwaAbout.UpdateCounter = 7
        '
        'wMainMenu
        '
        Me.wMainMenu.CommandBarName = "Menu Bar"
        Me.wMainMenu.CommandBarTag = "14ed9cc0-5207-40ec-986a-0f5acfec739a"
        Me.wMainMenu.Controls.Add(Me.wpMainMenu)
        Me.wMainMenu.SupportedApp = AddinExpress.MSO.ADXOfficeHostApp.ohaWord
        Me.wMainMenu.SupportedApps = AddinExpress.MSO.ADXOfficeHostApp.ohaWord
        Me.wMainMenu.UpdateCounter = 7
        '
        'wpMainMenu
        '
        Me.wpMainMenu.Caption = "IxneMex"
        Me.wpMainMenu.Controls.Add(Me.wmmMapIt)
        Me.wpMainMenu.Controls.Add(Me.wmmSearchIt)
        Me.wpMainMenu.Controls.Add(Me.wmmOptions)
        Me.wpMainMenu.Controls.Add(Me.wmmAbout)
        Me.wpMainMenu.ControlTag = "fdb5f4d2-1f37-4830-a971-f927c8345754"
        Me.wpMainMenu.OlExplorerItemTypes = CType(0, AddinExpress.MSO.ADXOlExplorerItemTypes)
        Me.wpMainMenu.OlInspectorItemTypes = CType(0, AddinExpress.MSO.ADXOlInspectorItemTypes)
        Me.wpMainMenu.UpdateCounter = 11
        '
        'wmmMapIt
        '
        Me.wmmMapIt.Caption = "Map It!"
        Me.wmmMapIt.ControlTag = "9e8fde01-677e-4a99-93b1-843f6158173f"
        Me.wmmMapIt.Image = 0
        Me.wmmMapIt.ImageList = Me.commandIcons
        Me.wmmMapIt.ImageTransparentColor = System.Drawing.Color.White
        Me.wmmMapIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.wmmMapIt.UpdateCounter = 6
        '
        'wmmSearchIt
        '
        Me.wmmSearchIt.Caption = "Search It!"
        Me.wmmSearchIt.ControlTag = "cf256f5c-ad6c-43b9-8dee-545fa039074b"
        Me.wmmSearchIt.Image = 1
        Me.wmmSearchIt.ImageList = Me.commandIcons
        Me.wmmSearchIt.ImageTransparentColor = System.Drawing.Color.White
        Me.wmmSearchIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.wmmSearchIt.UpdateCounter = 6
        '
        'wmmOptions
        '
        Me.wmmOptions.Caption = "Options..."
        Me.wmmOptions.ControlTag = "86494f59-fa00-4569-9f6b-db72e450f336"
        Me.wmmOptions.Image = 3
        Me.wmmOptions.ImageList = Me.commandIcons
        Me.wmmOptions.ImageTransparentColor = System.Drawing.Color.White
        Me.wmmOptions.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.wmmOptions.UpdateCounter = 6
        '
        'wmmAbout
        '
        Me.wmmAbout.Caption = "Info..."
        Me.wmmAbout.ControlTag = "dd51deb8-3fba-4e05-acd9-cc6f6f2cba44"
        Me.wmmAbout.Image = 2
        Me.wmmAbout.ImageList = Me.commandIcons
        Me.wmmAbout.ImageTransparentColor = System.Drawing.Color.White
        Me.wmmAbout.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.wmmAbout.UpdateCounter = 6
        '
        'pptcvContextMenu
        '
        Me.pptcvContextMenu.CommandBarName = "Canvas Popup"
        Me.pptcvContextMenu.CommandBarTag = "acb2a10f-70ee-48c2-98c4-9b9fbdf0cd1e"
        Me.pptcvContextMenu.Controls.Add(Me.pptcvMapIt)
        Me.pptcvContextMenu.Controls.Add(Me.pptcvSearchIt)
        Me.pptcvContextMenu.SupportedApp = AddinExpress.MSO.ADXOfficeHostApp.ohaPowerPoint
        Me.pptcvContextMenu.SupportedApps = AddinExpress.MSO.ADXOfficeHostApp.ohaPowerPoint
        Me.pptcvContextMenu.Temporary = True
        Me.pptcvContextMenu.UpdateCounter = 11
        Me.pptcvContextMenu.UseForRibbon = True
        '
        'pptcvMapIt
        '
        Me.pptcvMapIt.BeginGroup = True
        Me.pptcvMapIt.Caption = "Map It!"
        Me.pptcvMapIt.ControlTag = "5b1e4b41-477c-4c15-ac29-960186683cdc"
        Me.pptcvMapIt.Image = 0
        Me.pptcvMapIt.ImageList = Me.commandIcons
        Me.pptcvMapIt.ImageTransparentColor = System.Drawing.Color.White
        Me.pptcvMapIt.OlExplorerItemTypes = CType(0, AddinExpress.MSO.ADXOlExplorerItemTypes)
        Me.pptcvMapIt.OlInspectorItemTypes = CType(0, AddinExpress.MSO.ADXOlInspectorItemTypes)
        Me.pptcvMapIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.pptcvMapIt.Temporary = True
        Me.pptcvMapIt.UpdateCounter = 9
        '
        'pptcvSearchIt
        '
        Me.pptcvSearchIt.Caption = "Search It!"
        Me.pptcvSearchIt.ControlTag = "ee56463e-1d0f-44d1-a32a-5a5318a48b50"
        Me.pptcvSearchIt.Image = 1
        Me.pptcvSearchIt.ImageList = Me.commandIcons
        Me.pptcvSearchIt.ImageTransparentColor = System.Drawing.Color.White
        Me.pptcvSearchIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.pptcvSearchIt.Temporary = True
        Me.pptcvSearchIt.UpdateCounter = 6
        '
        'pptcpContextMenu
        '
        Me.pptcpContextMenu.CommandBarName = "Shapes"
        Me.pptcpContextMenu.CommandBarTag = "05e18a04-80f5-4ce8-ba9b-ba9f2358006e"
        Me.pptcpContextMenu.Controls.Add(Me.pptcpMapIt)
        Me.pptcpContextMenu.Controls.Add(Me.pptcpSearchIt)
        Me.pptcpContextMenu.SupportedApp = AddinExpress.MSO.ADXOfficeHostApp.ohaPowerPoint
        Me.pptcpContextMenu.SupportedApps = AddinExpress.MSO.ADXOfficeHostApp.ohaPowerPoint
        Me.pptcpContextMenu.Temporary = True
        Me.pptcpContextMenu.UpdateCounter = 9
        Me.pptcpContextMenu.UseForRibbon = True
        '
        'pptcpMapIt
        '
        Me.pptcpMapIt.BeginGroup = True
        Me.pptcpMapIt.Caption = "Map It!"
        Me.pptcpMapIt.ControlTag = "25f70522-e4b8-41f9-bef3-fcef7cabe3b4"
        Me.pptcpMapIt.Image = 0
        Me.pptcpMapIt.ImageList = Me.commandIcons
        Me.pptcpMapIt.ImageTransparentColor = System.Drawing.Color.White
        Me.pptcpMapIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.pptcpMapIt.Temporary = True
        Me.pptcpMapIt.UpdateCounter = 7
        '
        'pptcpSearchIt
        '
        Me.pptcpSearchIt.Caption = "Search It!"
        Me.pptcpSearchIt.ControlTag = "81b4aa28-4140-473c-8d2e-718931ff229b"
        Me.pptcpSearchIt.Image = 1
        Me.pptcpSearchIt.ImageList = Me.commandIcons
        Me.pptcpSearchIt.ImageTransparentColor = System.Drawing.Color.White
        Me.pptcpSearchIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.pptcpSearchIt.Temporary = True
        Me.pptcpSearchIt.UpdateCounter = 6
        '
        'pMainMenu
        '
        Me.pMainMenu.CommandBarName = "Menu Bar"
        Me.pMainMenu.CommandBarTag = "fcab8283-a9d0-4ca3-aeb7-53619d0159e7"
        Me.pMainMenu.Controls.Add(Me.pMenuBarPopup)
        Me.pMainMenu.SupportedApp = AddinExpress.MSO.ADXOfficeHostApp.ohaPowerPoint
        Me.pMainMenu.SupportedApps = AddinExpress.MSO.ADXOfficeHostApp.ohaPowerPoint
        Me.pMainMenu.UpdateCounter = 6
        '
        'pMenuBarPopup
        '
        Me.pMenuBarPopup.Caption = "IxneMex"
        Me.pMenuBarPopup.Controls.Add(Me.pmmMapIt)
        Me.pMenuBarPopup.Controls.Add(Me.pmmSearchIt)
        Me.pMenuBarPopup.Controls.Add(Me.pmmOptions)
        Me.pMenuBarPopup.Controls.Add(Me.pmmAbout)
        Me.pMenuBarPopup.ControlTag = "d7d4b4f7-9a4a-47ea-ae2e-9f02022b0080"
        Me.pMenuBarPopup.OlExplorerItemTypes = CType(0, AddinExpress.MSO.ADXOlExplorerItemTypes)
        Me.pMenuBarPopup.OlInspectorItemTypes = CType(0, AddinExpress.MSO.ADXOlInspectorItemTypes)
        Me.pMenuBarPopup.UpdateCounter = 3
        '
        'pmmMapIt
        '
        Me.pmmMapIt.BeginGroup = True
        Me.pmmMapIt.Caption = "Map It!"
        Me.pmmMapIt.ControlTag = "a1e27ed0-0e2e-4032-ac0d-296c01480d1c"
        Me.pmmMapIt.Image = 0
        Me.pmmMapIt.ImageList = Me.commandIcons
        Me.pmmMapIt.ImageTransparentColor = System.Drawing.Color.White
        Me.pmmMapIt.OlExplorerItemTypes = CType(0, AddinExpress.MSO.ADXOlExplorerItemTypes)
        Me.pmmMapIt.OlInspectorItemTypes = CType(0, AddinExpress.MSO.ADXOlInspectorItemTypes)
        Me.pmmMapIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.pmmMapIt.UpdateCounter = 10
        '
        'pmmSearchIt
        '
        Me.pmmSearchIt.Caption = "Search It!"
        Me.pmmSearchIt.ControlTag = "eb96cbb1-e0f4-44eb-ae65-528bd2986734"
        Me.pmmSearchIt.Image = 1
        Me.pmmSearchIt.ImageList = Me.commandIcons
        Me.pmmSearchIt.ImageTransparentColor = System.Drawing.Color.White
        Me.pmmSearchIt.OlExplorerItemTypes = CType(0, AddinExpress.MSO.ADXOlExplorerItemTypes)
        Me.pmmSearchIt.OlInspectorItemTypes = CType(0, AddinExpress.MSO.ADXOlInspectorItemTypes)
        Me.pmmSearchIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.pmmSearchIt.UpdateCounter = 8
        '
        'pmmOptions
        '
        Me.pmmOptions.Caption = "Options..."
        Me.pmmOptions.ControlTag = "d93cc815-4e30-4f07-a518-55accc2bbc0f"
        Me.pmmOptions.Image = 3
        Me.pmmOptions.ImageList = Me.commandIcons
        Me.pmmOptions.ImageTransparentColor = System.Drawing.Color.White
        Me.pmmOptions.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.pmmOptions.UpdateCounter = 6
        '
        'pmmAbout
        '
        Me.pmmAbout.Caption = "Info..."
        Me.pmmAbout.ControlTag = "23acf339-e431-480b-841d-f3a69406be57"
        Me.pmmAbout.Image = 2
        Me.pmmAbout.ImageList = Me.commandIcons
        Me.pmmAbout.ImageTransparentColor = System.Drawing.Color.White
        Me.pmmAbout.OlExplorerItemTypes = CType(0, AddinExpress.MSO.ADXOlExplorerItemTypes)
        Me.pmmAbout.OlInspectorItemTypes = CType(0, AddinExpress.MSO.ADXOlInspectorItemTypes)
        Me.pmmAbout.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.pmmAbout.UpdateCounter = 8
        '
        'OlIxneMexInspCommandBar
        '
        Me.OlIxneMexInspCommandBar.CommandBarName = "olInspIxneMex"
        Me.OlIxneMexInspCommandBar.CommandBarTag = "d554c394-e1bd-4731-9787-d99da40f0598"
        Me.OlIxneMexInspCommandBar.Controls.Add(Me.olInspcbMapIt)
        Me.OlIxneMexInspCommandBar.Controls.Add(Me.olInspcbSearchIt)
        Me.OlIxneMexInspCommandBar.Controls.Add(Me.olcbOptions)
        Me.OlIxneMexInspCommandBar.Controls.Add(Me.olInspcbInfo)
        Me.OlIxneMexInspCommandBar.ItemTypes = CType(262143L, AddinExpress.MSO.ADXOlInspectorItemTypes)
        Me.OlIxneMexInspCommandBar.Position = AddinExpress.MSO.ADXMsoBarPosition.msoBarTop
        Me.OlIxneMexInspCommandBar.Temporary = True
        Me.OlIxneMexInspCommandBar.UpdateCounter = 12
        '
        'olInspcbMapIt
        '
        Me.olInspcbMapIt.BeginGroup = True
        Me.olInspcbMapIt.Caption = "Map It!"
        Me.olInspcbMapIt.ControlTag = "795d1590-e93e-4cf3-a5d1-db465e036672"
        Me.olInspcbMapIt.Image = 0
        Me.olInspcbMapIt.ImageList = Me.commandIcons
        Me.olInspcbMapIt.ImageTransparentColor = System.Drawing.Color.White
        Me.olInspcbMapIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.olInspcbMapIt.Temporary = True
        Me.olInspcbMapIt.UpdateCounter = 7
        '
        'olInspcbSearchIt
        '
        Me.olInspcbSearchIt.Caption = "Search It!"
        Me.olInspcbSearchIt.ControlTag = "8d570740-fd94-4d2f-bf98-a754243e50ed"
        Me.olInspcbSearchIt.Image = 1
        Me.olInspcbSearchIt.ImageList = Me.commandIcons
        Me.olInspcbSearchIt.ImageTransparentColor = System.Drawing.Color.White
        Me.olInspcbSearchIt.OlExplorerItemTypes = CType(0, AddinExpress.MSO.ADXOlExplorerItemTypes)
        Me.olInspcbSearchIt.OlInspectorItemTypes = CType(262143L, AddinExpress.MSO.ADXOlInspectorItemTypes)
        Me.olInspcbSearchIt.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.olInspcbSearchIt.Temporary = True
        Me.olInspcbSearchIt.UpdateCounter = 8
        '
        'olcbOptions
        '
        Me.olcbOptions.Caption = "Options..."
        Me.olcbOptions.ControlTag = "814c967c-2210-4b30-92b9-7f7613a2b5d6"
        Me.olcbOptions.Image = 3
        Me.olcbOptions.ImageList = Me.commandIcons
        Me.olcbOptions.ImageTransparentColor = System.Drawing.Color.White
        Me.olcbOptions.OlExplorerItemTypes = CType(255, AddinExpress.MSO.ADXOlExplorerItemTypes)
        Me.olcbOptions.OlInspectorItemTypes = CType(262143L, AddinExpress.MSO.ADXOlInspectorItemTypes)
        Me.olcbOptions.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.olcbOptions.Temporary = True
        Me.olcbOptions.UpdateCounter = 8
        '
        'olInspcbInfo
        '
        Me.olInspcbInfo.Caption = "Info..."
        Me.olInspcbInfo.ControlTag = "e2fe675a-86bd-415e-bea9-5e366cbefdc9"
        Me.olInspcbInfo.Image = 2
        Me.olInspcbInfo.ImageList = Me.commandIcons
        Me.olInspcbInfo.ImageTransparentColor = System.Drawing.Color.White
        Me.olInspcbInfo.Style = AddinExpress.MSO.ADXMsoButtonStyle.msoButtonIconAndCaption
        Me.olInspcbInfo.Temporary = True
        Me.olInspcbInfo.UpdateCounter = 7
        '
        'AddinModule
        '
        Me.AddinName = "ClickSOLVE"
        Me.SupportedApps = AddinExpress.MSO.ADXOfficeHostApp.ohaExcel Or AddinExpress.MSO.ADXOfficeHostApp.ohaWord Or AddinExpress.MSO.ADXOfficeHostApp.ohaOutlook Or AddinExpress.MSO.ADXOfficeHostApp.ohaPowerPoint

    End Sub

#End Region

End Class
