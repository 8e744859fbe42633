' Maps a one-byte equation code to the input captions and picture file used for that equation on
' the main form. phy_eqs first resets the module-level filename to "\picclear.wmf". Inside a With
' on MainForm.DefInstance, a Select on the code picks one Case. That Case calls
' equations_text_true with the number of input rows it uses, writes that many Lab_equs captions,
' and usually replaces filename with a topic picture. Codes fall into two ranges: small integers
' from 1 to 51 for mechanics, electricity, optics, pendulum, spring and circular-motion topics,
' and character codes for light, radiation and falling or thrown-object topics. Nothing is
' returned; the results are the caption text on the form and the value left in filename.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic
Partial Module mod_common


	''' <summary>
	''' peq is a Byte, so only codes 0 to 255 can reach the Select. Code 0, any code above the
	''' highest character code used, and the numeric gaps 19, 28, 33, 41 and 47 match no Case. For
	''' those codes the form's captions stay as they were, and only the filename reset below takes
	''' effect.
	''' </summary>
	Public Sub phy_eqs(ByVal peq As Byte)
		' The reset must come before the Select. Cases without their own picture (every lettered
		' code, code 17 and any unmatched code) then keep this default rather than a picture left
		' in filename by an earlier call.
		filename = "\picclear.wmf"

		' DefInstance refers to the default MainForm, so every caption written below goes to that
		' one form instance.
		With MainForm.DefInstance
			' Character cases compare peq with Asc of a one-character string; for example,
			' Asc("A") is 65 and Asc("O") is 79. Numeric cases compare with the integer itself.
			' The lowest character code used, Asc("5"), is 53, which is above the highest numeric
			' case, 51, so the two ranges never select the same Case.
			Select Case peq
				' Each case passes equations_text_true the number of captions it then fills; here
				' that is 2, for Lab_equs1 and Lab_equs2. When editing a case, keep this count in
				' step with the labels actually written.
				Case Asc("O") 'Unstable Atoms (or Isotopes)
					equations_text_true(2)
					.Lab_equs1.Text = "Y (refers to Decay in lonizing radiation equations) ="
					.Lab_equs2.Text = "T (half life, time taken for half radioactive mass to decay) ="
				' The lettered codes run from "O" (79) down to "A" (65). None of them assigns
				' filename, so all of them show the \picclear.wmf default.
				Case Asc("N") 'Rate of Decay(General)
					equations_text_true(3)
					.Lab_equs1.Text = "A (No. of Atoms that disintegrates per unit time.)="
					.Lab_equs2.Text = "Y (decay) ="
					.Lab_equs3.Text = "N (number of radioactive atoms) ="
				Case Asc("M") 'Rate of decay (per second)
					equations_text_true(2)
					.Lab_equs1.Text = "A (No. of Atoms that disintegrates per unit time.) ="
					.Lab_equs2.Text = "-dn/dt (change in No. of radioactive atoms per change in time.) ="
				Case Asc("K") 'Radiant Exposure(w/m^2)
					equations_text_true(3)
					.Lab_equs1.Text = "He (radiant exposure, Ws/m^2) ="
					.Lab_equs2.Text = "Ee (Ee – irradiance, W/m^2) ="
					.Lab_equs3.Text = "t (time, s) ="
				Case Asc("J") 'Irradiance or Radiant flux density
					equations_text_true(3)
					.Lab_equs1.Text = "Ee (irradiance, W/m^2) ="
					.Lab_equs2.Text = "Ye (radiant power, W) ="
					.Lab_equs3.Text = "A2 (area of the surface, m^2) ="
				Case Asc("I") 'Radiance
					' Codes "I" and "C" are the lettered cases that use four rows, adding the
					' angle caption E1 to the three used elsewhere.
					equations_text_true(4)
					.Lab_equs1.Text = "Le (radiance, W/(sr m^2)) ="
					.Lab_equs2.Text = "Ie (radiant intensity, W) ="
					.Lab_equs3.Text = "A1 (area of the surface, m^2) ="
					.Lab_equs4.Text = "E1 (angle between the surface normal and the specified direction, radians) ="
				Case Asc("H") 'Radiant Energy(Light)
					equations_text_true(3)
					.Lab_equs1.Text = "Qe (radiant energy, quantity of radiation, J) ="
					.Lab_equs2.Text = "Ye (radiant power, W) ="
					.Lab_equs3.Text = "t (time, s) ="
				Case Asc("G") 'Radiant Intensity(radiation intensity)
					equations_text_true(3)
					.Lab_equs1.Text = "Ye (radiant energy, quantity of radiation, J) ="
					.Lab_equs2.Text = "Om (Omega symbol) ="
					.Lab_equs3.Text = "Ie (radiant intensity, W) ="
				Case Asc("E") 'Light Exposure (luminous energy)
					equations_text_true(3)
					.Lab_equs1.Text = "Hv (Light exposure) ="
					.Lab_equs2.Text = "Ev (illuminance) ="
					.Lab_equs3.Text = "t (time, s) ="
				Case Asc("D") 'Illuminance(luminous flux density)
					equations_text_true(3)
					.Lab_equs1.Text = "Ev (illuminance) ="
					.Lab_equs2.Text = "Yv (Luminous flux) ="
					.Lab_equs3.Text = "A2 (area of the surface, m^2) ="
				Case Asc("C") 'Luminance
					equations_text_true(4)
					.Lab_equs1.Text = "Lv (Luminance) ="
					.Lab_equs2.Text = "Iv (Luminance intensity) ="
					.Lab_equs3.Text = "A1 (area of the surface, m^2) ="
					.Lab_equs4.Text = "E1 (angle between the surface normal and the specified direction, radians) ="
				Case Asc("B") 'Luminous_energy(luminous flux)
					equations_text_true(3)
					.Lab_equs1.Text = "Qv (quantity of light, Luminous energy) ="
					.Lab_equs2.Text = "Yv (Luminous flux) ="
					.Lab_equs3.Text = "t (time, s) ="
				Case Asc("A") 'Luminosity
					equations_text_true(3)
					.Lab_equs1.Text = "Yv (Luminous flux) ="
					.Lab_equs2.Text = "Om (Omega symbol) ="
					.Lab_equs3.Text = "Iv (Luminance intensity) ="

				' Codes "?", ">" and "=" (63, 62 and 61) share the picture \hfallph.wmf and differ
				' only in which quantities they label.
				Case Asc("?") 'falling datas Vf = g*t & Vf² = 2gh
					equations_text_true(4)
					.Lab_equs1.Text = "V (velocity, m/s) ="
					.Lab_equs2.Text = "Vo (initial velocity, m/s) ="
					.Lab_equs3.Text = "g (gravitational constant, 9.81 m/s^2) ="
					.Lab_equs4.Text = "t (time, s) ="
					filename = "\hfallph.wmf"
				Case Asc(">")
					equations_text_true(3)
					.Lab_equs1.Text = "h (vertical height, m) ="
					.Lab_equs2.Text = "g (gravitational constant, 9.81 m/s^2) ="
					.Lab_equs3.Text = "t (time, s) ="
					filename = "\hfallph.wmf"
				Case Asc("=")
					equations_text_true(4)
					.Lab_equs1.Text = "s (displacement, m) ="
					.Lab_equs2.Text = "Vo (initial velocity, m/s) ="
					.Lab_equs3.Text = "h (vertical height, m) ="
					.Lab_equs4.Text = "g (gravitational constant, 9.81 m/s^2) ="
					filename = "\hfallph.wmf"

				' Codes ";" down to "5" (59 to 53) all use \vertph.wmf. Codes ";" and ":" write
				' the same four captions, so either code produces identical form text.
				Case Asc(";") 'Vf=Vo+g.t & h=Vo.t+½g.t² 
					equations_text_true(4)
					.Lab_equs1.Text = "t (time, s) ="
					.Lab_equs2.Text = "Vo (initial velocity, m/s) ="
					.Lab_equs3.Text = "a (angle, radians) ="
					.Lab_equs4.Text = "g (gravitational constant, 9.81 m/s^2) ="
					filename = "\vertph.wmf"
				Case Asc(":")
					equations_text_true(4)
					.Lab_equs1.Text = "t (time, s) ="
					.Lab_equs2.Text = "Vo (initial velocity, m/s) ="
					.Lab_equs3.Text = "a (angle, radians) ="
					.Lab_equs4.Text = "g (gravitational constant, 9.81 m/s^2) ="
					filename = "\vertph.wmf"

				Case Asc("9")
					equations_text_true(4)
					.Lab_equs1.Text = "s1 (displacement, m) ="
					.Lab_equs2.Text = "Vo (initial velocity, m/s) ="
					.Lab_equs3.Text = "a (angle, radians) ="
					.Lab_equs4.Text = "g (gravitational constant, 9.81 m/s^2) ="
					filename = "\vertph.wmf"

				Case Asc("8")
					equations_text_true(4)
					.Lab_equs1.Text = "h (vertical height, m) ="
					.Lab_equs2.Text = "Vo (initial velocity, m/s) ="
					.Lab_equs3.Text = "a (angle, radians) ="
					.Lab_equs4.Text = "g (gravitational constant, 9.81 m/s^2) ="
					filename = "\vertph.wmf"
				Case Asc("7")
					equations_text_true(4)
					.Lab_equs1.Text = "V (velocity, m/s) ="
					.Lab_equs2.Text = "Vo (initial velocity, m/s) ="
					.Lab_equs3.Text = "g (gravitational constant, 9.81 m/s^2) ="
					.Lab_equs4.Text = "h (vertical height, m) ="
					filename = "\vertph.wmf"

				' Code "6" is the only case in the \vertph.wmf group with five rows, so it passes
				' 5 and also fills Lab_equs5.
				Case Asc("6")
					equations_text_true(5)
					.Lab_equs1.Text = "h (vertical height, m) ="
					.Lab_equs2.Text = "Vo (initial velocity, m/s) ="
					.Lab_equs3.Text = "t (time, s) ="
					.Lab_equs4.Text = "a (angle, radians) ="
					.Lab_equs5.Text = "g (gravitational constant, 9.81 m/s^2) ="
					filename = "\vertph.wmf"
				Case Asc("5")
					equations_text_true(4)
					.Lab_equs1.Text = "s (displacement, m) ="
					.Lab_equs2.Text = "Vo (initial velocity, m/s) ="
					.Lab_equs3.Text = "t (time, s) ="
					.Lab_equs4.Text = "a (angle, radians) ="
					filename = "\vertph.wmf"


					'1 stone (no force)
				Case 1 '1 stone(Vf = Vo +t*a)
					' The numeric codes begin here. Codes 1 to 3 share \ph1stone.wmf, and each
					' labels a different set of four quantities drawn from v, u, a, t and s.
					equations_text_true(4)
					.Lab_equs1.Text = "v (velocity, m/s) ="
					.Lab_equs2.Text = "u (initial velocity, m/s) ="
					.Lab_equs3.Text = "a (acceleration, m/s^2) ="
					.Lab_equs4.Text = "t (time, s) ="
					filename = "\ph1stone.wmf"
				Case 2
					equations_text_true(4)
					.Lab_equs1.Text = "v (velocity, m/s) ="
					.Lab_equs2.Text = "u (initial velocity, m/s) ="
					.Lab_equs3.Text = "a (acceleration, m/s^2) ="
					.Lab_equs4.Text = "s (displacement, m) ="
					filename = "\ph1stone.wmf"
				Case 3
					equations_text_true(4)
					.Lab_equs1.Text = "s (displacement, m) ="
					.Lab_equs2.Text = "u (initial velocity, m/s) ="
					.Lab_equs3.Text = "a (acceleration, m/s^2) ="
					.Lab_equs4.Text = "t (time, s) ="
					filename = "\ph1stone.wmf"

					'----- Same vel./car dataset Vkm=Vmtrs*3600/1000 ph2car.wmf

				Case 4 'ph2car.wmf
					' Code 4 labels the three quantities v, s and t against the car picture
					' \ph2car.wmf.
					equations_text_true(3)
					.Lab_equs1.Text = "v (velocity, m/s) ="
					.Lab_equs2.Text = "s (displacement, m) ="
					.Lab_equs3.Text = "t (time, s) ="
					filename = "\ph2car.wmf"
				Case 5 'ph1force.wmf (m=F/a) test mass ball  (ph1force.wmf)
					' Codes 5 to 10 each pair one set of captions with its own picture file,
					' except that codes 9 and 11 share \ph1tor.wmf.
					equations_text_true(3)
					.Lab_equs1.Text = "F (Force, N) ="
					.Lab_equs2.Text = "m (mass, Kg) ="
					.Lab_equs3.Text = "a (acceleration, m/s^2) ="
					filename = "\ph1force.wmf"
				Case 6 'ph1accel.wmf (r = v²/a) test mass ball"
					equations_text_true(3)
					.Lab_equs1.Text = "a (acceleration, m/s^2) ="
					.Lab_equs2.Text = "v (velocity, m/s) ="
					.Lab_equs3.Text = "r (radius, m) ="
					filename = "\ph1accel.wmf"
				Case 7
					equations_text_true(3)
					.Lab_equs1.Text = "KE (kinetic energy, J) ="
					.Lab_equs2.Text = "m (mass, Kg) ="
					.Lab_equs3.Text = "v (velocity, m/s) ="
					filename = "\ph1ke.wmf"

				Case 8
					equations_text_true(4)
					.Lab_equs1.Text = "PE (potential energy, J) ="
					.Lab_equs2.Text = "m (mass, Kg) ="
					.Lab_equs3.Text = "g (gravitational acceleration, 9.81 m/s^2) ="
					.Lab_equs4.Text = "h (height, m) ="
					filename = "\ph1pe.wmf"
				Case 9
					equations_text_true(3)
					.Lab_equs1.Text = "T (torque, Nm) ="
					.Lab_equs2.Text = "F (Force, N) ="
					.Lab_equs3.Text = "s (displacement, m) ="
					filename = "\ph1tor.wmf"
				Case 10
					equations_text_true(3)
					.Lab_equs1.Text = "W (work, J) ="
					.Lab_equs2.Text = "F (Force, N) ="
					.Lab_equs3.Text = "s (displacement, m) ="
					filename = "\ph1work.wmf"
				Case 11
					' Code 11 reuses the torque picture from code 9, so two different equation
					' sets show the same image.
					equations_text_true(3)
					.Lab_equs1.Text = "P (power, W)="
					.Lab_equs2.Text = "T (torque, Nm)="
					.Lab_equs3.Text = "w (angular velocity, rads/s) ="
					filename = "\ph1tor.wmf"
				Case 12
					' For example, peq = 12 calls equations_text_true(5) and fills Lab_equs1 to
					' Lab_equs5 with F, G, m1, m2 and s. It also sets filename to \ph1fbod.wmf.
					' Codes 14 and 16 likewise use five rows: two charges, a constant and a
					' distance, plus the result.
					equations_text_true(5)
					.Lab_equs1.Text = "F (force, N) ="
					.Lab_equs2.Text = "G (gravitational force) ="
					.Lab_equs3.Text = "m1 (mass of object 1, kg) ="
					.Lab_equs4.Text = "m2 (mass of object 2, kg) ="
					.Lab_equs5.Text = "s (displacement, m) ="
					filename = "\ph1fbod.wmf"
				Case 13
					equations_text_true(3)
					.Lab_equs1.Text = "E (energy, J) ="
					.Lab_equs2.Text = "m (mass, kg) ="
					.Lab_equs3.Text = "c (Speed of light, m/s) ="
					filename = "\ph1ein.wmf"
				Case 14
					equations_text_true(5)
					.Lab_equs1.Text = "F (electrostatic force, N) ="
					.Lab_equs2.Text = "k (constant, 8.99 x 10^9 N m^2 / C^2) ="
					.Lab_equs3.Text = "q (charge of point q, Coulombs) ="
					.Lab_equs4.Text = "Q (charge of point Q, Coulombs) ="
					.Lab_equs5.Text = "r (distance between charges, m) ="
					filename = "\ph1plates.wmf"
				Case 15
					equations_text_true(4)
					.Lab_equs1.Text = "E (electric field, NC^-1="
					.Lab_equs2.Text = "k (constant, 8.99 x 10^9 N m^2 / C^2) ="
					.Lab_equs3.Text = "q (charge q, Coulombs) ="
					.Lab_equs4.Text = "r (distance between particle and electric field, m) ="
					filename = "\ph1point.wmf"
				Case 16
					equations_text_true(5)
					.Lab_equs1.Text = "U (potential engergy, J) ="
					.Lab_equs2.Text = "k (constant, 8.99 x 10^9 N m^2 / C^2) ="
					.Lab_equs3.Text = "q (charge at point q, Coulombs) ="
					.Lab_equs4.Text = "Q (charge at point Q, Coulombs) ="
					.Lab_equs5.Text = "r (distance between charges, m) ="
					filename = "\ph12elec.wmf"
				Case 17
					' Code 17 sets no filename, so it keeps the \picclear.wmf default from the top
					' of the procedure even though the electricity cases around it each set a
					' picture.
					equations_text_true(3)
					.Lab_equs1.Text = "E (electric field, N/C) ="
					.Lab_equs2.Text = "F (electric force, N) ="
					.Lab_equs3.Text = "Q (charge, Coulombs) ="
				Case 18
					equations_text_true(3)
					.Lab_equs1.Text = "V (potential difference, volts) ="
					.Lab_equs2.Text = "E (electric field, N/C) ="
					.Lab_equs3.Text = "d (plate separation, m) ="
					filename = "\ph1efi.wmf"

					'lens equation results
				Case 20
					' Code 19 has no case, so it falls through with only the filename reset. Codes
					' 20 to 23 all use \lequ.wmf and label different lens quantities.
					equations_text_true(3)
					.Lab_equs1.Text = "f (focal length, m) ="
					.Lab_equs2.Text = "v (distance to size of image, m) ="
					.Lab_equs3.Text = "u (distance to size of object, m) ="
					filename = "\lequ.wmf"
				Case 21
					equations_text_true(4)
					.Lab_equs1.Text = "f (focal length, m) ="
					.Lab_equs2.Text = "n (refractive index) ="
					.Lab_equs3.Text = "r1 (radius of curvature, m) ="
					.Lab_equs4.Text = "r2 (radius of curvature, m) ="
					filename = "\lequ.wmf"
				Case 22
					equations_text_true(3)
					.Lab_equs1.Text = "m (magnification factor) ="
					.Lab_equs2.Text = "I (image size, m) ="
					.Lab_equs3.Text = "R (size of the object, m) ="
					filename = "\lequ.wmf"
				Case 23
					equations_text_true(3)
					.Lab_equs1.Text = "m (magnification factor) ="
					.Lab_equs2.Text = "v (distance to size of image, m) ="
					.Lab_equs3.Text = "u (distance to size of object, m) ="
					filename = "\lequ.wmf"

					'Magnifying Lens results
				Case 24
					' Codes 24 and 25 write the same three captions and the same picture; their
					' text differs only in the spacing of the last caption.
					equations_text_true(3)
					.Lab_equs1.Text = "m (magnification factor) ="
					.Lab_equs2.Text = "s (range of vision, m) ="
					.Lab_equs3.Text = "f (focal length, m) ="
					filename = "\mlens.wmf"
				Case 25
					equations_text_true(3)
					.Lab_equs1.Text = "m (magnification factor) ="
					.Lab_equs2.Text = "s (range of vision, m) ="
					.Lab_equs3.Text = "f (focal length, m )="
					filename = "\mlens.wmf"

					'Microscope results
				Case 26
					' Code 26 is the five-row case of the \mscope.wmf group, while code 27 uses
					' three rows.
					equations_text_true(5)
					.Lab_equs1.Text = "m (magnification factor) ="
					.Lab_equs2.Text = "t (optical length of tube, m) ="
					.Lab_equs3.Text = "s (range of vision, m) ="
					.Lab_equs4.Text = "f1 (focal length, m) ="
					.Lab_equs5.Text = "f2 (focal length, m) ="
					filename = "\mscope.wmf"
				Case 27
					equations_text_true(3)
					.Lab_equs1.Text = "m (magnification factor) ="
					.Lab_equs2.Text = "m1 (magnification factor 1) ="
					.Lab_equs3.Text = "m2 (magnification factor 2) ="
					filename = "\mscope.wmf"

					'Plane Mirror
				Case 29
					' Code 29 calls neither equations_text_true nor any label setter, so only
					' filename changes. The captions and row count stay as whatever earlier code
					' left them.
					filename = "\pmirror.wmf"

					'Concave Mirror
				Case 30
					' Codes 30 and 31 each use their own picture; code 31 needs only two rows.
					equations_text_true(3)
					.Lab_equs1.Text = "f (focal length, m) ="
					.Lab_equs2.Text = "v (length lens to image, m) ="
					.Lab_equs3.Text = "u (length lens to object, m) ="
					filename = "\ccmirror.wmf"

					'Convex Mirror
				Case 31
					equations_text_true(2)
					.Lab_equs1.Text = "f (focal length, m) ="
					.Lab_equs2.Text = "r (radius of curvature, m) ="
					filename = "\cvmirror.wmf"

					'other
				Case 32 'lrefect.wmf
					' Code 32 uses four rows for the two indexes and two angles, with picture
					' \lrefect.wmf. Code 33 has no case and keeps the default picture.
					equations_text_true(4)
					.Lab_equs1.Text = "nb (refractive index of dense medium) ="
					.Lab_equs2.Text = "na (refractive index of thin medium) ="
					.Lab_equs3.Text = "sin a (refractive angle in thin medium, radians) ="
					.Lab_equs4.Text = "sin b (refractive angle in dense medium, radians) ="
					filename = "\lrefect.wmf"

				Case 34
					equations_text_true(3)
					' Codes 34 to 36 share \cpend.wmf, and codes 37 to 40 share \spend.wmf.
					.Lab_equs1.Text = "T (Period of oscillation, s) ="
					.Lab_equs2.Text = "h (pendulum height, m) ="
					.Lab_equs3.Text = "g (gravitational acceleration, m/s^2) ="
					filename = "\cpend.wmf"

				Case 35
					equations_text_true(4)
					.Lab_equs1.Text = "tan a (angle, radians) ="
					.Lab_equs2.Text = "r (radius, m) ="
					.Lab_equs3.Text = "w (angular velocity, rad/s) ="
					.Lab_equs4.Text = "g (gravitational acceleration, m/s^2) ="
					filename = "\cpend.wmf"

				Case 36
					equations_text_true(3)
					.Lab_equs1.Text = "tan a (angle, radians) ="
					.Lab_equs2.Text = "r (radius, m) ="
					.Lab_equs3.Text = "h (pendulum height, m) ="
					filename = "\cpend.wmf"

				Case 37
					equations_text_true(3)
					.Lab_equs1.Text = "T (Period of oscillation, s) ="
					.Lab_equs2.Text = "l (length, m) ="
					.Lab_equs3.Text = "g (gravitational acceralation 9.81, m/s^2) ="
					filename = "\spend.wmf"

				Case 38
					equations_text_true(4)
					' Code 38 labels its first row Vb, while code 39 labels it Vf; both captions
					' describe the velocity at point b.
					.Lab_equs1.Text = "Vb (velocity at point b, m/s) ="
					.Lab_equs2.Text = "b' (distance to point b', m) ="
					.Lab_equs3.Text = "g (gravitational constant, 9.81 m/s^2) ="
					.Lab_equs4.Text = "l (arm length, m) ="
					filename = "\spend.wmf"

				Case 39
					equations_text_true(5)
					.Lab_equs1.Text = "Vf (velocity at point b, m/s) ="
					.Lab_equs2.Text = "g (gravitational constant, 9.81 m/s^2) ="
					.Lab_equs3.Text = "l (arm length, m) ="
					.Lab_equs4.Text = "b' (distance to point b', m) ="
					.Lab_equs5.Text = "f (pendulum swing instantaneous, m) ="
					filename = "\spend.wmf"

				Case 40
					equations_text_true(5)
					' Code 40 is the last case of the \spend.wmf group; code 41 has no case.
					.Lab_equs1.Text = "Wke (kinetic energy at e, Nm) ="
					.Lab_equs2.Text = "m (mass, kg) ="
					.Lab_equs3.Text = "g (gravitational constant, 9.81 m/s^2) ="
					.Lab_equs4.Text = "b' (distance to point b', m) ="
					.Lab_equs5.Text = "l (arm length, m) ="
					filename = "\spend.wmf"

				Case 42
					equations_text_true(3)
					' Codes 42 to 46 share \ph1sprg.wmf; codes 44 and 45 use only two rows each.
					' Code 47 has no case.
					.Lab_equs1.Text = "T (period for string, s) ="
					.Lab_equs2.Text = "m (mass, kg) ="
					.Lab_equs3.Text = "k (spring stiffness factor) ="
					filename = "\ph1sprg.wmf"

				Case 43
					equations_text_true(3)
					.Lab_equs1.Text = "k (spring stiffness factor) ="
					.Lab_equs2.Text = "W (work, J) ="
					.Lab_equs3.Text = "det(l) (change in length, m) ="
					filename = "\ph1sprg.wmf"

				Case 44
					equations_text_true(2)
					.Lab_equs1.Text = "f (frequency, 1/s) ="
					.Lab_equs2.Text = "T (period for spring, s) ="
					filename = "\ph1sprg.wmf"

				Case 45
					equations_text_true(2)
					.Lab_equs1.Text = "w (angular velocity, 1/s) ="
					.Lab_equs2.Text = "f (frequency, 1/s) ="
					filename = "\ph1sprg.wmf"

				Case 46
					equations_text_true(3)
					.Lab_equs1.Text = "W (work, J) ="
					.Lab_equs2.Text = "k (spring stiffness factor) ="
					.Lab_equs3.Text = "m (mass, kg) ="
					filename = "\ph1sprg.wmf"

				Case 48
					equations_text_true(4)
					' Codes 48 to 51 share \ph1cent.wmf. Codes 48 and 49 both label centrifugal
					' force, one with angular velocity w and the other with velocity v.
					.Lab_equs1.Text = "Fc (centrifugal force, N) ="
					.Lab_equs2.Text = "m (mass, kg) ="
					.Lab_equs3.Text = "w (angular velocity, rad/s) ="
					.Lab_equs4.Text = "r (radius, m) ="
					filename = "\ph1cent.wmf"

				Case 49 'Fc =  (m ■ v ²)/r
					equations_text_true(4)
					.Lab_equs1.Text = "Fc (centrifugal force, N) ="
					.Lab_equs2.Text = "m (mass, kg) ="
					.Lab_equs3.Text = "v (velocity, m/s) ="
					.Lab_equs4.Text = "r (radius, m) ="
					filename = "\ph1cent.wmf"

				Case 50
					equations_text_true(3)
					.Lab_equs1.Text = "v (velocity, m/s) ="
					.Lab_equs2.Text = "r (radius, m) ="
					.Lab_equs3.Text = "n(frequency,Hz)="
					filename = "\ph1cent.wmf"

				Case 51
					equations_text_true(2)
					' Code 51 is the highest numeric case. Any larger code that is not one of the
					' character codes above ends the Select with no caption change.
					.Lab_equs1.Text = "w(m/s)="
					.Lab_equs2.Text = "n(frequency,Hz)="
					filename = "\ph1cent.wmf"
			End Select
		End With
	End Sub
End Module
