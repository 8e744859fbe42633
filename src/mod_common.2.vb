' Shows a given number of equation rows on the main form, where each row is a label paired with a
' text box. The single routine works on the form's shared default instance, so it changes whatever
' that instance is displaying, and that form must already exist when it is called. It only ever
' switches controls on, so rows beyond the requested count keep whatever visibility they already
' had. Any hiding of rows therefore has to happen elsewhere before this runs.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Math
Partial Module mod_common

    ''' <summary>
    ''' heattrue is the number of rows to show, counting up from row 1. The cases cover 1 through
    ''' 10, and any other value, including 0 or a negative number, matches no case and leaves the
    ''' form untouched.
    ''' </summary>
    Public Sub heat_options_true(ByVal heattrue As Integer)

        ' Every dotted member below resolves against MainForm.DefInstance, so all changes land on
        ' that one form instance.
        With MainForm.DefInstance
            ' Each case is cumulative: case n turns on rows 1 to n. For example, heattrue = 3
            ' makes Lab_equs1 to Lab_equs3 and TextBox_equ1 to TextBox_equ3 visible, while rows 4
            ' to 10 are not touched.
            Select Case heattrue
                Case 1  'solo un intervallo
                    .Lab_equs1.Visible = True   'indice
                    .TextBox_equ1.Visible = True    'equazione in formato testo
                Case 2  'due intervalli
                    ' Row 1 is set again here because Select Case runs only one branch and never
                    ' falls through into the smaller cases.
                    .Lab_equs1.Visible = True
                    .TextBox_equ1.Visible = True
                    .Lab_equs2.Visible = True
                    .TextBox_equ2.Visible = True
                ' Three rows. Supporting a new row count means writing a full branch that lists
                ' every pair from 1 upward, since no branch builds on another.
                Case 3
                    .Lab_equs1.Visible = True
                    .TextBox_equ1.Visible = True
                    .Lab_equs2.Visible = True
                    .TextBox_equ2.Visible = True
                    .Lab_equs3.Visible = True
                    .TextBox_equ3.Visible = True

                ' Four rows. The label and text box of each pair are always set together, so this
                ' routine never leaves a pair half shown.
                Case 4
                    .Lab_equs1.Visible = True
                    .TextBox_equ1.Visible = True
                    .Lab_equs2.Visible = True
                    .TextBox_equ2.Visible = True
                    .Lab_equs3.Visible = True
                    .TextBox_equ3.Visible = True
                    .Lab_equs4.Visible = True
                    .TextBox_equ4.Visible = True
                Case 5
                    .Lab_equs1.Visible = True
                    .TextBox_equ1.Visible = True
                    .Lab_equs2.Visible = True
                    .TextBox_equ2.Visible = True
                    .Lab_equs3.Visible = True
                    .TextBox_equ3.Visible = True
                    .Lab_equs4.Visible = True
                    .TextBox_equ4.Visible = True
                    .Lab_equs5.Visible = True
                    .TextBox_equ5.Visible = True
                Case 6
                    .Lab_equs1.Visible = True
                    .TextBox_equ1.Visible = True
                    .Lab_equs2.Visible = True
                    .TextBox_equ2.Visible = True
                    .Lab_equs3.Visible = True
                    .TextBox_equ3.Visible = True
                    .Lab_equs4.Visible = True
                    .TextBox_equ4.Visible = True
                    .Lab_equs5.Visible = True
                    .TextBox_equ5.Visible = True
                    .Lab_equs6.Visible = True
                    .TextBox_equ6.Visible = True
                Case 7
                    .Lab_equs1.Visible = True
                    .TextBox_equ1.Visible = True
                    .Lab_equs2.Visible = True
                    .TextBox_equ2.Visible = True
                    .Lab_equs3.Visible = True
                    .TextBox_equ3.Visible = True
                    .Lab_equs4.Visible = True
                    .TextBox_equ4.Visible = True
                    .Lab_equs5.Visible = True
                    .TextBox_equ5.Visible = True
                    .Lab_equs6.Visible = True
                    .TextBox_equ6.Visible = True
                    .Lab_equs7.Visible = True
                    .TextBox_equ7.Visible = True

                Case 8
                    .Lab_equs1.Visible = True
                    .TextBox_equ1.Visible = True
                    .Lab_equs2.Visible = True
                    .TextBox_equ2.Visible = True
                    .Lab_equs3.Visible = True
                    .TextBox_equ3.Visible = True
                    .Lab_equs4.Visible = True
                    .TextBox_equ4.Visible = True
                    .Lab_equs5.Visible = True
                    .TextBox_equ5.Visible = True
                    .Lab_equs6.Visible = True
                    .TextBox_equ6.Visible = True
                    .Lab_equs7.Visible = True
                    .TextBox_equ7.Visible = True
                    .Lab_equs8.Visible = True
                    .TextBox_equ8.Visible = True
                Case 9
                    .Lab_equs1.Visible = True
                    .TextBox_equ1.Visible = True
                    .Lab_equs2.Visible = True
                    .TextBox_equ2.Visible = True
                    .Lab_equs3.Visible = True
                    .TextBox_equ3.Visible = True
                    .Lab_equs4.Visible = True
                    .TextBox_equ4.Visible = True
                    .Lab_equs5.Visible = True
                    .TextBox_equ5.Visible = True
                    .Lab_equs6.Visible = True
                    .TextBox_equ6.Visible = True
                    .Lab_equs7.Visible = True
                    .TextBox_equ7.Visible = True
                    .Lab_equs8.Visible = True
                    .TextBox_equ8.Visible = True
                    .Lab_equs9.Visible = True
                    .TextBox_equ9.Visible = True
                ' Ten is the highest count handled. A value of 11 or more matches nothing in the
                ' Select Case and shows no rows at all, not even row 1.
                Case 10
                    .Lab_equs1.Visible = True
                    .TextBox_equ1.Visible = True
                    .Lab_equs2.Visible = True
                    .TextBox_equ2.Visible = True
                    .Lab_equs3.Visible = True
                    .TextBox_equ3.Visible = True
                    .Lab_equs4.Visible = True
                    .TextBox_equ4.Visible = True
                    .Lab_equs5.Visible = True
                    .TextBox_equ5.Visible = True
                    .Lab_equs6.Visible = True
                    .TextBox_equ6.Visible = True
                    .Lab_equs7.Visible = True
                    .TextBox_equ7.Visible = True
                    .Lab_equs8.Visible = True
                    .TextBox_equ8.Visible = True
                    .Lab_equs9.Visible = True
                    .TextBox_equ9.Visible = True
                    .Lab_equs10.Visible = True
                    .TextBox_equ10.Visible = True
            End Select
        End With
    End Sub

End Module
