#Region "Namespace Imports"

Imports System.Runtime.InteropServices.Marshal
Imports System.Security
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.Media
Imports WMPLib
Imports System.Drawing.Printing
Imports System.Xml.Serialization
Imports Microsoft.Win32
#End Region

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "Eve"
#End Region

End Class
