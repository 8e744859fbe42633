Partial Class MainForm
    Inherits System.Windows.Forms.Form
    Implements WMPLib.IWMPCdrom

    Public WithEvents p As System.Windows.Forms.Label
    Public WithEvents o As System.Windows.Forms.Label
    Public WithEvents n As System.Windows.Forms.Label
    Public WithEvents pb As System.Windows.Forms.Label
    Public WithEvents sn As System.Windows.Forms.Label
    Public WithEvents tI As System.Windows.Forms.Label
    Public WithEvents ge As System.Windows.Forms.Label
    Public WithEvents In_Renamed As System.Windows.Forms.Label
    Public WithEvents ga As System.Windows.Forms.Label
    Public WithEvents c As System.Windows.Forms.Label
    Public WithEvents aI As System.Windows.Forms.Label
    Public WithEvents fr As System.Windows.Forms.Label
    Public WithEvents une As System.Windows.Forms.Label
    Public WithEvents uno As System.Windows.Forms.Label
    Public WithEvents hg As System.Windows.Forms.Label
    Public WithEvents au As System.Windows.Forms.Label
    Public WithEvents cd As System.Windows.Forms.Label
    Public WithEvents ag As System.Windows.Forms.Label
    Public WithEvents zn As System.Windows.Forms.Label
    Public WithEvents cu As System.Windows.Forms.Label
    Public WithEvents uns As System.Windows.Forms.Label
    Public WithEvents unh As System.Windows.Forms.Label
    Public WithEvents pt As System.Windows.Forms.Label
    Public WithEvents ir As System.Windows.Forms.Label
    Public WithEvents pd As System.Windows.Forms.Label
    Public WithEvents rh As System.Windows.Forms.Label
    Public WithEvents ni As System.Windows.Forms.Label
    Public WithEvents co As System.Windows.Forms.Label
    Public WithEvents unp As System.Windows.Forms.Label
    Public WithEvents os As System.Windows.Forms.Label
    Public WithEvents re As System.Windows.Forms.Label
    Public WithEvents ru As System.Windows.Forms.Label
    Public WithEvents tc As System.Windows.Forms.Label
    Public WithEvents fe As System.Windows.Forms.Label
    Public WithEvents mn As System.Windows.Forms.Label
    Public WithEvents ta As System.Windows.Forms.Label
    Public WithEvents mo As System.Windows.Forms.Label
    Public WithEvents nb As System.Windows.Forms.Label
    Public WithEvents cr As System.Windows.Forms.Label
    Public WithEvents v As System.Windows.Forms.Label
    Public WithEvents unq As System.Windows.Forms.Label
    Public WithEvents act As System.Windows.Forms.Label
    Public WithEvents hf As System.Windows.Forms.Label
    Public WithEvents lan As System.Windows.Forms.Label
    Public WithEvents zr As System.Windows.Forms.Label
    Public WithEvents y As System.Windows.Forms.Label
    Public WithEvents ti1 As System.Windows.Forms.Label
    Public WithEvents sc As System.Windows.Forms.Label
    Public WithEvents ra As System.Windows.Forms.Label
End Class
