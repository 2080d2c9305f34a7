Imports System.Windows.Forms
Imports AddinExpress.MSO

Partial Public Class AddinModule
    Inherits AddinExpress.MSO.ADXAddinModule

    Friend WithEvents olInspcbSearchIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents olInspcbInfo As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents olInspcbMapIt As AddinExpress.MSO.ADXCommandBarButton
    Friend WithEvents olcbOptions As AddinExpress.MSO.ADXCommandBarButton

End Class
