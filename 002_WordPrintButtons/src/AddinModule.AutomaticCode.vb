Imports Microsoft.Office.Core
Imports System.Windows.Forms
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices
Imports Word = Microsoft.Office.Interop.Word
Imports AddinExpress.MSO
Imports System.Management
Imports DalleRa

Imports System.Drawing.Printing
Imports System.IO.Path
Imports System.Threading
Imports System.Data.SQLite

Partial Public Class AddinModule
    Inherits AddinExpress.MSO.ADXAddinModule

#Region " Add-in Express automatic code "


#End Region


End Class
