Option Strict Off
Option Explicit On
''' <summary>
''' Details of the graph point that was double-clicked.
''' </summary>
Public Class frmgraphdisplay
    Inherits System.Windows.Forms.Form
End Class
