' Declares the controls of the main form as fields: four indexed chemical inputs (text box, name
' label, button), result labels, a group box, a data-file grid area with a column-count selector,
' and labels for equations. No control is created or laid out here, so each field stays Nothing
' until something assigns it, and touching a member before then throws a NullReferenceException.
Imports System.Math
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing.Drawing2D
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets methods subscribe with Handles clauses; assigning a new control to such a
    ''' field detaches those handlers from the old control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents btn_chem_4 As System.Windows.Forms.Button
    ''' <summary>
    ''' The answer labels declared here are numbered 8 to 11, 14 to 16 and 18 to 20; the gaps mean
    ''' code that builds these names from a counter cannot assume every number exists.
    ''' </summary>
    Friend WithEvents lab_chem_ans_11 As System.Windows.Forms.Label
    Friend WithEvents btn_chem_3 As System.Windows.Forms.Button
    Friend WithEvents btn_chem_2 As System.Windows.Forms.Button
    Friend WithEvents lab_chem_ans_10 As System.Windows.Forms.Label
    Friend WithEvents btn_chem_1 As System.Windows.Forms.Button
    Friend WithEvents lbc3 As System.Windows.Forms.Label
    Friend WithEvents lab_chem_ans_20 As System.Windows.Forms.Label
    Friend WithEvents lab_chem_ans_19 As System.Windows.Forms.Label
    Friend WithEvents lbc2 As System.Windows.Forms.Label
    Friend WithEvents lab_chem_ans_18 As System.Windows.Forms.Label
    Friend WithEvents lab_chem_ans_16 As System.Windows.Forms.Label
    ''' <summary>
    ''' Public members such as this one are visible outside the assembly, while Friend members are
    ''' visible only inside it; the form mixes both.
    ''' </summary>
    Public WithEvents lbc1 As System.Windows.Forms.Label
    Friend WithEvents lab_chem_ans_15 As System.Windows.Forms.Label
    Friend WithEvents lab_chem_ans_14 As System.Windows.Forms.Label
    Friend WithEvents lab_chem_name_4 As System.Windows.Forms.Label
    Friend WithEvents lab_chem_name_3 As System.Windows.Forms.Label
    ''' <summary>
    ''' The chemical text boxes, name labels and buttons each come in exactly four, suffixed 1 to 4.
    ''' Text is a String that is empty when the box is cleared, so numeric use needs a parse that
    ''' copes with blank or invalid input.
    ''' </summary>
    Friend WithEvents txt_chem_1 As System.Windows.Forms.TextBox
    Friend WithEvents lab_chem_ans_9 As System.Windows.Forms.Label
    Friend WithEvents txt_chem_4 As System.Windows.Forms.TextBox
    Friend WithEvents lab_chem_ans_8 As System.Windows.Forms.Label
    Friend WithEvents txt_chem_2 As System.Windows.Forms.TextBox
    Friend WithEvents txt_chem_3 As System.Windows.Forms.TextBox
    Friend WithEvents lab_chem_name_1 As System.Windows.Forms.Label
    Friend WithEvents lab_chem_name_2 As System.Windows.Forms.Label
    Friend WithEvents grpbox_chemical As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btn_apply As System.Windows.Forms.Button
    ''' <summary>
    ''' Both boxes hold plain text; a value read from them is only as valid as the parsing applied
    ''' afterwards.
    ''' </summary>
    Friend WithEvents vptemp As System.Windows.Forms.TextBox
    Friend WithEvents ptemp As System.Windows.Forms.TextBox
    Friend WithEvents cname As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label23 As System.Windows.Forms.Label
    Public WithEvents Label24 As System.Windows.Forms.Label
    Public WithEvents Label25 As System.Windows.Forms.Label
    Public WithEvents Label26 As System.Windows.Forms.Label
    Public WithEvents Label27 As System.Windows.Forms.Label
    Public WithEvents Label28 As System.Windows.Forms.Label
    Public WithEvents Label29 As System.Windows.Forms.Label
    Public WithEvents Label30 As System.Windows.Forms.Label
    Public WithEvents Label31 As System.Windows.Forms.Label
    Public WithEvents Label32 As System.Windows.Forms.Label
    Public WithEvents Label33 As System.Windows.Forms.Label
    Public WithEvents Label34 As System.Windows.Forms.Label
    Public WithEvents Label35 As System.Windows.Forms.Label
    Public WithEvents Label36 As System.Windows.Forms.Label
    Public WithEvents Label37 As System.Windows.Forms.Label
    ''' <summary>
    ''' chem_lab_1 to chem_lab_16 are all declared, though out of numeric order; declaration order
    ''' has no effect on layout or behaviour.
    ''' </summary>
    Friend WithEvents chem_lab_9 As System.Windows.Forms.Label
    Friend WithEvents chem_lab_10 As System.Windows.Forms.Label
    Friend WithEvents chem_lab_11 As System.Windows.Forms.Label
    Friend WithEvents chem_lab_12 As System.Windows.Forms.Label
    Friend WithEvents chem_lab_13 As System.Windows.Forms.Label
    Friend WithEvents chem_lab_14 As System.Windows.Forms.Label
    Friend WithEvents chem_lab_15 As System.Windows.Forms.Label
    Friend WithEvents chem_lab_5 As System.Windows.Forms.Label
    Friend WithEvents chem_lab_6 As System.Windows.Forms.Label
    Friend WithEvents chem_lab_7 As System.Windows.Forms.Label
    Friend WithEvents chem_lab_8 As System.Windows.Forms.Label
    Friend WithEvents chem_lab_3 As System.Windows.Forms.Label
    Friend WithEvents chem_lab_4 As System.Windows.Forms.Label
    Friend WithEvents chem_lab_2 As System.Windows.Forms.Label
    Friend WithEvents chem_lab_1 As System.Windows.Forms.Label
    Friend WithEvents chem_lab_name As System.Windows.Forms.Label
    ''' <summary>
    ''' SelectedIndex is -1 while nothing is chosen, so code reading the selection must handle that
    ''' case before indexing.
    ''' </summary>
    Public WithEvents Combox_dataload As System.Windows.Forms.ComboBox
    Friend WithEvents chem_lab_16 As System.Windows.Forms.Label
    Public WithEvents lb_rev_rslt As System.Windows.Forms.Label
    Public WithEvents lb_reverse As System.Windows.Forms.Label
    Friend WithEvents impan As System.Windows.Forms.Panel
    Friend WithEvents pb1 As System.Windows.Forms.PictureBox
    Friend WithEvents pan_datafiles As System.Windows.Forms.Panel
    Friend WithEvents SplitContainer6 As System.Windows.Forms.SplitContainer
    Friend WithEvents grpdatagrid As System.Windows.Forms.GroupBox
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents btnDataGrid As System.Windows.Forms.Button
    ''' <summary>
    ''' Value is a Decimal kept between Minimum and Maximum, so using it as a column count needs a
    ''' conversion to an integer type.
    ''' </summary>
    Friend WithEvents numColumns As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbFileDescription As System.Windows.Forms.Label
    Friend WithEvents DataGridViewData As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' A text box column stores each cell value as Object, which may be Nothing for an empty cell.
    ''' </summary>
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Public WithEvents btnrestore As System.Windows.Forms.Button
    ''' <summary>
    ''' Only Lab_equs2 to Lab_equs10 are declared, nine labels in descending order.
    ''' </summary>
    Friend WithEvents Lab_equs10 As System.Windows.Forms.Label
    Friend WithEvents Lab_equs9 As System.Windows.Forms.Label
    Friend WithEvents Lab_equs8 As System.Windows.Forms.Label
    Friend WithEvents Lab_equs7 As System.Windows.Forms.Label
    Friend WithEvents Lab_equs6 As System.Windows.Forms.Label
    Friend WithEvents Lab_equs5 As System.Windows.Forms.Label
    Friend WithEvents Lab_equs4 As System.Windows.Forms.Label
    Friend WithEvents Lab_equs3 As System.Windows.Forms.Label
    Friend WithEvents Lab_equs2 As System.Windows.Forms.Label

End Class
