' Drives a matrix form in which four step buttons each show one of four panels, which the load
' handler stacks on Frame2's bounds. The four panels are matrix 1 entry, matrix 2 entry,
' operations and solution. Matrix cells are the m1 text box array: the first matrix is read from
' index 0 and the second from index 100, with each row step ten indices apart. Multiplication
' writes results into smat in blocks of ten, and mapply copies the block chosen in ncol into the
' mans column. matsq holds the matrix size, and xm, xy and j serve as running indices that
' handlers reset before use. Each handler with an error trap ends at label L0, which normal flow
' also falls into, so error_pro(99) runs on leaving by either path.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class matform
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Matrix 1 step: the only step that enables the Frame3 controls (size, set, reset) and shows
	''' both Label13 captions; the other three steps disable those controls.
	''' </summary>
	Private Sub cmdmat1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdmat1.Click
		Label13(0).Visible = True
		Label13(1).Visible = True
		Label13(1).Text = "Step 2 Enter Details of the Matrices and perform operations to produced the resultant Matrix. Use the Buttons below to switch between matrices."
		Frame4.Visible = False
		Frame2.Visible = False
		_Frame1_1.Visible = False
		Frame3.Enabled = True
		Label1.Enabled = True
		matsq.Enabled = True
		matset.Enabled = True
		mat_reset.Enabled = True
		_Frame1_0.Visible = True
	End Sub
	
	''' <summary>
	''' Matrix 2 step: shows _Frame1_1 and locks matsq, matset and mat_reset while the second matrix
	''' is entered.
	''' </summary>
	Private Sub cmdmat2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdmat2.Click
		Label13(0).Visible = False
		Label13(1).Text = "Enter data or Select a Predefined Matrix for Matrix 2"
		Frame4.Visible = False
		Frame2.Visible = False
		_Frame1_1.Visible = True
		Frame3.Enabled = False
		Label1.Enabled = False
		matsq.Enabled = False
		matset.Enabled = False
		mat_reset.Enabled = False
		_Frame1_0.Visible = False
	End Sub
	
	''' <summary>
	''' Operations step: shows Frame2, where ncol and the add and multiply buttons are used.
	''' </summary>
	Private Sub cmdopermat_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdopermat.Click
		Label13(0).Visible = False
		Label13(1).Text = "Select the Operation to preform on the two Matrices. Only One column of results will be displayed at once."
		Frame4.Visible = False
		Frame2.Visible = True
		_Frame1_1.Visible = False
		Frame3.Enabled = False
		Label1.Enabled = False
		matsq.Enabled = False
		matset.Enabled = False
		mat_reset.Enabled = False
		_Frame1_0.Visible = False
	End Sub
	
	''' <summary>
	''' Solution step: shows Frame4 and then clears its result labels.
	''' </summary>
	Private Sub cmdsolmat_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdsolmat.Click
		Label13(0).Visible = False
		Label13(1).Text = "Enter default values for the Solution of the Matrix, i.e. values for x1,x2 etc. Press the Calculate Button to commence the iteration process to solve Matrix 1."
		Frame4.Visible = True
		Frame2.Visible = False
		_Frame1_1.Visible = False
		Frame3.Enabled = False
		Label1.Enabled = False
		matsq.Enabled = False
		matset.Enabled = False
		mat_reset.Enabled = False
		_Frame1_0.Visible = False
		' Reuses Command1's handler so the solution labels start blank each time this step is
		' chosen.
		Command1_Click(Command1, New System.EventArgs())
	End Sub
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		' Blanks entries 0 to 2 of every La and Lal label array; any error jumps straight to L0,
		' leaving the remaining labels as they were.
		On Error GoTo L0
		
		For k = 0 To 2
			La4.Item(k).Text = ""
			La5.Item(k).Text = ""
			La6.Item(k).Text = ""
			La7.Item(k).Text = ""
			La8.Item(k).Text = ""
			La9.Item(k).Text = ""
		Next k
		For k = 0 To 2
			Lal5.Item(k).Text = ""
			Lal6.Item(k).Text = ""
			Lal7.Item(k).Text = ""
			Lal8.Item(k).Text = ""
		Next k
		
