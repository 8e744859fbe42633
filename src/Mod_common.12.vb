' Solves simple three-term relations for one unknown and sets up the input prompts of the equation
' form. sf3 treats its first three arguments as val0 = val1 * val2, and sd3 treats them as val0 =
' val1 / val2. The flags b_ans_1, b_ans_2 and b_ans_3 are read here but not set here, and they
' choose which term is computed. The answer goes into the shared variable sum1. heat_eq takes an
' equation number, writes a caption for each input onto MainForm's Lab_equs labels, and passes the
' number of labels in use to equations_text_true.
Option Strict Off
Option Explicit On
Partial Module mod_common
	
	''' <summary>
	''' Solves val0 = val1 * val2 for the term the flag selects. For example, with val1 = 3, val2 =
	''' 4 and b_ans_1 set, sum1 becomes 12. With val0 = 12, val2 = 4 and b_ans_2 set, sum1 becomes
	''' 3. The argument standing for the unknown is never read, so any number can be passed in its
	''' place.
	''' </summary>
	Public Sub sf3(val0 As Double, val1 As Double, val2 As Double, Optional val3 As Double = 1, Optional val4 As Double = 1, Optional val5 As Double = 1)
		
        ' Any runtime error in the arithmetic or the conversions jumps to the error_pro label.
        ' Dividing a Double by zero does not raise an error by itself; it gives infinity, or NaN
        ' for 0 / 0.
        On Error GoTo error_pro
		
		With MainForm.DefInstance
			
			' The flags are tested in the order 1, 2, 3, so if more than one is True the first one
			' wins. If none is True, sum1 keeps the value it had before the call.
			If b_ans_1 Then
				' The product is turned into text with CStr and read back with CDbl before it is
				' stored, so sum1 holds the value parsed from that string form.
				sum1 = CDbl(CStr(val1 * val2))
			ElseIf b_ans_2 Then 
				' Solving for val1 as val0 / val2. A zero val2 gives infinity here instead of an
				' error.
				sum1 = CDbl(CStr(val0 / val2))
			ElseIf b_ans_3 Then 
				' Solving for val2 as val0 / val1. For example, with val0 = 12 and val1 = 3 the
				' result is 4.
				sum1 = CDbl(CStr(val0 / val1))
			End If
			
		End With
		
		' Exit Sub keeps the normal path from falling through into the handler below.
		Exit Sub
