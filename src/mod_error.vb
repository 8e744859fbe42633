''' <summary>
''' Turns the error currently held in Err() into a message for the user, so it must run while that
''' error is still set. Option 0 shows one short message through displayres. Any other option picks
''' a message by error number and sends it, with the number and description appended, through
''' errordisplay.
''' </summary>
Module mod_error
    Public Sub error_pro(ByVal i_opt As Integer)
        Dim overflowMsg As String = "Error : Calculation overflow Error has occured. This error is generally caused by incorrect data, Hence try to  adjust your data entered, contact https://support.example , if this problem persists, quote the following error number & Description.. "
        Select Case i_opt
            Case 0
                If Err().Number > 0 Then displayres("Error! Check Data entry and try again")


            Case Else
                ' The number and description are joined with no separator, so error 11 appends
                ' "11" followed directly by its description text.
                Select Case Err().Number
                    Case 6 : errordisplay(overflowMsg & Err().Number & Err().Description)
                    Case 11 : errordisplay("Error : Calculation division by zero has occured, This error is generally caused by incorrect data, Hence try to  adjust your data entered, contact https://support.example , if this problem persists, quote the following error number & Description.. " & Err().Number & Err().Description)
                    Case 13 : errordisplay("Error : Incompatable data error has occured, This error is generally caused by incorrect data, Hence try to  adjust your data entered, contact https://support.example , if this problem persists, quote the following error number & Description.. " & Err().Number & Err().Description)
                    Case 52, 53 : errordisplay("Error : File cannot be found or Incorrect file number, ensure the file you are looking for exists !, contact https://support.example , if this problem persists, quote the following error number & Description.. " & Err().Number & Err().Description)
                    Case 5 : errordisplay("A illegal Mathematical error has occurred, Re - check data entered and ensure Mathematically the numbers can be solved for !, contact https://support.example , if this problem persists, quote the following error number & Description.. " & Err().Number & Err().Description)

                    ' This catches the remaining codes from 1 to 10000. An error number of 0, a
                    ' negative one or one above 10000 matches no case, so no message appears.
                    Case 1, 2, 3, 4, 7, 8, 9, 10, 12, 14 To 51, 54 To 10000
                        errordisplay("Error : Undetermined error has occured, contact https://support.example , if this problem persists, quote the following error number & Description.. " & Err().Number & Err().Description)
                End Select
        End Select

    End Sub


End Module