' Normal flow falls into this label too, so error_pro(99) runs after every clear, not only after
' an error.
L0: 
		error_pro(99)
	End Sub
	
	''' <summary>
	''' Filters typing in dmat. Blocked codes leave digits, + , - . ? E e and control keys such as
	''' backspace (codes below 32) as the only printable input that gets through.
	''' </summary>
	Private Sub dmat_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles dmat.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
		Select Case KeyAscii
			Case 47, 32 To 42
				KeyAscii = 0
			Case 58 To 62
				KeyAscii = 0
			Case 64 To 68
				KeyAscii = 0
			Case 70 To 100
				KeyAscii = 0
			Case 102 To 126
				KeyAscii = 0
		End Select
		' Only blocked keys are zeroed, so marking Handled discards them while allowed keys reach
		' the box unchanged.
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub matform_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
	End Sub
	
	''' <summary>
	''' Hides every step panel except _Frame1_0 and Frame3, then gives the other panels Frame2's
	''' position and size so whichever is visible fills the same area.
	''' </summary>
	Private Sub matform_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Frame4.Visible = False
		Frame2.Visible = False
		_Frame1_1.Visible = False
		Frame3.Visible = True
		_Frame1_0.Visible = True
		_Frame1_0.Top = Frame2.Top
		_Frame1_0.Left = Frame2.Left
		_Frame1_0.Height = Frame2.Height
		_Frame1_0.Width = Frame2.Width
		_Frame1_1.Top = Frame2.Top
		_Frame1_1.Left = Frame2.Left
		_Frame1_1.Height = Frame2.Height
		_Frame1_1.Width = Frame2.Width
		Frame4.Top = Frame2.Top
		Frame4.Left = Frame2.Left
		Frame4.Height = Frame2.Height
		Frame4.Width = Frame2.Width
	End Sub
	
	''' <summary>
	''' Fills the second matrix with zeros and puts dmat's value on its diagonal, for a size of
	''' matsq by matsq.
	''' </summary>
	Private Sub imat_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles imat.Click
		On Error GoTo L0
		
		' Diagonal cells are 100, 111, 122 and so on, stepping 11, which is one row step of 10
		' plus one column.
		scal = 100
		xy = 100
		j = 0
		Dim i, k As Integer
		For i = 1 To CInt(matsq.Text)
			For k = 1 To CInt(matsq.Text)
				m1(xy).Text = CStr(0)
				j = j + 1
				xy = xy + 1
			Next k
			' Written after the row's zeros, so the diagonal value overwrites the zero placed in
			' that same cell.
			m1(scal).Text = dmat.Text
			scal = scal + 11
			' Moves xy to the start of the next row; the row start depends on diff, which this
			' handler never sets.
			xy = xy + diff
			j = j + diff
		Next i
L0: 
		error_pro(99)
	End Sub
	
	Private Sub mapply_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mapply.Click
		On Error GoTo L0
		
		' ncol is compared as text, so only "1" to "10" select a block. Block n is smat 10*(n-1)
		' to 10*(n-1)+9; for example, "3" copies smat 20 to 29 into mans 0 to 9.
		Select Case ncol.Text
			Case CStr(1)
				For k = 0 To 9
					mans.Item(k).Text = smat.Item(k).Text
				Next k
			Case CStr(2)
				For k = 0 To 9
					' k - -10 is k + 10.
					mans.Item(k).Text = smat.Item(k - -10).Text
				Next k
			Case CStr(3)
				For k = 0 To 9
					mans.Item(k).Text = smat.Item(k - -20).Text
				Next k
			Case CStr(4)
				For k = 0 To 9
					mans.Item(k).Text = smat.Item(k - -30).Text
				Next k
			Case CStr(5)
				For k = 0 To 9
					mans.Item(k).Text = smat.Item(k - -40).Text
				Next k
			Case CStr(6)
				For k = 0 To 9
					mans.Item(k).Text = smat.Item(k - -50).Text
				Next k
			Case CStr(7)
				For k = 0 To 9
					mans.Item(k).Text = smat.Item(k - -60).Text
				Next k
			Case CStr(8)
				For k = 0 To 9
					mans.Item(k).Text = smat.Item(k - -70).Text
				Next k
			Case CStr(9)
				For k = 0 To 9
					mans.Item(k).Text = smat.Item(k - -80).Text
				Next k
			Case CStr(10)
				For k = 0 To 9
					mans.Item(k).Text = smat.Item(k - -90).Text
				Next k
		End Select
		