error_pro: 
		' Reports the failure through error_pro with argument 0. sum1 is only assigned after both
		' conversions succeed, so a failure there leaves sum1 at its earlier value.
		Call error_pro(0)
		
	End Sub
	
    ''' <summary>
    ''' Same pattern as sf3, but for the quotient val0 = val1 / val2. For example, with val1 = 12,
    ''' val2 = 4 and b_ans_1 set, sum1 becomes 3. The flag priority and the case where no flag is
    ''' set work the same as in sf3.
    ''' </summary>
    Public Sub sd3(val0 As Double, val1 As Double, val2 As Double, Optional val3 As Double = 1, Optional val4 As Double = 1, Optional val5 As Double = 1)
		
        On Error GoTo error_pro
		
		With MainForm.DefInstance
			
			' Flags are checked in the order 1, 2, 3, and the first True flag decides the branch.
			If b_ans_1 Then
				' Gives val0 as val1 / val2. A zero val2 gives infinity rather than raising an
				' error.
				sum1 = CDbl(CStr(val1 / val2))
			ElseIf b_ans_2 Then 
				' Gives val1 as val0 * val2. For example, 3 * 4 = 12 recovers the dividend.
				sum1 = CDbl(CStr(val0 * val2))
			ElseIf b_ans_3 Then 
				' Gives val2 as val1 / val0. The operands are in the opposite order to the b_ans_1
				' branch; for example, 12 / 3 = 4.
				sum1 = CDbl(CStr(val1 / val0))
			End If
			
		End With
		
		Exit Sub
error_pro: 
		' As in sf3, only errors raised in the body above reach this call, because the normal path
		' leaves at Exit Sub.
		Call error_pro(0)
		
	End Sub
	
    ''' <summary>
    ''' Maps an equation number onto captions for MainForm's Lab_equs1 to Lab_equs5. Each branch
    ''' writes one caption per input and calls equations_text_true with a count. In every branch
    ''' that count equals the number of labels written, which is 3, 4 or 5. The cases cover 1 to 47;
    ''' any other number matches nothing, and the labels keep their old text.
    ''' </summary>
    Public Sub heat_eq(ByVal heq As Integer)
		
		' filename is assigned the same value for every heq before the Select, so it changes even
		' when no case matches.
		filename = "\picclear.wmf"
		
		' names of equations
		With MainForm.DefInstance
			' The cases run from 47 down to 26 and then from 1 up to 25. Each value appears once,
			' so the order of the branches does not affect which one runs.
			Select Case heq
				Case 47
					' Th and Tc take the opposite label positions from case 44, so the two
					' equations expect their temperatures in different input slots.
					equations_text_true(3)
					.Lab_equs1.Text = "COPc (Coefficient of performance Carnot cycle) ="
					.Lab_equs2.Text = "Tc (lower cycle temperature, kelvin K) ="
					.Lab_equs3.Text = "Th (upper cycle temperature, kelvin K) ="

				Case 46
					equations_text_true(4)
					.Lab_equs1.Text = "COP (Coefficient of performance) ="
					.Lab_equs2.Text = "h2 (specific enthalpy at point 2, kJ/kg) ="
					.Lab_equs3.Text = "h3 (specific enthalpy at point 3, kJ/kg) ="
					.Lab_equs4.Text = "h1 (specific enthalpy at point 1, kJ/kg) ="
				' Cases 45 and 42 share labels 1 and 3 and differ only in the second input, Qout
				' versus the refrigeration effect.
				Case 45
					.Lab_equs1.Text = "COP (Coefficient of performance) ="
					.Lab_equs2.Text = "Qout (heat (per kg of refrigerant), KJ/kg) ="
					.Lab_equs3.Text = "w (work done (per kg of refrigerant), KJ/kg) ="
					equations_text_true(3)
				Case 44
					equations_text_true(3)
					.Lab_equs1.Text = "COPc (Coefficient of performance Carnot cycle)="
					.Lab_equs2.Text = "Th (upper cycle temperature, kelvin K) ="
					.Lab_equs3.Text = "Tc (lower cycle temperature, kelvin K) ="
				Case 43
					.Lab_equs1.Text = "COP (Coefficient of performance) ="
					.Lab_equs2.Text = "h1 (specific enthalpy at point 1, kJ/kg) ="
					.Lab_equs3.Text = "h4 (specific enthalpy at point 4, kJ/kg) ="
					.Lab_equs4.Text = "h2 (specific enthalpy at point 2, kJ/kg) ="
					equations_text_true(4)
				Case 42
					.Lab_equs1.Text = "COP (Coefficient of performance) ="
					.Lab_equs2.Text = "Re (refrigeration effect, kJ/kg) ="
					.Lab_equs3.Text = "w (work done (per kg of refrigerant), KJ/kg) ="
					equations_text_true(3)
				Case 41
					.Lab_equs1.Text = "w (work done (per kg of refrigerant), KJ/kg) ="
					.Lab_equs2.Text = "h2 (specific enthalpy at point 2, kJ/kg) ="
					.Lab_equs3.Text = "h1 (specific enthalpy at point 1, kJ/kg) ="
					equations_text_true(3)
				Case 40
					.Lab_equs1.Text = "Qout (heat (per kg of refrigerant), KJ/kg) ="
					.Lab_equs2.Text = "h2 (specific enthalpy at point 2, kJ/kg) ="
					.Lab_equs3.Text = "h3 (specific enthalpy at point 3, kJ/kg) ="
					equations_text_true(3)
				Case 39
					.Lab_equs1.Text = "Ref (Refrigeration effect, KJ/Kg) ="
					.Lab_equs2.Text = "h1 (specific enthalpy at point 1, kJ/kg) ="
					.Lab_equs3.Text = "h4 (specific enthalpy at point 4, kJ/kg) ="
					equations_text_true(3)
				Case 38
					.Lab_equs1.Text = "v (specific volume of wet steam, m^3/kg) ="
					.Lab_equs2.Text = "x (dryness fraction) ="
					.Lab_equs3.Text = "vg (specific volume of saturated steam, m^3/kg) ="
					equations_text_true(3)
				Case 37
					.Lab_equs1.Text = "h (specific enthalpy of wet steam, kJ/kg) ="
					.Lab_equs2.Text = "hf (specific enthalpy of the saturated liquid, kJ/kg) ="
					.Lab_equs3.Text = "x (dryness fraction)  ="
					.Lab_equs4.Text = "hfg (specific latent heat of evaporation, kJ/kg) ="
					equations_text_true(4)
				Case 36
					.Lab_equs1.Text = "hg (specific enthalpy of the saturated vapour, kJ/kg) ="
					.Lab_equs2.Text = "hf (specific enthalpy of the saturated liquid, kJ/kg) ="
					.Lab_equs3.Text = "hfg (specific latent heat of evaporation, kJ/kg) ="
					equations_text_true(3)
				Case 35
					.Lab_equs1.Text = "Q (heat transfer to steam, kj) ="
					.Lab_equs2.Text = "m (mass, kg) ="
					.Lab_equs3.Text = "h2 (specific enthalpy at point 2, kJ/kg) ="
					.Lab_equs4.Text = "h1 (specific enthalpy at point 2, kJ/kg)  ="
					equations_text_true(4)
				Case 34
					.Lab_equs1.Text = "bi (Biot number, dimensionless) ="
					.Lab_equs2.Text = "h (film, heat transfer or convective heat transfer coefficient)="
					.Lab_equs3.Text = "s (characteristic length) ="
					.Lab_equs4.Text = "k (Thermal conductivity of the body) ="
					equations_text_true(4)
				Case 33 ' 33
					.Lab_equs1.Text = "Fo (Fourier number, dimensionless) ="
					.Lab_equs2.Text = "af (thermal diffusivity, m2/s) ="
					.Lab_equs3.Text = "tf (time, s) ="
					.Lab_equs4.Text = "s (length through which conduction occurs, m) ="
					equations_text_true(4)
				Case 32 '32
					.Lab_equs1.Text = "sc (Schmidt number, dimensionless) ="
					.Lab_equs2.Text = "v (kinematic viscosity, m^2/s) ="
					.Lab_equs3.Text = "D (mass diffusivity, m^2/s) ="
					equations_text_true(3)
				Case 31
					.Lab_equs1.Text = "st (stanton number) ="
					.Lab_equs2.Text = "h (convection heat transfer coefficient, W/m^2 C) ="
					.Lab_equs3.Text = "d (density of the fluid, kg/m^3) ="
					.Lab_equs4.Text = "cp (specific heat of the fluid, kJ/kg) ="
					.Lab_equs5.Text = "u (velocity of the fluid, m/s) ="
					equations_text_true(5)
				Case 30
					.Lab_equs1.Text = "sh (sherwood number, dimensionless) ="
					.Lab_equs2.Text = "hd (Mass-transfer coefficient, m/s) ="
					.Lab_equs3.Text = "x (characteristic length, m) ="
					.Lab_equs4.Text = "D (mass diffusivity, m^2/s) ="
					equations_text_true(4)
				Case 29
					.Lab_equs1.Text = "le (lewis number, dimensionless) ="
					.Lab_equs2.Text = "ai (thermal diffusivity, m2/s) ="
					.Lab_equs3.Text = "D (mass diffusivity, m^2/s) ="
					equations_text_true(3)
				Case 28
					.Lab_equs1.Text = "k (Knudsen number, dimensionless) ="
					.Lab_equs2.Text = "y (molecular mean free path length, m) ="
					.Lab_equs3.Text = "l (physical length scale, m) ="
					equations_text_true(3)
				Case 27
					.Lab_equs1.Text = "ai (thermal diffusivity, m2/s) ="
					.Lab_equs2.Text = "k (thermal conductivity, W/m K )="
					.Lab_equs3.Text = "d (desity of fluid, kg/m^3) ="
					.Lab_equs4.Text = "cp (specific heat capacity, J/kg K) ="
					equations_text_true(4)
				Case 26
					.Lab_equs1.Text = "Mv (mass velocity, kg/(s.m^2) )="
					.Lab_equs2.Text = "Mf (mass flowrate, kg/s) ="
					.Lab_equs3.Text = "A (cross-sectional area of flow, m^2) ="
					equations_text_true(3)
				' The captions are assigned out of label order. The resulting mapping is label 1
				' P, label 2 T, label 3 V, label 4 R and label 5 n, and this is the order in which
				' the inputs appear on the labels. It is the only branch that does not write its
				' labels in numeric order.
				Case 1
					.Lab_equs1.Text = "P (pressure of gas, Pa) ="
					.Lab_equs3.Text = "V (volume, m^3) ="
					.Lab_equs5.Text = "n (moles of gas, mol)="
					.Lab_equs2.Text = "T (absolute temperature, K) ="
					' The gas constant's numeric value appears only inside the caption text; this
					' routine stores no number for it.
					.Lab_equs4.Text = "R (gas constant, 8.314472 J/(K·mol)) ="
					equations_text_true(5)
				Case 2
					.Lab_equs1.Text = "D (density of material, kg/m^3) ="
					.Lab_equs2.Text = "m (mass of material, kg) ="
					.Lab_equs3.Text = "V (volume of material, m^3) ="
					equations_text_true(3)
				Case 3
					.Lab_equs1.Text = "n (moles of material, mol) ="
					.Lab_equs2.Text = "m (mass of material, g) ="
					.Lab_equs3.Text = "Mr (relative molecular weight) ="
					equations_text_true(3)
				Case 4
					.Lab_equs1.Text = "Ci (concentration, g/cm^3) ="
					.Lab_equs2.Text = "n (moles, mol) ="
					.Lab_equs3.Text = "Vi (volume, cm^3) ="
					equations_text_true(3)
				Case 5
					.Lab_equs1.Text = "Qc (Charge, C) ="
					.Lab_equs2.Text = "I (current, A) ="
					.Lab_equs3.Text = "t (time, s) ="
					equations_text_true(3)
				Case 6
					.Lab_equs1.Text = "P (pressure, Pa) ="
					.Lab_equs2.Text = "F (force, N) ="
					.Lab_equs3.Text = "A (area, m^2) ="
					equations_text_true(3)
				Case 7
					.Lab_equs1.Text = "W (work done for constant pressure process, J) ="
					.Lab_equs2.Text = "P (constant fluid pressure, Pa) ="
					.Lab_equs3.Text = "V (displaced volume, m^3) ="
					equations_text_true(3)
				Case 8
					.Lab_equs1.Text = "Q (quantity of heat transferred, J) ="
					.Lab_equs2.Text = "m (mass of material, kg) ="
					.Lab_equs3.Text = "c (specific heat capacity, J/(kg.K)) ="
					.Lab_equs4.Text = "T1 (inital temperature, K) ="
					.Lab_equs5.Text = "T2 (final temperature, K) ="
					equations_text_true(5)
				Case 9
					.Lab_equs1.Text = "Q (Latent Heat, J) ="
					.Lab_equs2.Text = "m (mass of material, kg) ="
					.Lab_equs3.Text = "L (Latent heat capacity, J/kg) ="
					equations_text_true(3)
				Case 10
					.Lab_equs1.Text = "Vol (material volumetric flowrate, m^3/s) ="
					.Lab_equs2.Text = "v (material velocity flowrate, m/s) ="
					.Lab_equs3.Text = "A (cross-sectional area of flow, m^2) ="
					equations_text_true(3)
				Case 11
					.Lab_equs1.Text = "M (material mass flowrate, kg/s) ="
					.Lab_equs2.Text = "v (material velocity flowrate, m/s)  ="
					.Lab_equs3.Text = "A (cross-sectional area of flow, m^2)  ="
					.Lab_equs4.Text = "D (material density, kg/m^3) ="
					equations_text_true(4)
				Case 12
					.Lab_equs1.Text = "q (heat transfer, W) ="
					.Lab_equs2.Text = "U (overall coefficient of heat transfer, W/(m^2.K)) ="
					.Lab_equs3.Text = "A (cross sectional area, m^2) ="
					.Lab_equs4.Text = "T1 (inital temperature, K) ="
					.Lab_equs5.Text = "T2 (final temperature, K) ="
					equations_text_true(5)
				' Cases 12 and 13 write the same five captions except label 2, which is U in case
				' 12 and h here.
				Case 13
					.Lab_equs1.Text = "q (heat transfer, W)="
					.Lab_equs2.Text = "h (overall coefficient of heat transfer, W/(m^2.K)) ="
					.Lab_equs3.Text = "A (cross sectional area, m^2) ="
					.Lab_equs4.Text = "T1 (inital temperature, K) ="
					.Lab_equs5.Text = "T2 (final temperature, K) ="
					equations_text_true(5)
				Case 14
					.Lab_equs1.Text = "Pr (Prandlts number, dimensionless) ="
					.Lab_equs2.Text = "u (dynamic viscosity, Pa s) ="
					.Lab_equs3.Text = "cp (specific heat capacity at constant pressure, J/kg K) ="
					.Lab_equs4.Text = "k (thermal conductivity, W/m K) ="
					equations_text_true(4)
				Case 15
					.Lab_equs1.Text = "U (overall heat transfer coefficient, W/m^2 K)="
					.Lab_equs2.Text = "hi (inner film heat transfer coefficient, W/m^2 K) ="
					.Lab_equs3.Text = "x (material thickness, m)="
					.Lab_equs4.Text = "k (thermal conductivity, W/m K) ="
					.Lab_equs5.Text = "ho (outer film heat transfer coefficient, W/m^2 K) ="
					equations_text_true(5)
				Case 16
					.Lab_equs1.Text = "Re (Reynolds number) ="
					.Lab_equs2.Text = "v (fluid velocity, m/s) ="
					.Lab_equs3.Text = "l (charateristic length (i.e. diameter for a pipe), m) ="
					.Lab_equs4.Text = "d (fluid density, kg/m^3) ="
					.Lab_equs5.Text = "u (fluid viscosity, Pa s) ="
					equations_text_true(5)
				Case 17
					.Lab_equs1.Text = "Nu (Nusselt number) ="
					.Lab_equs2.Text = "h(convection heat-transfer coefficient, W/ m^2 K) ="
					.Lab_equs3.Text = "l (charateristic length (i.e. diameter for a pipe), m) ="
					.Lab_equs4.Text = "k (thermal conductivity, W/m K) ="
					equations_text_true(4)
				Case 18
					.Lab_equs1.Text = "P1 (absolute pressure initially, point 1, Pa) ="
					.Lab_equs2.Text = "T1 (absolute temperature initially, point 1, K) ="
					.Lab_equs3.Text = "P2 (absolute pressure finally, point 2, Pa) ="
					.Lab_equs4.Text = "T2 (absolute temperature final, point 2, K) ="
					equations_text_true(4)
				Case 19
					.Lab_equs1.Text = "V1 (volume initially, point 1, m^3) ="
					.Lab_equs2.Text = "T1 (absolute temperature initially, point 1, K) ="
					.Lab_equs3.Text = "V2 (volume initially, point 1, m^3) ="
					.Lab_equs4.Text = "T2 (absolute temperature final, point 2, K) ="
					equations_text_true(4)
				Case 20
					.Lab_equs1.Text = "Q (heat transferred, J) ="
					.Lab_equs2.Text = "m (mass of material, kg) ="
					.Lab_equs3.Text = "cp (material heat capacity at constant pressure, J/kg K) ="
					.Lab_equs4.Text = "T1 (absolute temperature initially, point 1, K) ="
					.Lab_equs5.Text = "T2 (absolute temperature final, point 2, K) ="
					equations_text_true(5)
				' Cases 20 and 21 differ only in label 3, heat capacity at constant pressure in
				' case 20 and at constant volume here.
				Case 21
					.Lab_equs1.Text = "Q (heat transferred, J) ="
					.Lab_equs2.Text = "m (mass of material, kg) ="
					.Lab_equs3.Text = "cv (material heat capacity at constant volume, J/kg K) ="
					.Lab_equs4.Text = "T1 (absolute temperature initially, point 1, K) ="
					.Lab_equs5.Text = "T2 (absolute temperature final, point 2, K) ="
					equations_text_true(5)
				Case 22
					.Lab_equs1.Text = "R (gas constant) ="
					.Lab_equs2.Text = "cp (material heat capacity at constant pressure, J/kg K) ="
					.Lab_equs3.Text = "cv (material heat capacity at constant volume, J/kg K) ="
					equations_text_true(3)
				Case 23
					.Lab_equs1.Text = "P1 (absolute pressure initially, point 1, Pa) ="
					.Lab_equs2.Text = "V1 (absolute volume initially, point 1, m^3) ="
					.Lab_equs3.Text = "P2 (absolute pressure initially, point 1, Pa) ="
					.Lab_equs4.Text = "V2 (absolute volume final, point 2, m^3) ="
					equations_text_true(4)
				' Uses the four pressure and volume captions of case 23 and adds a fifth label for
				' the polytropic index n, so the count rises to 5.
				Case 24
					.Lab_equs1.Text = "P1 (absolute pressure initially, point 1, Pa) ="
					.Lab_equs2.Text = "V1 (absolute volume initially, point 1, m^3) ="
					.Lab_equs3.Text = "P2 (absolute pressure final, point 2, Pa) ="
					.Lab_equs4.Text = "V2 (absolute volume final, point 2, m^3) ="
					.Lab_equs5.Text = "n (polytropically expansion index, number value) ="
					equations_text_true(5)
				' Labels 2 and 3 match case 22; only the first caption changes, from gas constant
				' to adiabatic index.
				Case 25
					.Lab_equs1.Text = "y (adiabatic index) ="
					.Lab_equs2.Text = "cp (material heat capacity at constant pressure, J/kg K) ="
					.Lab_equs3.Text = "cv (material heat capacity at constant volume, J/kg K) ="
					equations_text_true(3)
			End Select
		End With
		
	End Sub
	
End Module
