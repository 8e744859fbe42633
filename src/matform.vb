' Declares fields for a Windows Forms form: a designer component container, a tooltip, a shared
' default instance with its initialising flag, and numeric working values.
Option Strict Off
Option Explicit On

Partial Friend Class matform
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
#End Region
	''' <summary>
	''' Shared, so this one instance and the flag below belong to the class and are not per form.
	''' </summary>
	Private Shared m_vb6FormDefInstance As matform
	Private Shared m_InitializingDefInstance As Boolean
	Dim jd, diff, xy, xm, j As Short
	Dim td, scal As Short
	Dim det1, det, det2 As Double

End Class
