Partial Class matform
    Inherits System.Windows.Forms.Form

    Public WithEvents Label3 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents Lal5 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents Lal6 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents Lal7 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents Lal8 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents m1 As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
    Public WithEvents mans As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents smat As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents x11 As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
End Class
