Option Strict Off
Option Explicit On
Imports Microsoft.Office.Core
Imports AddinExpress.MSO
Imports System.Windows.Forms
Imports Microsoft.Office.Interop
Imports AddinExpress.OL
Partial Public Class AddinModule
    Inherits AddinExpress.MSO.ADXAddinModule

End Class
