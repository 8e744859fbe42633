' Edits two square matrices of size 2 to 10 held in text-box arrays with a row stride of 10: m1
' cells 0-99 hold the first matrix, cells 100-199 the second, and smat holds the result in the
' same layout. matset fixes the size and sets diff to 10 minus that size. The add, subtract and
' transpose routines then walk the grids with the shared counters xm, xy and j, using diff or td
' and jd to jump over unused slots. Result buttons fill smat and then call mapply_Click. The angle
' buttons write a 2x2 or 3x3 matrix built from amat into the second grid.
Option Strict Off
Option Explicit On
Partial Friend Class matform
	Inherits System.Windows.Forms.Form


	Private Sub matset_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles matset.Click
		' Execution also falls through into errhead on success, so error_pro(99) runs after every
		' path except the Exit Sub branches.
		On Error GoTo errhead
		
		If Val(matsq.Text) < 2 Or Val(matsq.Text) > 10 Then
			errordisplay("Incorrect Dimension")
			Exit Sub
		End If

        ' Under Option Strict Off the text is compared as a number, so text such as "2.5" passes
        ' the Val check but matches no case, and nothing is shown.
        Select Case matsq.Text
            Case 2
                ' diff is the number of unused slots at the end of each 10-wide row, for example
                ' 10 - 2 = 8; msact and madd reuse it, so this click must come first.
                diff = 8
                mvis()
            Case 3
                diff = 7
                mvis()
            Case 4
                diff = 6
                mvis()
            Case 5
                diff = 5
                mvis()
            Case 6
                diff = 4
                mvis()
            Case 7
                diff = 3
                mvis()
            Case 8
                diff = 2
                mvis()
            Case 9
                diff = 1
                mvis()
            Case 10
                diff = 0
                mvis()
        End Select
		
errhead: 
		error_pro(99)
	End Sub
	
	Private Sub matsq_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles matsq.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub matsub_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles matsub.Click
		On Error GoTo errhead
		
		' The column check compares ncol with the size, but the subtraction below always covers
		' the whole matrix.
		If Val(ncol.Text) > Val(matsq.Text) Then
			errordisplay("Your Selected Column Does not exist, Re-select the column you wish to manipulate and try again.")
			Exit Sub
		End If
		
		' msact depends on the diff from the last matset click, so changing matsq without clicking
		' matset gives mismatched strides.
		msact()
		Call mapply_Click(mapply, New System.EventArgs())
		
errhead: 
		error_pro(99)
	End Sub
	
	Private Sub md1_Click()

	End Sub
	
	Private Sub md2_Click()

	End Sub

	Private Sub mdo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mdo.Click
		DefInstance.Close()
	End Sub
	
	Private Sub mdone_Click()

	End Sub
	
	Private Sub ncol_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles ncol.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub rant_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles rant.Click
		On Error GoTo errhead
		
		' Sizes outside 2 to 10 match no case and change nothing. Non-numeric text raises an
		' error, and control jumps to errhead.
		Select Case CDbl(matsq.Text)
			Case 2
				' Math.Cos and Math.Sin take radians. With row = tens digit and column = units
				' digit, this builds [[cos, -sin], [sin, cos]], and an angle of 0 gives the
				' identity.
				m1(100).Text = CStr(Math.Cos(CDbl(amat.Text)))
				m1(110).Text = CStr(Math.Sin(CDbl(amat.Text)))
				m1(101).Text = CStr(-1 * Math.Sin(CDbl(amat.Text)))
				m1(111).Text = CStr(Math.Cos(CDbl(amat.Text)))
			Case 3
				m1(100).Text = CStr(Math.Cos(CDbl(amat.Text)))
				m1(110).Text = CStr(Math.Sin(CDbl(amat.Text)))
				m1(101).Text = CStr(-1 * Math.Sin(CDbl(amat.Text)))
				m1(111).Text = CStr(Math.Cos(CDbl(amat.Text)))
				' For size 3 the angle block is padded to a 3x3 matrix with zeros and a 1 in the
				' bottom-right corner.
				m1(112).Text = CStr(0)
				m1(102).Text = CStr(0)
				m1(120).Text = CStr(0)
				m1(121).Text = CStr(0)
				m1(122).Text = CStr(1)
			Case 4 To 10
				errordisplay("Matrix 1 must of 2 or 3 Dimension, for this function to commence")
				Exit Sub
		End Select
		