L0: 
		error_pro(99)
	End Sub
	
	''' <summary>
	''' Also resets xm and xy, the same starting indices that matmult sets.
	''' </summary>
	Private Sub mat_reset_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mat_reset.Click
		On Error GoTo L0
		
		Dim i As Integer
		
		xm = 0
		xy = 100
		
		' Clears and hides all 200 matrix cells, both matrices.
		For i = 0 To 199
			m1.Item(i).Text = ""
			m1.Item(i).Visible = False
		Next i
		
		' Clears the ten result and x11 boxes, hiding the x11 boxes.
		For i = 0 To 9
			mans.Item(i).Text = ""
			x11.Item(i).Text = ""
			x11.Item(i).Visible = False
		Next i
		
		' Clears every result block that mapply reads from.
		For i = 0 To 99
			smat.Item(i).Text = ""
		Next i
L0: 
		error_pro(99)
	End Sub
	
	Private Sub matadd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles matadd.Click
		On Error GoTo L0
		' Val reads the leading number, so for example ncol "4" with matsq "3" is rejected before
		' anything is computed.
		If Val(ncol.Text) > Val(matsq.Text) Then
			errordisplay("Your Selected Column Does not exist, Re-select the column you wish to manipulate and try again.")
			' Leaves before L0, so error_pro is not called on this path.
			Exit Sub
		End If
		' madd fills the results; mapply then shows the selected block.
		madd()
		mapply_Click(mapply, New System.EventArgs())
L0: 
		error_pro(99)
	End Sub
	
	Private Sub matmult_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles matmult.Click
		On Error GoTo L0
		If Val(ncol.Text) > Val(matsq.Text) Then
			errordisplay("Your Selected Column Does not exist, Re-select the column you wish to manipulate and try again.")
			Exit Sub
		End If
		' xm walks the first matrix from 0, xy walks the second from 100, and j is the smat write
		' index.
		xm = 0
		xy = 100
		j = 0
		Dim r, l As Integer
		' matsq is matched as text; only "2" to "10" compute anything, and any other value still
		' reaches mapply below.
		Select Case matsq.Text
			Case CStr(2)
				For l = 1 To 4
					' The first pass gives smat(0) = m1(0)*m1(100) + m1(10)*m1(101).
					smat.Item(j).Text = CStr(CDbl(m1.Item(xm).Text) * CDbl(m1.Item(xy).Text) + CDbl(m1.Item(xm + 10).Text) * CDbl(m1.Item(xy + 1).Text))
					
					' After two results, j jumps to block 10 and xy to 110; xm is set to -1 so the
					' increment below brings it back to 0.
					If j = 1 Then
						j = 9
						xm = -1
						xy = 110
					End If
					
					xm = xm + 1
					j = j + 1
				Next l
			Case CStr(3)
				xm = 0
				j = 0
				For l = 1 To 3
					For r = 1 To 3
						' Each result is smat(10*l + r) = sum over t of m1(10*t + r) * m1(100 +
						' 10*l + t). For example, at j = 12, m1(2)*m1(110) + m1(12)*m1(111) +
						' m1(22)*m1(112).
						smat.Item(j).Text = CStr(CDbl(m1.Item(xm).Text) * CDbl(m1.Item(xy).Text) + CDbl(m1.Item(xm + 10).Text) * CDbl(m1.Item(xy + 1).Text) + CDbl(m1.Item(xm + 20).Text) * CDbl(m1.Item(xy + 2).Text))
						j = j + 1
						xm = xm + 1
					Next r
					xm = 0
					xy = xy + 10
					' After three writes, j is 3 and adding 7 moves it to 10, the next block; each
					' size below adds 10 minus its size.
					j = j + 7
				Next l
			Case CStr(4)
				xm = 0
				j = 0
				For l = 1 To 4
					For r = 1 To 4
						' Same pattern with four terms, each first-matrix index stepping by 10.
						smat.Item(j).Text = CStr(CDbl(m1.Item(xm).Text) * CDbl(m1.Item(xy).Text) + CDbl(m1.Item(xm + 10).Text) * CDbl(m1.Item(xy + 1).Text) + CDbl(m1.Item(xm + 20).Text) * CDbl(m1.Item(xy + 2).Text) + CDbl(m1.Item(xm + 30).Text) * CDbl(m1.Item(xy + 3).Text))
						j = j + 1
						xm = xm + 1
					Next r
					xm = 0
					xy = xy + 10
					j = j + 6
				Next l
			Case CStr(5)
				xm = 0
				j = 0
				For l = 1 To 5
					For r = 1 To 5
						smat.Item(j).Text = CStr(CDbl(m1.Item(xm).Text) * CDbl(m1.Item(xy).Text) + CDbl(m1.Item(xm + 10).Text) * CDbl(m1.Item(xy + 1).Text) + CDbl(m1.Item(xm + 20).Text) * CDbl(m1.Item(xy + 2).Text) + CDbl(m1.Item(xm + 30).Text) * CDbl(m1.Item(xy + 3).Text) + CDbl(m1.Item(xm + 40).Text) * CDbl(m1.Item(xy + 4).Text))
						j = j + 1
						xm = xm + 1
					Next r
					xm = 0
					xy = xy + 10
					' 5 writes plus 5 brings j to the next multiple of 10.
					j = j + 5
				Next l
			Case CStr(6)
				xm = 0
				j = 0
				For l = 1 To 6
					For r = 1 To 6
						smat.Item(j).Text = CStr(CDbl(m1.Item(xm).Text) * CDbl(m1.Item(xy).Text) + CDbl(m1.Item(xm + 10).Text) * CDbl(m1.Item(xy + 1).Text) + CDbl(m1.Item(xm + 20).Text) * CDbl(m1.Item(xy + 2).Text) + CDbl(m1.Item(xm + 30).Text) * CDbl(m1.Item(xy + 3).Text) + CDbl(m1.Item(xm + 40).Text) * CDbl(m1.Item(xy + 4).Text) + CDbl(m1.Item(xm + 50).Text) * CDbl(m1.Item(xy + 5).Text))
						j = j + 1
						xm = xm + 1
					Next r
					xm = 0
					xy = xy + 10
					j = j + 4
				Next l
			Case CStr(7)
				xm = 0
				j = 0
				For l = 1 To 7
					For r = 1 To 7
						smat.Item(j).Text = CStr(CDbl(m1.Item(xm).Text) * CDbl(m1.Item(xy).Text) + CDbl(m1.Item(xm + 10).Text) * CDbl(m1.Item(xy + 1).Text) + CDbl(m1.Item(xm + 20).Text) * CDbl(m1.Item(xy + 2).Text) + CDbl(m1.Item(xm + 30).Text) * CDbl(m1.Item(xy + 3).Text) + CDbl(m1.Item(xm + 40).Text) * CDbl(m1.Item(xy + 4).Text) + CDbl(m1.Item(xm + 50).Text) * CDbl(m1.Item(xy + 5).Text) + CDbl(m1.Item(xm + 60).Text) * CDbl(m1.Item(xy + 6).Text))
						j = j + 1
						xm = xm + 1
					Next r
					xm = 0
					xy = xy + 10
					j = j + 3
				Next l
			Case CStr(8)
				xm = 0
				j = 0
				For l = 1 To 8
					For r = 1 To 8
						smat.Item(j).Text = CStr(CDbl(m1.Item(xm).Text) * CDbl(m1.Item(xy).Text) + CDbl(m1.Item(xm + 10).Text) * CDbl(m1.Item(xy + 1).Text) + CDbl(m1.Item(xm + 20).Text) * CDbl(m1.Item(xy + 2).Text) + CDbl(m1.Item(xm + 30).Text) * CDbl(m1.Item(xy + 3).Text) + CDbl(m1.Item(xm + 40).Text) * CDbl(m1.Item(xy + 4).Text) + CDbl(m1.Item(xm + 50).Text) * CDbl(m1.Item(xy + 5).Text) + CDbl(m1.Item(xm + 60).Text) * CDbl(m1.Item(xy + 6).Text) + CDbl(m1.Item(xm + 70).Text) * CDbl(m1.Item(xy + 7).Text))
						j = j + 1
						xm = xm + 1
					Next r
					xm = 0
					xy = xy + 10
					' 8 writes plus 2 brings j to the next multiple of 10.
					j = j + 2
				Next l
			Case CStr(9)
				xm = 0
				j = 0
				For l = 1 To 9
					For r = 1 To 9
						smat.Item(j).Text = CStr(CDbl(m1.Item(xm).Text) * CDbl(m1.Item(xy).Text) + CDbl(m1.Item(xm + 10).Text) * CDbl(m1.Item(xy + 1).Text) + CDbl(m1.Item(xm + 20).Text) * CDbl(m1.Item(xy + 2).Text) + CDbl(m1.Item(xm + 30).Text) * CDbl(m1.Item(xy + 3).Text) + CDbl(m1.Item(xm + 40).Text) * CDbl(m1.Item(xy + 4).Text) + CDbl(m1.Item(xm + 50).Text) * CDbl(m1.Item(xy + 5).Text) + CDbl(m1.Item(xm + 60).Text) * CDbl(m1.Item(xy + 6).Text) + CDbl(m1.Item(xm + 70).Text) * CDbl(m1.Item(xy + 7).Text) + CDbl(m1.Item(xm + 80).Text) * CDbl(m1.Item(xy + 8).Text))
						j = j + 1
						xm = xm + 1
					Next r
					xm = 0
					xy = xy + 10
					' 9 writes plus 1 brings j to the next multiple of 10.
					j = j + 1
				Next l
			Case CStr(10)
				xm = 0
				j = 0
				For l = 1 To 10
					For r = 1 To 10
						smat.Item(j).Text = CStr(CDbl(m1.Item(xm).Text) * CDbl(m1.Item(xy).Text) + CDbl(m1.Item(xm + 10).Text) * CDbl(m1.Item(xy + 1).Text) + CDbl(m1.Item(xm + 20).Text) * CDbl(m1.Item(xy + 2).Text) + CDbl(m1.Item(xm + 30).Text) * CDbl(m1.Item(xy + 3).Text) + CDbl(m1.Item(xm + 40).Text) * CDbl(m1.Item(xy + 4).Text) + CDbl(m1.Item(xm + 50).Text) * CDbl(m1.Item(xy + 5).Text) + CDbl(m1.Item(xm + 60).Text) * CDbl(m1.Item(xy + 6).Text) + CDbl(m1.Item(xm + 70).Text) * CDbl(m1.Item(xy + 7).Text) + CDbl(m1.Item(xm + 80).Text) * CDbl(m1.Item(xy + 8).Text) + CDbl(m1.Item(xm + 90).Text) * CDbl(m1.Item(xy + 9).Text))
						j = j + 1
						xm = xm + 1
					Next r
					xm = 0
					' With size 10, the inner loop already advances j by ten, so no extra step is
					' needed.
					xy = xy + 10
				Next l
		End Select
		' Not reached if any CDbl fails on empty or non-numeric text, because the error jumps to
		' L0 first.
		mapply_Click(mapply, New System.EventArgs())
L0: 
		error_pro(99)
	End Sub
End Class
