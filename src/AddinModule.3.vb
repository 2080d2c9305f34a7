Imports System
Imports System.Windows.Forms
Imports AddinExpress.MSO

Partial Public Class AddinModule
    Inherits AddinExpress.MSO.ADXAddinModule

    Friend WithEvents FenmeRaGrp As AddinExpress.MSO.ADXRibbonGroup
End Class