errhead: 
		error_pro(99)
	End Sub
	
	Private Sub rflex_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles rflex.Click
		On Error GoTo errhead

        Select Case CDbl(matsq.Text)
            Case 2
                ' This is [[cos 2a, sin 2a], [sin 2a, -cos 2a]], a reflection across the line at
                ' angle a. For example, a = 0 gives [[1, 0], [0, -1]].
                m1(100).Text = CStr(Math.Cos(2 * CDbl(amat.Text)))
                m1(110).Text = CStr(Math.Sin(2 * CDbl(amat.Text)))
                m1(101).Text = CStr(Math.Sin(2 * CDbl(amat.Text)))
                m1(111).Text = CStr(-1 * Math.Cos(2 * CDbl(amat.Text)))
            Case 3
                m1(100).Text = CStr(Math.Cos(2 * CDbl(amat.Text)))
                m1(110).Text = CStr(Math.Sin(2 * CDbl(amat.Text)))
                m1(101).Text = CStr(Math.Sin(2 * CDbl(amat.Text)))
                m1(111).Text = CStr(-1 * Math.Cos(2 * CDbl(amat.Text)))
                m1(112).Text = CStr(0)
                m1(102).Text = CStr(0)
                m1(120).Text = CStr(0)
                m1(121).Text = CStr(0)
                m1(122).Text = CStr(1)
            Case 4 To 10
                errordisplay("Matrix 1 must be of 2 or 3 Dimension for this function to work, Please re-dimension your Matrix 1")
                Exit Sub
        End Select
errhead: 
		error_pro(99)
	End Sub
	
	Private Sub rmat_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles rmat.Click
		On Error GoTo errhead
		
		Select Case CDbl(matsq.Text)
			Case 2
				m1(100).Text = CStr(Math.Cos(CDbl(amat.Text)))
				' The sign is placed opposite to rant_Click, giving [[cos, sin], [-sin, cos]].
				m1(110).Text = CStr(-1 * Math.Sin(CDbl(amat.Text)))
				m1(101).Text = CStr(Math.Sin(CDbl(amat.Text)))
				m1(111).Text = CStr(Math.Cos(CDbl(amat.Text)))
			Case 3
				m1(100).Text = CStr(Math.Cos(CDbl(amat.Text)))
				m1(110).Text = CStr(-1 * Math.Sin(CDbl(amat.Text)))
				m1(101).Text = CStr(Math.Sin(CDbl(amat.Text)))
				m1(111).Text = CStr(Math.Cos(CDbl(amat.Text)))
				m1(112).Text = CStr(0)
				m1(102).Text = CStr(0)
				m1(120).Text = CStr(0)
				m1(121).Text = CStr(0)
				m1(122).Text = CStr(1)
			Case 4 To 10
                errordisplay("Matrix 1 must of 2 or 3 Dimension")
                Exit Sub
		End Select
errhead: 
		error_pro(99)
	End Sub
	
	Private Sub t1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles t1.Click
		On Error GoTo errhead
		
		If Val(ncol.Text) > Val(matsq.Text) Then
			errordisplay("Your Selected Column Does not exist, Re-select the column you wish to manipulate and try again.")
			Exit Sub
		End If
		
		' td is 10n - 1 and jd is 10 - n. Size 2 is written out directly: the off-diagonal cells 1
		' and 10 swap.
		Select Case matsq.Text
			Case 2
				smat(0).Text = m1(0).Text
				smat(1).Text = m1(10).Text
				smat(10).Text = m1(1).Text
				smat(11).Text = m1(11).Text
			Case 3
				td = 29
				jd = 7
    			mt1()
			Case 4
				td = 39
				jd = 6
    			mt1()
			Case 5
				td = 49
				jd = 5
    			mt1()
			Case 6
				td = 59
				jd = 4
    			mt1()
			Case 7
				td = 69
				jd = 3
    			mt1()
			Case 8
				td = 79
				jd = 2
    			mt1()
			Case 9
				td = 89
				jd = 1
    			mt1()
			Case 10
				td = 99
				jd = 0
    			mt1()
		End Select
		' mapply_Click runs after smat is filled, but not when the column check exits.
		Call mapply_Click(mapply, New System.EventArgs())
