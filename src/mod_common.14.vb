' Fills in the caption labels of the main form's equation-input area for one equation, chosen by
' the number passed to elect_eqs. Each matching case first calls equations_text_true with a count,
' then writes a caption into Lab_equs1 and the labels after it, up to that count. In every case
' shown, the count passed equals the number of labels the case writes, from two to six. Any number
' without a case, such as 0, 35, a negative value or anything above 55, matches nothing and leaves
' the labels as they were. Runtime errors are passed by number to error_pro.
Option Strict Off
Option Explicit On
Partial Module mod_common
	''' <summary>
	''' eeq picks the equation whose input captions are shown. The text set here is display only,
	''' and no numeric values are stored by this routine.
	''' </summary>
	Public Sub elect_eqs(ByVal eeq As Integer)
		' Any runtime error in the block below, including one raised while reaching the form or a
		' label, jumps to error1. Labels already set before the failure keep their new text.
		On Error GoTo error1
		' Each member below that starts with a dot refers to the form's default instance, so all
		' captions go to that one shared form.
		With MainForm.DefInstance
			' Only the first matching case runs, because VB Select Case does not fall through. The
			' order of the cases therefore does not matter while every number stays distinct.
			Select Case eeq
				Case 55
					' Six is passed because this case fills Lab_equs1 through Lab_equs6. Any case
					' that writes more or fewer labels must change this count to match.
					Call equations_text_true(6)
					.Lab_equs1.Text = "C (capacitance, farad) ="
					' The constant value appears only inside the caption text. Nothing in this
					' routine supplies it to a calculation.
					.Lab_equs2.Text = "Eo (electric constant (~ 8.854*10^-12 F m^–1)) ="
					.Lab_equs3.Text = "Er (rel. static permittivity,dielectric constant, of material between the plates(vacuum,= 1) ="
					.Lab_equs4.Text = "l (length of cylinders, m) ="
					.Lab_equs5.Text = "r2 (radius of outer cylinder,m) ="
					.Lab_equs6.Text = "r1 (radius of inner cylinder,m) ="
					
				Case 54
					' The count of five matches the five captions below. A sixth label set by an
					' earlier call is not cleared here.
					Call equations_text_true(5)
					.Lab_equs1.Text = "C (capacitance, farad) ="
					.Lab_equs2.Text = "Eo (electric constant (~ 8.854*10^-12 F m^–1)) ="
					.Lab_equs3.Text = "Er (rel. static permittivity,dielectric constant, of material between the plates(vacuum,= 1) ="
					.Lab_equs4.Text = "A (area of overlap of the two plates, m^2) ="
					.Lab_equs5.Text = "d (separation between the 2 plates, m) ="
					
				Case 53
					Call equations_text_true(4)
					.Lab_equs1.Text = "P (power, watts) ="
					.Lab_equs2.Text = "V (voltage, V (volts)) ="
					.Lab_equs3.Text = "I (current, A (amp)) ="
					.Lab_equs4.Text = "@ (phase of current, radians) ="
					
				' Cases 52 and 53 set the same four labels, as do 48 and 50, and 49 and 51. The
				' numbers must stay distinct even though the text matches, because each number
				' selects its own case.
				Case 52
					' The count of four matches the four captions below, the same as in case 53.
					Call equations_text_true(4)
					.Lab_equs1.Text = "P (power, watts) ="
					.Lab_equs2.Text = "V (voltage, V (volts)) ="
					.Lab_equs3.Text = "I (current, A (amp)) ="
					.Lab_equs4.Text = "@ (phase of current, radians) ="
					
				Case 51
					' Only Lab_equs1 and Lab_equs2 are written. This routine does not reset
					' Lab_equs3 to Lab_equs6, so any clearing or hiding of them rests on
					' equations_text_true.
					Call equations_text_true(2)
					.Lab_equs1.Text = "I (current, A (amp)) ="
					.Lab_equs2.Text = "Iph (phase current, A (amp)) ="
					
				Case 50
					Call equations_text_true(2)
					.Lab_equs1.Text = "V (voltage, V volts) ="
					.Lab_equs2.Text = "Vph (phase voltage, V volts) ="
					
				Case 49
					Call equations_text_true(2)
					.Lab_equs1.Text = "I (current, A (amp)) ="
					.Lab_equs2.Text = "Iph (phase current, A (amp)) ="
					
				Case 48
					Call equations_text_true(2)
					.Lab_equs1.Text = "V (voltage, V volts) ="
					.Lab_equs2.Text = "Vph (phase voltage, V volts) ="
					
				Case 47
					Call equations_text_true(3)
					.Lab_equs1.Text = "Q (power, watts) ="
					.Lab_equs2.Text = "I (current, A (amp)) ="
					.Lab_equs3.Text = "X (reactance, ohm) ="
					
				Case 46
					Call equations_text_true(4)
					.Lab_equs1.Text = "Q (power, watts) ="
					.Lab_equs2.Text = "V (voltage, V (volts)) ="
					.Lab_equs3.Text = "I (current, A (amp)) ="
					.Lab_equs4.Text = "@ (phase of current, radians) ="
					
				Case 45
					Call equations_text_true(3)
					.Lab_equs1.Text = "P (power, watts) ="
					.Lab_equs2.Text = "I (current, A (amp)) ="
					.Lab_equs3.Text = "R (resistance, ohm) ="
					
				Case 44
					Call equations_text_true(4)
					.Lab_equs1.Text = "P (power, watts) ="
					.Lab_equs2.Text = "V (voltage, V (volts)) ="
					.Lab_equs3.Text = "I (current, A (amp)) ="
					.Lab_equs4.Text = "@ (phase of current, radians) ="
					
				Case 43
					Call equations_text_true(3)
					.Lab_equs1.Text = "X (reactance, ohm) ="
					.Lab_equs2.Text = "z (impedance, ohm) ="
					.Lab_equs3.Text = "@ (phase of current, radians) ="
					
				Case 42
					Call equations_text_true(3)
					.Lab_equs1.Text = "S (Apparent Power, watts) ="
					.Lab_equs2.Text = "V (voltage, V (volts)) ="
					.Lab_equs3.Text = "I (current, A (amp)) ="
					
				Case 41
					Call equations_text_true(3)
					.Lab_equs1.Text = "I (current, A (amp)) ="
					.Lab_equs2.Text = "V (voltage, V (volts)) ="
					.Lab_equs3.Text = "z (impedance, ohm) ="
					
				Case 40
					Call equations_text_true(3)
					.Lab_equs1.Text = "V (voltage, V (volts)) ="
					.Lab_equs2.Text = "I (current, A (amp)) ="
					.Lab_equs3.Text = "z (impedance, ohm) ="
					
				Case 39
					' This is a two-label case like 48 to 51, so the higher labels keep any older
					' text unless equations_text_true deals with them.
					Call equations_text_true(2)
					.Lab_equs1.Text = "Y (admittance, ohm) ="
					.Lab_equs2.Text = "z (impedance, ohm) ="
					
					
				Case 38
					Call equations_text_true(4)
					' Cases 36 to 38 all take four inputs. The captions differ only in which
					' quantities appear and in what order.
					.Lab_equs1.Text = "@max (magnetic flux, webers) ="
					.Lab_equs2.Text = "l (vertical length of loop, m) ="
					.Lab_equs3.Text = "d (width of loop, m) ="
					.Lab_equs4.Text = "B (magnetic field) ="
					
				Case 37
					Call equations_text_true(4)
					.Lab_equs1.Text = "Vi (voltage induced, volts) ="
					.Lab_equs2.Text = "w (rate of rotation of loop, revs/s)="
					.Lab_equs3.Text = "@max (magnetic flux, webers) ="
					.Lab_equs4.Text = "t (time, s) ="
					
				Case 36
					Call equations_text_true(4)
					.Lab_equs1.Text = "Vi (voltage induced, volts) ="
					.Lab_equs2.Text = "B (magnetic field) ="
					.Lab_equs3.Text = "l (vertical length of loop, m) ="
					.Lab_equs4.Text = "v (velocity of conductor or magnet, m/s) ="
					
				Case 34
					' Case 34 follows case 36 in this list. No case handles 35, so calling with 35
					' runs no branch, and the form is not changed.
					Call equations_text_true(3)
					.Lab_equs1.Text = "Vi (voltage induced, volts) ="
					.Lab_equs2.Text = "N (number of turns of coil) ="
					.Lab_equs3.Text = "d@/dt (rate of change of flux) ="
					
				Case 33
					Call equations_text_true(4)
					.Lab_equs1.Text = "Fl (refers to a transverse force) ="
					.Lab_equs2.Text = "B (magnetic field) ="
					.Lab_equs3.Text = "l (conductor length, m) ="
					.Lab_equs4.Text = "I (current, amp) ="
					
				Case 32
					Call equations_text_true(4)
					.Lab_equs1.Text = "Fm (refers to the foce acting between two magnetic poles) ="
					.Lab_equs2.Text = "B (magnetic field) ="
					.Lab_equs3.Text = "A (surface area of one plate, m^2) ="
					.Lab_equs4.Text = "Uo (absolute permittivity constant of material) ="
					
				Case 31
					Call equations_text_true(3)
					.Lab_equs1.Text = "Wm (energy stored, J) ="
					.Lab_equs2.Text = "L (material inductance, henries) ="
					.Lab_equs3.Text = "I (current, amp) ="
					
				Case 30
					Call equations_text_true(4)
					.Lab_equs1.Text = "Wm (energy stored, J) ="
					.Lab_equs2.Text = "N (number of turns of coil) ="
					.Lab_equs3.Text = "I (current, amp) ="
					.Lab_equs4.Text = "@ (magnetic flux, webers) ="
					
				Case 29
					Call equations_text_true(3)
					.Lab_equs1.Text = "R (reluctance, ampere-turns per weber) ="
					.Lab_equs2.Text = "Fmot (magnetomotive force) ="
					.Lab_equs3.Text = "@ (magnetic flux, webers) ="
					
				Case 28
					Call equations_text_true(3)
					.Lab_equs1.Text = "Fmot (magnetomotive force) ="
					.Lab_equs2.Text = "N (number of turns of coil) ="
					.Lab_equs3.Text = "I (current, amp) ="
					
				Case 27
					' Case 27 writes four labels, so the count is 4. Changing one without the
					' other would leave the count and the captions out of step.
					Call equations_text_true(4)
					.Lab_equs1.Text = "H (magnetic field strength) ="
					.Lab_equs2.Text = "B (magnetic field) ="
					.Lab_equs3.Text = "Ur (relative magnetic permeability of the material, dimensionless) ="
					.Lab_equs4.Text = "Uo (permeability of free space, 4*pi*10^-7 henry per metre) ="
					
				Case 26 ' L
					Call equations_text_true(3)
					.Lab_equs1.Text = "L (material inductance, henries) ="
					.Lab_equs2.Text = "N (number of turns of coil) ="
					.Lab_equs3.Text = "R (reluctance, ampere-turns per weber) ="
					
				Case 25
					Call equations_text_true(4)
					.Lab_equs1.Text = "L (material inductance, henries) ="
					.Lab_equs2.Text = "N (number of turns of coil) ="
					.Lab_equs3.Text = "@ (magnetic flux, webers) ="
					.Lab_equs4.Text = "I (current, amp) ="
					
				Case 24
					Call equations_text_true(4)
					.Lab_equs1.Text = "@ (magnetic flux, webers) ="
					.Lab_equs2.Text = "N (number of turns of coil) ="
					.Lab_equs3.Text = "I (current, amp) ="
					.Lab_equs4.Text = "R (reluctance, ampere-turns per weber) ="
					
				Case 23 ' Reluctance
					' The captions here use F for magnetomotive force, while cases 28 and 29 use
					' Fmot. The caption text is free to differ between cases.
					Call equations_text_true(3)
					.Lab_equs1.Text = "@ (magnetic flux, webers) ="
					.Lab_equs2.Text = "F (magnetomotive force) ="
					.Lab_equs3.Text = "R (reluctance, ampere-turns per weber) ="
					
				Case 22
					Call equations_text_true(3)
					.Lab_equs1.Text = "B (magnetic field) ="
					.Lab_equs2.Text = "@ (magnetic flux, webers) ="
					.Lab_equs3.Text = "A (surface area, m^2) ="
					
				Case 21
					Call equations_text_true(3)
					.Lab_equs1.Text = "J (current density, amps/m^2) ="
					.Lab_equs2.Text = "I (current, amp) ="
					.Lab_equs3.Text = "A (surface area, m^2) ="
					
				Case 20
					Call equations_text_true(4)
					.Lab_equs1.Text = "W (electrical work, J) ="
					.Lab_equs2.Text = "I (current, amp) ="
					.Lab_equs3.Text = "R (resistance, ohm) ="
					.Lab_equs4.Text = "t (time, s) ="
					
				Case 19
					Call equations_text_true(4)
					.Lab_equs1.Text = "W (electrical work, J) ="
					.Lab_equs2.Text = "V (voltage, V volts) ="
					.Lab_equs3.Text = "R (resistance, ohm) ="
					.Lab_equs4.Text = "t (time, s) ="
					
				Case 18 ' Electrical work
					' Cases 18 to 20 all take four inputs: W and t, plus two of I, V and R.
					Call equations_text_true(4)
					.Lab_equs1.Text = "W (electrical work, J) ="
					.Lab_equs2.Text = "I (current, amp) ="
					.Lab_equs3.Text = "V (voltage, V volts)="
					.Lab_equs4.Text = "t (time, s) ="
					
				' From here the cases run in ascending order after the descending block above.
				' Because no case falls through, this layout has no effect on the result.
				Case 1
					' eeq is always 1 inside this case, so the count works out to 3 + 1 - 1 = 3.
					' That matches the three captions below.
					Call equations_text_true(3 + eeq - 1)
					.Lab_equs1.Text = "Reff (effective resistance, ohm) ="
					.Lab_equs2.Text = "R1 (resistance 1, ohm) ="
					.Lab_equs3.Text = "R2 (resistance 2, ohm) ="
					
				Case 2 ' Voltage divider
					' With eeq fixed at 2, this gives 3 + 2 - 1 = 4, which covers the four
					' captions. If the line were copied into another case, the expression would
					' give a different count there.
					Call equations_text_true(3 + eeq - 1)
					.Lab_equs1.Text = "E2 (voltage at point 2, V volts) ="
					.Lab_equs2.Text = "E (voltage at point 1, V volts)="
					.Lab_equs3.Text = "R1 (resistance 1, ohm) ="
					.Lab_equs4.Text = "R2 (resistance 2, ohm) ="
					
				Case 3 ' Current divider
					' Case 3 passes the literal 4, which gives the same count the expression in
					' case 2 works out to.
					Call equations_text_true(4)
					.Lab_equs1.Text = "I2 (current 2, amp) ="
					.Lab_equs2.Text = "I (current, amp) ="
					.Lab_equs3.Text = "R1 (resistance 1, ohm) ="
					.Lab_equs4.Text = "R2 (resistance 2, ohm) ="
					
				Case 4
					' Inside case 4, this evaluates to 3 + 4 - 4 = 3, matching the three captions.
					Call equations_text_true(3 + eeq - 4)
					.Lab_equs1.Text = "P (power, watts) ="
					.Lab_equs2.Text = "E (voltage, V volts) ="
					.Lab_equs3.Text = "I (current, amp) ="
					
				Case 5
					Call equations_text_true(3)
					.Lab_equs1.Text = "P (power, watts) ="
					.Lab_equs2.Text = "E (voltage, V volts) ="
					.Lab_equs3.Text = "R (resistance, ohm) ="
					
				Case 6
					Call equations_text_true(3)
					.Lab_equs1.Text = "P (power, watts) ="
					.Lab_equs2.Text = "R (resistance, ohm) ="
					.Lab_equs3.Text = "I (current, amp) ="
					
				Case 7
					' This works out to 3 + 7 - 7 = 3, the same as the literal 3 used in cases 5,
					' 6 and 8 to 11.
					Call equations_text_true(3 + eeq - 7)
					.Lab_equs1.Text = "Wc (energy stored in capacitor, J) ="
					.Lab_equs2.Text = "C (Capacitance, F (farad)) ="
					.Lab_equs3.Text = "E (voltage, V volts) ="
					
				Case 8
					Call equations_text_true(3)
					.Lab_equs1.Text = "Tc (capacitor time constant, s) ="
					.Lab_equs2.Text = "R (resistance, ohm) ="
					.Lab_equs3.Text = "C (Capacitance, F (farad)) ="
					
				Case 9
					Call equations_text_true(3)
					.Lab_equs1.Text = "q (capacitor charge, C (columbs))="
					.Lab_equs2.Text = "C (Capacitance, F (farad)) ="
					.Lab_equs3.Text = "E (voltage, V (volts))="
					
				Case 10
					Call equations_text_true(3)
					.Lab_equs1.Text = "I (current, amp) ="
					.Lab_equs2.Text = "C (Capacitance, F (farad)) ="
					.Lab_equs3.Text = "dE/dt (voltage flux) ="
					
				Case 11
					Call equations_text_true(3)
					.Lab_equs1.Text = "Xc (reactance, ohm) ="
					.Lab_equs2.Text = "f (frequency, Hz) ="
					.Lab_equs3.Text = "C (Capacitance, F (farad)) ="
					
				Case 12
					' With eeq at 12, this gives 3 + 12 - 12 = 3 for three captions.
					Call equations_text_true(3 + eeq - 12)
					.Lab_equs1.Text = "EI (energy in inductor, J) ="
					.Lab_equs2.Text = "L (inductance, henry) ="
					.Lab_equs3.Text = "I (current, amp) ="
					
				Case 13
					Call equations_text_true(3)
					.Lab_equs1.Text = "TI (inductor time constant, s) ="
					.Lab_equs2.Text = "L (inductance, henry) ="
					.Lab_equs3.Text = "R (resistance, ohm) ="
					
				Case 14
					Call equations_text_true(3)
					.Lab_equs1.Text = "E (inductor voltage, V (volts)) ="
					.Lab_equs2.Text = "L (inductance, H (henry)) ="
					.Lab_equs3.Text = "dI/dt (rate of currrent change) ="
					
				Case 15
					Call equations_text_true(3)
					.Lab_equs1.Text = "Xl (inductive reactance, ohm) ="
					.Lab_equs2.Text = "f (frequency, Hz) ="
					.Lab_equs3.Text = "L (inductance, H (henry)) ="
					
				Case 16
					' With eeq at 16, this gives 3 + 16 - 16 = 3, matching the three captions
					' below.
					Call equations_text_true(3 + eeq - 16)
					.Lab_equs1.Text = "f (frequency, Hz) ="
					.Lab_equs2.Text = "L (inductance, H (henry)) ="
					.Lab_equs3.Text = "C (Capacitance, F (farad)) ="
					
				Case 17
					' With eeq at 17, this gives 4 + 17 - 17 = 4. This last case fills four
					' labels.
					Call equations_text_true(4 + eeq - 17)
					' Each caption here names two quantities, one outside the brackets and one
					' inside. That gives four labels covering both coils.
					.Lab_equs1.Text = "Es(Ns) (Es voltage, Ns no. turns secondary coil) ="
					.Lab_equs2.Text = "Ep(Np) (Ep voltage, Np no. turns primary coil) ="
					.Lab_equs3.Text = "Ns(Ip) (Ns no. turns secondary coil, Ip current primary coil) ="
					.Lab_equs4.Text = "Np(Is) (Np no. turns primary coil, Is current secondary coil) ="
			End Select
		End With
		' Exit Sub stops normal completion from running on into error1, which would otherwise call
		' error_pro even when no error occurred.
		Exit Sub
error1: 
		' After error_pro returns, the routine ends without Resume. Any captions left unwritten in
		' the chosen case stay as they were.
		error_pro(Err.Number)
	End Sub
	

End Module
