Public Class EquationTests
    ''' <summary>Opens the Equations tab and chooses the leaf at (category, position).</summary>
    Private Shared Function Choose(ByVal category As Integer, ByVal leaf As Integer) As MainForm
        Dim main As MainForm = Program.Start()
        strunit_set = "0.0000"
        main.tabmain.SelectedTab = main.Tabequations
        main.treeView1.SelectedNode = main.treeView1.Nodes(category).Nodes(leaf)
        Return main
    End Function

    ''' <summary>Types the values into the boxes from the first on, as a user does.</summary>
    Private Shared Sub Type(ByVal main As MainForm, ParamArray values() As String)
        Dim boxes() As TextBox = {main.TextBox_equ1, main.TextBox_equ2, main.TextBox_equ3, main.TextBox_equ4, main.TextBox_equ5, main.TextBox_equ6, main.TextBox_equ7, main.TextBox_equ8, main.TextBox_equ9}
        For i As Integer = 0 To values.Length - 1
            boxes(i).Text = values(i)
        Next
    End Sub

    ''' <summary>The text of result row k on the main window.</summary>
    Private Shared Function Row(ByVal main As MainForm, ByVal k As Integer) As String
        Return New Label() {main.lab_ans_11, main.lab_ans_21, main.lab_ans_31, main.lab_ans_41, main.lab_ans_51, main.lab_ans_61, main.lab_ans_71}(k - 1).Text
    End Function

    <Fact>
    Public Sub PhysicsLeafShowsItsBoxesAndSolvesEachOne()
        Dim main As MainForm = Choose(14, 0)
        Assert.Equal("Linear Motion, v = u + at", main.lab_equname.Text)
        Assert.Equal("t (time, s) =", main.Lab_equs4.Text)
        Assert.True(main.TextBox_equ4.Visible)
        Assert.False(main.TextBox_equ5.Visible)
        Assert.NotNull(main.picbox_equations.Image)
        ' v = u + at with u = 2, a = 3, t = 4; each row solves its box from the others.
        Type(main, "14", "2", "3", "4")
        Assert.Equal("v (velocity, m/s) =  14.0000", Row(main, 1))
        Assert.Equal("u (initial velocity, m/s) =  2.0000", Row(main, 2))
        Assert.Equal("a (acceleration, m/s^2) =  3.0000", Row(main, 3))
        Assert.Equal("t (time, s) =  4.0000", Row(main, 4))
        Assert.Equal("Linear Motion, v = u + at", main.lab_solution1.Text)
        main.tabmain.SelectedTab = main.Tabunits
    End Sub

    <Fact>
    Public Sub HeatLeafSolvesConductionThroughAPlate()
        Dim main As MainForm = Choose(13, 11)
        ' q = UA(T2 - T1): U = 10, A = 2, T1 = 300, T2 = 350 give 1000.
        Type(main, "1000", "10", "2", "300", "350")
        Assert.EndsWith("=  1000.0000", Row(main, 1))
        Assert.EndsWith("=  300.0000", Row(main, 4))
        Assert.EndsWith("=  350.0000", Row(main, 5))
        main.tabmain.SelectedTab = main.Tabunits
    End Sub

    <Fact>
    Public Sub PolytropicLeafSolvesBothVolumes()
        Dim main As MainForm = Choose(13, 23)
        ' P1 V1^n = P2 V2^n: V1 = 1, P2 = 2, V2 = 3 and n = 2 give P1 = 18.
        Type(main, "18", "1", "2", "3", "2")
        Assert.EndsWith("=  1.0000", Row(main, 2))
        Assert.EndsWith("=  3.0000", Row(main, 4))
        main.tabmain.SelectedTab = main.Tabunits
    End Sub

    <Fact>
    Public Sub ReactorLeafSolvesCstrVolume()
        Dim main As MainForm = Choose(15, 7)
        Assert.StartsWith("-ra (rate of disappearance", main.Lab_equs4.Text)
        ' V = Fao Xa/(-ra): 2 * 0.5 / 0.25 = 4.
        Type(main, "4", "2", "0.5", "0.25")
        Assert.StartsWith("Vcstr (Volume of reactor, m^3) =  4.0000", Row(main, 1))
        Assert.EndsWith("=  0.2500", Row(main, 4))
        main.tabmain.SelectedTab = main.Tabunits
    End Sub

    <Fact>
    Public Sub EngineSlipsGiveTheRightAnswers()
        ' Hmax = Vo^2 sin^2 a / 2g, Vo 20, a 0.5236 rad, g 9.81; leaf 49 labels its angle alike.
        Dim main As MainForm = Choose(14, 49)
        Dim angle As String = main.Lab_equs3.Text
        main.treeView1.SelectedNode = main.treeView1.Nodes(14).Nodes(48)
        Type(main, "5.096861577242144", "20", "0.5236", "9.81")
        Assert.Equal({"a (angle, radians) =", "h (vertical height, m) =  5.0969", "Vo (initial velocity, m/s) =  20.0000", "a (angle, radians) =  The Angle can not be Calculated for in this equation !!", "g (gravitational constant, 9.81 m/s^2) =  9.8100"},
                     {angle, Row(main, 1), Row(main, 2), Row(main, 3), Row(main, 4)})
        ' Leaves 45, 46, 50 and 51 label their launch angle alike.
        Dim angles As New List(Of String)
        For Each leaf As Integer In {45, 46, 50, 51}
            main.treeView1.SelectedNode = main.treeView1.Nodes(14).Nodes(leaf)
            angles.Add(If(leaf < 50, main.Lab_equs4.Text, main.Lab_equs3.Text))
        Next
        Assert.Equal({"a (angle, radians) =", "a (angle, radians) =", "a (angle, radians) =", "a (angle, radians) ="}, angles)
        ' h = Vo t sin a - g t^2/2, Vo 20, a 0.5236, g 9.81, h 3.964: t is 0.5387 or 1.5.
        main.treeView1.SelectedNode = main.treeView1.Nodes(14).Nodes(46)
        Type(main, "3.964", "20", "1", "0.5236", "9.81")
        Assert.Equal("t (time, s) =  0.538786585254571 or 1.49995372203433", Row(main, 3))
        ' t = Vo sin a / g and t = 2 Vo sin a / g, Vo 20, a 0.5236: the g row gives 9.81.
        main.treeView1.SelectedNode = main.treeView1.Nodes(14).Nodes(50)
        Type(main, CStr(20 * Math.Sin(0.5236) / 9.81), "20", "0.5236", "1")
        Assert.Equal("g (gravitational constant, 9.81 m/s^2) =  9.8100", Row(main, 4))
        main.treeView1.SelectedNode = main.treeView1.Nodes(14).Nodes(51)
        Type(main, CStr(40 * Math.Sin(0.5236) / 9.81), "20", "0.5236", "1")
        Assert.Equal("g (gravitational constant, 9.81 m/s^2) =  9.8100", Row(main, 4))
        ' Ca = Nao(1 - Xa)/(Vo(1 + Ea Xa)), Nao 10, Xa 0.5, Vo 2, Ea 0.2.
        main.treeView1.SelectedNode = main.treeView1.Nodes(15).Nodes(4)
        Type(main, "2.2727272727272725", "10", "0.5", "2", "0.2")
        Assert.Equal({"Ca (outlet concentration flowrate of A, kmol/m^3) =  2.2727", "=  10.0000", "=  2.0000", "=  0.2000"}, {Row(main, 1), Right(Row(main, 2), 10), Right(Row(main, 4), 9), Right(Row(main, 5), 9)})
        ' Ca = Cao(1 - Xa)/(1 + Ea Xa), Cao 10, Xa 0.5, Ea 0.2.
        main.treeView1.SelectedNode = main.treeView1.Nodes(15).Nodes(5)
        Type(main, "4.545454545454545", "10", "0.5", "0.2")
        Assert.Equal({"=  4.5455", "=  10.0000", "=  0.2000"}, {Right(Row(main, 1), 9), Right(Row(main, 2), 10), Right(Row(main, 4), 9)})
        ' Pipe: r 50 mm, t 10 mm, 100 to 80 degrees C, k 50.
        main.treeView1.SelectedNode = main.treeView1.Nodes(34).Nodes(1)
        Type(main, "50", "10", "100", "80", "50")
        Assert.Equal({"Surface temperature of outer wall,(Degrees C)", "Thermal Conductivity, k, (W/mK)", "Heat Flow per metre of pipe, (W/m)  -34462.1087"}, {main.Lab_equs4.Text, main.Lab_equs5.Text, Row(main, 1)})
        ' Sliding: mass 2, 0.5236 rad, 10 m, g 9.81.
        main.treeView1.SelectedNode = main.treeView1.Nodes(35).Nodes(5)
        Type(main, "2", "0.5236", "10", "9.81")
        Assert.Equal({"Acceleration of object,(m/s^2)  4.9050", "Time to slide down plane,(s)  2.0193"}, {Row(main, 1), Row(main, 2)})
        ' Cable towing: 1000 kg pulled by 2000 N up to 10 m/s.
        main.treeView1.SelectedNode = main.treeView1.Nodes(35).Nodes(0)
        Type(main, "1000", "2000", "10")
        Assert.Equal({"Acceleration of trailer, m/s^2  2.0000", "Time taken to reach velocity, s  5.0000", "Distance travelled, m  25.0000"}, {Row(main, 1), Row(main, 2), Row(main, 3)})
        ' Stopping 1000 kg from 20 m/s in 40 m, and 2 kg slowed from 10 to 4 m/s in 3 s.
        main.treeView1.SelectedNode = main.treeView1.Nodes(35).Nodes(1)
        Type(main, "1000", "20", "40")
        Assert.Equal({"Decceleration of object, m/s^2  -5.0000", "Force required to stop object, N  -5000.0000"}, {Row(main, 1), Row(main, 2)})
        main.treeView1.SelectedNode = main.treeView1.Nodes(35).Nodes(2)
        Type(main, "2", "10", "4", "3")
        Assert.Equal({"Acceleration of object, m/s^2  -2.0000", "Force acting on object, N  -4.0000"}, {Row(main, 1), Row(main, 2)})
        ' q0 = q1^2 q3 q2: 60 = 2^2 * 5 * 3.
        main.treeView1.SelectedNode = main.treeView1.Nodes(12).Nodes(19)
        Type(main, "60", "2", "3", "5")
        Assert.EndsWith("=  5.0000", Row(main, 4))
        ' 1.2 = 1 (1 + 0.5 * 0.4), and 2 = 6/(2 (1 + 0.5 * 1)): the rows solve each factor back.
        main.treeView1.SelectedNode = main.treeView1.Nodes(15).Nodes(2)
        Type(main, "1.2", "1", "0.5", "0.4")
        Assert.Equal({"=  0.5000", "=  0.4000"}, {Right(Row(main, 3), 9), Right(Row(main, 4), 9)})
        main.treeView1.SelectedNode = main.treeView1.Nodes(15).Nodes(11)
        Type(main, "2", "6", "2", "0.5", "1")
        Assert.Equal({"=  0.5000", "=  1.0000"}, {Right(Row(main, 4), 9), Right(Row(main, 5), 9)})
        ' 4 = 2 (5 - 6/2): each of the last three boxes comes back.
        main.treeView1.SelectedNode = main.treeView1.Nodes(15).Nodes(12)
        Type(main, "4", "2", "5", "6", "2")
        Assert.Equal({"=  5.0000", "=  6.0000", "=  2.0000"}, {Right(Row(main, 3), 9), Right(Row(main, 4), 9), Right(Row(main, 5), 9)})
        ' 1 = 1/((2 - 1)(1/2 + 1/2)): each resistance is 2 again.
        main.treeView1.SelectedNode = main.treeView1.Nodes(14).Nodes(19)
        Type(main, "1", "2", "2", "2")
        Assert.Equal({"=  2.0000", "=  2.0000"}, {Right(Row(main, 3), 9), Right(Row(main, 4), 9)})
        ' 4 = 6/2 + 1.
        main.treeView1.SelectedNode = main.treeView1.Nodes(14).Nodes(22)
        Type(main, "4", "6", "2")
        Assert.EndsWith("=  6.0000", Row(main, 2))
        ' nb/na = sin a/sin b: the angles 0.5 and 0.3 come back.
        main.treeView1.SelectedNode = main.treeView1.Nodes(14).Nodes(28)
        Type(main, CStr(Math.Sin(0.5) / Math.Sin(0.3)), "1", "0.5", "0.3")
        Assert.Equal({"=  0.5000", "=  0.3000"}, {Right(Row(main, 3), 9), Right(Row(main, 4), 9)})
        ' 4 = (1/1 (5^2 - 3^2))^0.5: the last box gives the negative root, -3.
        main.treeView1.SelectedNode = main.treeView1.Nodes(14).Nodes(34)
        Type(main, "4", "1", "1", "5", "3")
        Assert.EndsWith("=  -3.0000", Row(main, 5))
        ' Luminous flux = solid angle * intensity: 6 = 2 * 3.
        main.treeView1.SelectedNode = main.treeView1.Nodes(14).Nodes(55)
        Type(main, "6", "2", "3")
        Assert.Equal({"=  2.0000", "=  3.0000"}, {Right(Row(main, 2), 9), Right(Row(main, 3), 9)})
        ' 10 kg on ropes at 30 and 60 degrees: T1 = mg cos 60, T2 = mg cos 30.
        main.treeView1.SelectedNode = main.treeView1.Nodes(35).Nodes(4)
        Type(main, "10", CStr(Math.PI / 6), CStr(Math.PI / 3), "9.81")
        Assert.Equal({"Tension 1 in rope,(N)  49.0500", "Tension 2 in rope,(N)  84.9571", "Tension 3 in rope,(N)  98.1000"}, {Row(main, 1), Row(main, 2), Row(main, 3)})
        ' Fin of 0.1 and 0.05 m, both faces: 2 pi (0.1^2 - 0.05^2)/4, 80 degrees above the air.
        main.treeView1.SelectedNode = main.treeView1.Nodes(34).Nodes(3)
        Type(main, "0.1", "0.05", "100", "10", "50", "20", "20")
        Assert.Equal({"Surface Area for Heat Transfer,(m^2)  0.0118", "Stationary, Convection Free (W)  9.4248", "Moving, Convection Forced(W)  47.1239"}, {Row(main, 1), Row(main, 2), Row(main, 3)})
        ' tan a = r w^2/g and tan a = r/h: the first box gives the angle, atan 0.4587 and atan 0.5.
        main.treeView1.SelectedNode = main.treeView1.Nodes(14).Nodes(30)
        Type(main, "0.4", "2", "1.5", "9.81")
        Assert.EndsWith("=  0.4301", Row(main, 1))
        main.treeView1.SelectedNode = main.treeView1.Nodes(14).Nodes(31)
        Type(main, "0.4", "1", "2")
        Assert.EndsWith("=  0.4636", Row(main, 1))
        ' 2 kg on a plane at 30 degrees, pulled by 3 kg hanging: a = g (3 - 2 sin 30)/5.
        main.treeView1.SelectedNode = main.treeView1.Nodes(35).Nodes(8)
        Type(main, "2", "3", "0.5236", "9.81")
        Assert.Equal({"Acceleration of blocks,(m/s^2)  3.9240", "Tension in rope,(N)  17.6580"}, {Row(main, 1), Row(main, 2)})
        ' Plates of 0.1 m at k 1, 0.5 and 2 on 2 m^2, 20 to 100 degrees C: the interfaces lie at 77.14 and 31.43.
        main.treeView1.SelectedNode = main.treeView1.Nodes(34).Nodes(0)
        Type(main, "1", "0.5", "2", "0.1", "0.1", "0.1", "20", "100", "2")
        Assert.Equal({"  77.1429", "  31.4286"}, {Right(Row(main, 6), 9), Right(Row(main, 7), 9)})
        ' Counter flow, 150 to 90 against 20 to 60: the ends differ by 90 and 70.
        main.treeView1.SelectedNode = main.treeView1.Nodes(32).Nodes(9)
        Type(main, "150", "90", "20", "60")
        Assert.EndsWith("  " & Format(20 / Math.Log(90 / 70), "0.0000"), Row(main, 2))
        ' 1 kg vessel at 0.5 and 2 kg fluid at 4.19 from 20 to 80 degrees C, on to 100 and 10 % boiled at 2257.
        main.treeView1.SelectedNode = main.treeView1.Nodes(32).Nodes(0)
        Type(main, "1000", "20", "80", "0.5", "2000", "4.19", "10", "100", "2257")
        Assert.Equal({"Total Heat, J  532800.0000", "At Boil temperature, additional heat for vessel, J  10000.0000", "At Boil temperature, additional heat for Fluid, J  167600.0000", "Latent Heat Required for Fliud, J  451400.0000", "Total Heat Required for Boiling, J  1161800.0000"},
                     {Row(main, 3), Row(main, 4), Row(main, 5), Row(main, 6), Row(main, 7)})
        ' 2 moles are 1.2044283E+24 atoms; vapour density 12 = 24/2; 25 g in 75 g of solvent is 25 %.
        main.treeView1.SelectedNode = main.treeView1.Nodes(36).Nodes(5)
        Type(main, "2", "1.2044283E+24")
        Assert.Equal({"Mole=  2.0000", "Atom=  1204428300000000000000000.0000"}, {Row(main, 1), Row(main, 2)})
        main.treeView1.SelectedNode = main.treeView1.Nodes(36).Nodes(22)
        Type(main, "12", "24", "2")
        Assert.EndsWith(" 2.0000", Row(main, 3))
        main.treeView1.SelectedNode = main.treeView1.Nodes(36).Nodes(23)
        Type(main, "25", "75")
        Assert.EndsWith(" 25.0000", Row(main, 1))
        main.tabmain.SelectedTab = main.Tabunits
    End Sub

    <Fact>
    Public Sub SituationProblemGivesItsResults()
        Dim main As MainForm = Choose(32, 11)
        Assert.Equal("Enter Length at temperature t1, l(mm)", main.Lab_equs1.Text)
        Assert.False(main.TextBox_equ5.Visible)
        ' 1000 mm at 0.000012 per degree, from 20 to 70 degrees C.
        Type(main, "1000", "0.000012", "20", "70")
        Assert.Equal("Temperature difference, Degrees C   50.0000", Row(main, 1))
        Assert.Equal("Final Length, MM  1000.6000", Row(main, 2))
        main.tabmain.SelectedTab = main.Tabunits
    End Sub

    <Fact>
    Public Sub BoxThatIsNotANumberGivesTheErrorMessage()
        Dim main As MainForm = Choose(14, 4)
        Type(main, "6", "2", "3")
        Assert.EndsWith("=  6.0000", Row(main, 1))
        main.TextBox_equ2.Text = "two"
        Assert.Equal("Error! Check Data entry and try again", Row(main, 1))
        Assert.Equal("Error! Check Data entry and try again", Row(main, 3))
        main.tabmain.SelectedTab = main.Tabunits
    End Sub

    <Fact>
    Public Sub RepeatedLeafTakesTheLabelsOfTheFirst()
        ' The second "Vi = N(d@/dt)" has a solve case and the labels of the first.
        Dim main As MainForm = Choose(12, 34)
        Assert.Equal("N (number of turns of coil) =", main.Lab_equs2.Text)
        main.TextBox_equ2.Text = "4"
        main.TextBox_equ3.Text = "2.5"
        main.TextBox_equ1.Text = "7"
        Assert.EndsWith("=  " & Format(10, strunit_set), Row(main, 1))
        main.tabmain.SelectedTab = main.Tabunits
    End Sub

    ''' <summary>
    ''' Each row is a rule of the leaf-to-engine lists: the setup code labels the boxes, the solve
    ''' code gives row 1 from the other boxes.
    ''' </summary>
    <Theory>
    <InlineData(12, 4, "P (power, watts) =", "0,6,4", "9.0000")>
    <InlineData(12, 17, "W (electrical work, J) =", "0,2,3,4", "24.0000")>
    <InlineData(12, 18, "W (electrical work, J) =", "0,6,4,2", "18.0000")>
    <InlineData(12, 22, "@ (magnetic flux, webers) =", "0,12,4", "3.0000")>
    <InlineData(12, 54, "C (capacitance, farad) =", "0,1,1,1,2.718281828459045,1", "6.2832")>
    <InlineData(13, 7, "Q (quantity of heat transferred, J) =", "0,2,10,300,310", "200.0000")>
    <InlineData(13, 22, "P1 (absolute pressure initially, point 1, Pa) =", "0,2,4,3", "6.0000")>
    <InlineData(13, 25, "Mv (mass velocity, kg/(s.m^2) )=", "0,12,4", "3.0000")>
    <InlineData(13, 46, "COPc (Coefficient of performance Carnot cycle) =", "0,1,4", "1.3333")>
    <InlineData(14, 18, "f (focal length, m) =", "0,2,2", "1.0000")>
    <InlineData(14, 45, "s (displacement, m) =", "0,5,2,0", "10.0000")>
    <InlineData(14, 55, "Yv (Luminous flux) =", "0,3,4", "12.0000")>
    <InlineData(15, 6, "Fa (outlet molar flow of material A from the reactor, mol/s) =", "0,4,0.25", "3.0000")>
    Public Sub EachCategoryReachesItsEngineCase(ByVal category As Integer, ByVal leaf As Integer, ByVal label As String, ByVal values As String, ByVal first As String)
        Dim main As MainForm = Choose(category, leaf)
        Assert.Equal(label, main.Lab_equs1.Text)
        Dim typed() As String = values.Split(","c)
        Assert.True(New TextBox() {main.TextBox_equ1, main.TextBox_equ2, main.TextBox_equ3, main.TextBox_equ4, main.TextBox_equ5, main.TextBox_equ6, main.TextBox_equ7}(typed.Length - 1).Visible)
        Assert.False(New TextBox() {main.TextBox_equ1, main.TextBox_equ2, main.TextBox_equ3, main.TextBox_equ4, main.TextBox_equ5, main.TextBox_equ6, main.TextBox_equ7}(typed.Length).Visible)
        Type(main, typed)
        Assert.Equal(label & "  " & first, Row(main, 1))
        main.tabmain.SelectedTab = main.Tabunits
    End Sub

    <Fact>
    Public Sub TextAnswersOfPhysicsShowAsText()
        ' h = -gt^2/2 solved for t gives a +/- root; s = ut + 0.5at^2 solved for t gives two roots.
        Dim main As MainForm = Choose(14, 53)
        Type(main, "-19.62", "9.81", "2")
        Assert.EndsWith("=  + - 2", Row(main, 3))
        main.treeView1.SelectedNode = main.treeView1.Nodes(14).Nodes(2)
        Type(main, "10", "0", "5", "2")
        Assert.Equal("t (time, s) =  -2 or 2", Row(main, 4))
        main.tabmain.SelectedTab = main.Tabunits
    End Sub
End Class