errhead: 
		error_pro(99)
	End Sub
	
	''' <summary>
	''' Both matrices are walked in step. For size 3 with diff 7, xm visits 0, 1, 2 and then jumps
	''' by 7 to 10, the start of the next row.
	''' </summary>
	Sub mvis()
		On Error GoTo errhead
		Dim counter, cloop As Integer
		xm = 0
		xy = 100
		For cloop = 1 To CInt(matsq.Text)
			For counter = 1 To CInt(matsq.Text)
				m1(xm).Visible = True
				m1(xy).Visible = True
				xy = xy + 1
				xm = xm + 1
			Next counter
			
			xm = xm + diff
			xy = xy + diff
			' One x11 entry is shown for each row, indices 0 to n-1.
			x11(cloop - 1).Visible = True
		Next cloop
errhead: 
		error_pro(99)
	End Sub
	
	Sub madd()
		On Error GoTo errhead
		Dim counter, cloop As Integer
		xy = 100
		xm = 0
		j = 0
		For cloop = 1 To CInt(matsq.Text)
			For counter = 1 To CInt(matsq.Text)
				' Subtracting the negated second value gives m1 + m2 for each cell.
				smat(j).Text = CStr(CDbl(m1(xm).Text) - (CDbl(-CDbl(m1(xy).Text))))
				j = j + 1
				xy = xy + 1
				xm = xm + 1
			Next counter
			
			xm = xm + diff
			xy = xy + diff
			j = j + diff
		Next cloop
errhead: 
		error_pro(99)
	End Sub
	
	Sub msact()
		On Error GoTo errhead
		Dim counter, cloop As Integer
		xy = 100
		xm = 0
		j = 0
		For cloop = 1 To CInt(matsq.Text)
			For counter = 1 To CInt(matsq.Text)
				' This computes m1 - m2 cell by cell. smat shares the first matrix's offsets, so j
				' follows xm.
				smat(j).Text = CStr(CDbl(m1(xm).Text) - CDbl(m1(xy).Text))
				j = j + 1
				xy = xy + 1
				xm = xm + 1
			Next counter
			
			xm = xm + diff
			xy = xy + diff
			j = j + diff
		Next cloop
errhead: 
		error_pro(99)
	End Sub
	
	''' <summary>
	''' Copies the columns of the first matrix into the rows of smat. xm steps down a column by 10
	''' per cell. For n = 3 it goes 0, 10, 20 to 30, and subtracting td = 29 lands on 1, the top of
	''' the next column. Meanwhile j advances one cell at a time, and jd skips to the next smat row.
	''' </summary>
	Sub mt1()
		On Error GoTo errhead
		Dim counter, cloop As Integer
		xm = 0
		j = 0
		For cloop = 1 To CInt(matsq.Text)
			For counter = 1 To CInt(matsq.Text)
				smat(j).Text = m1(xm).Text
				j = j + 1
				xm = xm + 10
			Next counter
			xm = xm - td
			j = j + jd
		Next cloop
errhead: 
		error_pro(99)
	End Sub
	
	Private Sub t2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles t2.Click
		On Error GoTo errhead
		
		If Val(ncol.Text) > Val(matsq.Text) Then
			errordisplay("Your Selected Column Does not exist, Re-select the column you wish to manipulate and try again.")
			Exit Sub
		End If
		
		Select Case matsq.Text
			Case 2
				smat(0).Text = m1(100).Text
				smat(1).Text = m1(110).Text
				smat(10).Text = m1(101).Text
				smat(11).Text = m1(111).Text
			Case 3
				td = 29
				jd = 7
    			mt2()
			Case 4
				td = 39
				jd = 6
    			mt2()
			Case 5
				td = 49
				jd = 5
    			mt2()
			Case 6
				td = 59
				jd = 4
    			mt2()
			Case 7
				td = 69
				jd = 3
    			mt2()
			Case 8
				td = 79
				jd = 2
    			mt2()
			Case 9
				td = 89
				jd = 1
    			mt2()
			Case 10
				td = 99
				jd = 0
    			mt2()
		End Select
		Call mapply_Click(mapply, New System.EventArgs())
errhead: 
		error_pro(99)
	End Sub
	
	''' <summary>
	''' Same transpose walk as mt1, but xy starts at 100, so the second matrix is read.
	''' </summary>
	Sub mt2()
        On Error GoTo errhead
        Dim counter, cloop As Integer
        xy = 100
        j = 0
        For cloop = 1 To CInt(matsq.Text)
            For counter = 1 To CInt(matsq.Text)
                smat(j).Text = m1(xy).Text
                j = j + 1
                xy = xy + 10

            Next counter
            xy = xy - td
            j = j + jd

        Next cloop
errhead:
        error_pro(99)
    End Sub
	
	Private Sub Frame4_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Frame4.Enter

	End Sub
End Class
