' Stand-in for the add-in framework (AddinExpress.MSO): the module base class, the ribbon and
' command-bar controls with the properties the designer code sets, their click events, and the
' registration Office reads to find add-ins. It draws no ribbon or menu; the host stand-in clicks
' a control by its field name.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports Microsoft.Win32

Namespace AddinExpress.MSO

    <Flags()> Public Enum ADXOfficeHostApp
        ohaExcel = 1
        ohaWord = 2
        ohaOutlook = 4
        ohaPowerPoint = 8
    End Enum

    <Flags()> Public Enum ADXRibbons
        msoRibbonExcelWorkbook = 1
        msoRibbonWordDocument = 2
        msoRibbonPowerPointPresentation = 4
    End Enum

    <Flags()> Public Enum ADXOlExplorerItemTypes
        olUnknownItem = 0
    End Enum

    <Flags()> Public Enum ADXOlInspectorItemTypes
        olUnknownItem = 0
    End Enum

    Public Enum ADXMsoBarPosition
        msoBarTop = 1
    End Enum

    Public Enum ADXMsoButtonStyle
        msoButtonIconAndCaption = 3
    End Enum

    Public Enum ADXRibbonXControlSize
        Regular = 0
        Large = 1
    End Enum

    Public Interface IRibbonControl
        ReadOnly Property Id() As String
    End Interface

    ''' <summary>
    ''' The add-in module: Office creates it by ProgId, hands it the host application and raises
    ''' the start-up events.
    ''' </summary>
    Public Class ADXAddinModule
        Inherits Component

        Public Event AddinInitialize As EventHandler
        Public Event AddinStartupComplete As EventHandler

        Public Property HostApplication As Object
        Public Property AddinName As String
        Public Property SupportedApps As ADXOfficeHostApp

        Public Overridable Function GetContainer() As IContainer
            Return Nothing
        End Function

        Public Overridable Sub UninstallControls()
        End Sub

        ''' <summary>Called by the host when it loads the add-in.</summary>
        Public Sub OnConnection(ByVal hostApp As Object)
            HostApplication = hostApp
            RaiseEvent AddinInitialize(Me, EventArgs.Empty)
            ' Both events fire within this one call, with only pending window messages pumped
            ' between them; in Office, start-up complete comes once the host itself has finished
            ' starting.
            Application.DoEvents()
            RaiseEvent AddinStartupComplete(Me, EventArgs.Empty)
        End Sub

        Public Shared ReadOnly HostNames() As String = {"Excel", "Word", "Outlook", "PowerPoint"}

        Public Shared Function AddinsKey(ByVal hostName As String) As String
            Return "Software\Microsoft\Office\" & hostName & "\Addins"
        End Function

        Public Shared Function ProgIdOf(ByVal t As Type) As String
            Dim attrs = t.GetCustomAttributes(GetType(Runtime.InteropServices.ProgIdAttribute), False)
            If attrs.Length > 0 Then Return CType(attrs(0), Runtime.InteropServices.ProgIdAttribute).Value
            Return t.FullName
        End Function

        Public Shared Sub ADXRegister(ByVal t As Type)
            Dim addin As ADXAddinModule = CType(Activator.CreateInstance(t), ADXAddinModule)
            For i As Integer = 0 To HostNames.Length - 1
                If (addin.SupportedApps And CType(1 << i, ADXOfficeHostApp)) = 0 Then Continue For
                ' Only the per-user Addins key is written, one for each host whose flag is set; no
                ' COM class is registered, which Office needs in order to create a real add-in by
                ' its ProgId.
                Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(AddinsKey(HostNames(i)) & "\" & ProgIdOf(t))
                    key.SetValue("FriendlyName", If(addin.AddinName, ""))
                    key.SetValue("LoadBehavior", 3)
                    key.SetValue("Path", t.Assembly.Location)
                End Using
            Next
            addin.Dispose()
        End Sub

        Public Shared Sub ADXUnregister(ByVal t As Type)
            For Each hostName As String In HostNames
                Registry.CurrentUser.DeleteSubKeyTree(AddinsKey(hostName) & "\" & ProgIdOf(t), False)
            Next
        End Sub
    End Class

    ''' <summary>What every ribbon and command-bar control carries; each adds itself to its container.</summary>
    Public MustInherit Class ADXControlBase
        Inherits Component

        Public Sub New(ByVal container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property Controls As New List(Of Component)
        Public Property BeginGroup As Boolean
        Public Property Caption As String
        Public Property CommandBarName As String
        Public Property CommandBarTag As String
        Public Property ControlTag As String
        Public Property Description As String
        Public Property DescriptionText As String
        Public Property DisableStandardAction As Boolean
        Public Property FaceID As Integer
        Public Property Id As String
        Public Property Image As Integer
        Public Property ImageList As ImageList
        Public Property ImageTransparentColor As Color
        Public Property OlExplorerItemTypes As ADXOlExplorerItemTypes
        Public Property OlInspectorItemTypes As ADXOlInspectorItemTypes
        Public Property Position As ADXMsoBarPosition
        Public Property Ribbons As ADXRibbons
        Public Property ScreenTip As String
        Public Property Size As ADXRibbonXControlSize
        Public Property Style As ADXMsoButtonStyle
        Public Property SuperTip As String
        Public Property SupportedApp As ADXOfficeHostApp
        Public Property SupportedApps As ADXOfficeHostApp
        Public Property Tag As String
        Public Property Temporary As Boolean
        Public Property TooltipText As String
        Public Property UpdateCounter As Integer
        Public Property UseForRibbon As Boolean
        Public Property Visible As Boolean = True
    End Class

    Public Class ADXRibbonTab
        Inherits ADXControlBase
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    Public Class ADXRibbonGroup
        Inherits ADXControlBase
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    Public Class ADXRibbonButton
        Inherits ADXControlBase
        Implements IRibbonControl

        Public Event OnClick(ByVal sender As Object, ByVal control As IRibbonControl, ByVal pressed As Boolean)

        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub

        Private ReadOnly Property RibbonId() As String Implements IRibbonControl.Id
            Get
                Return Id
            End Get
        End Property

        ''' <summary>Office's click on the button.</summary>
        Public Sub PerformClick()
            ' Pressed is always False, and the control handed on is the button itself, where
            ' Office passes its own ribbon control and a toggle button's state.
            RaiseEvent OnClick(Me, Me, False)
        End Sub
    End Class

    Public Class ADXCommandBar
        Inherits ADXControlBase
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    Public Class ADXOlExplorerCommandBar
        Inherits ADXCommandBar
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
        Public Property ItemTypes As ADXOlExplorerItemTypes
    End Class

    Public Class ADXOlInspectorCommandBar
        Inherits ADXCommandBar
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
        Public Property ItemTypes As ADXOlInspectorItemTypes
    End Class

    Public Class ADXContextMenu
        Inherits ADXCommandBar
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    Public Class ADXMainMenu
        Inherits ADXCommandBar
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    Public Class ADXOlExplorerMainMenu
        Inherits ADXMainMenu
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    Public Class ADXCommandBarPopup
        Inherits ADXControlBase
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    Public Class ADXCommandBarButton
        Inherits ADXControlBase

        Public Event Click(ByVal sender As Object)

        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub

        ''' <summary>Office's click on the button or menu item.</summary>
        Public Sub PerformClick()
            RaiseEvent Click(Me)
        End Sub
    End Class

End Namespace
