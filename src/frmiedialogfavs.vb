Option Strict Off
Option Explicit On
''' <summary>
''' Exports the selected web favourite as Internet shortcut files.
''' </summary>
Public Class frmiedialogfavs
    Inherits System.Windows.Forms.Form
End Class
