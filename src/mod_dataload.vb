' Fills MainForm's chemical-data panel from delimited text files in the program's datafiles
' folder, and loads, zooms, rotates and flips the picture in pb1. pro_fill_dat reads a chosen file
' once, adds the first field of each record to Combox_dataload, sets the captions and visible
' labels for that file's layout, then calls search_chemdat with the first listed name.
' search_chemdat reopens the same file, finds the record whose name matches without regard to
' case, and writes its fields into the value labels, showing "?" as N/A or No Data. For
' hbaldta.dat it also works out three values from coefficients at the temperatures typed in ptemp
' and vptemp. Both procedures use file number 1 and the shared field hfound, so each must close
' the file before the other opens it.
Option Strict Off
Option Explicit On
Module mod_dataload
    'Database loading routine
    ' *********************************************************************
    'database to be read directly
    ' *********************************************************************
    Dim hfound As String
    ''' <summary>
    ''' x tracks the position inside a record in pro_fill_dat's listing loops, and a value of 1
    ''' marks a name field. y counts the names added, but only the chemdata.dat and organicdata.txt
    ''' loops increase it.
    ''' </summary>
    Dim y As Integer, x As Integer
    ' The file pro_fill_dat last loaded, searched again when another compound is picked.
    Public chem_datafile As String

    ''' <summary>
    ''' datafile must start with a backslash and must equal one of the Case labels below exactly.
    ''' Select Case compares strings case-sensitively here, so any other spelling builds a path
    ''' without the separator and matches no branch.
    ''' </summary>
    Sub pro_fill_dat(ByVal datafile As String)
        System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor
        ' This handler covers only the FileOpen below. Once the open succeeds, On Error GoTo 0
        ' switches it off, so later runtime errors, such as an empty list at the end, leave the
        ' procedure as exceptions instead of reaching error_pro.
        On Error GoTo errhandler
        ' Set before the open, so chem_datafile names the requested file even when opening it
        ' fails.
        chem_datafile = datafile
        With MainForm.DefInstance
            .grpbox_chemical.Visible = True
            ' The loops below only add names, so clearing comes first. Without it, loading the
            ' same file again would append a second copy of the list.
            .Combox_dataload.Items.Clear()
            ' Called before the branches, each of which then sets Visible = True on just the
            ' caption and value labels its file layout uses.
            chemical_visible_false()
            ' File number 1 is fixed, and search_chemdat opens the same number. This handle must
            ' be closed before that call, because FileOpen refuses a number that is already open.
            FileOpen(1, Application.StartupPath + "\datafiles" + datafile, OpenMode.Input)
            On Error GoTo 0

            ' y and x are module fields, so both are reset on each call. x starts at 1 so that the
            ' very first field read is treated as a name.
            y = 0
            x = 1
            ' The branches differ in record length and labels. Setting x to -N after a name lets
            ' the next N fields pass before x is back at 1, so each record is N + 1 fields.
            ' Example for chemdata.dat: after the name x becomes -13, and 14 reads later it is 1
            ' again, giving 15 fields per record, the same fifteen fields the search reads.
            Select Case datafile
                Case "\chemdata.dat" 'properties of elements and inorganic compounds
                    While Not EOF(1)
                        ' Input takes one field at a time, ending at a comma or a line end, so
                        ' record boundaries come only from this field count and not from line
                        ' breaks.
                        Input(1, hfound)
                        If x = 1 Then
                            .Combox_dataload.Items.Add(hfound)
                            x = -14
                            y = y + 1
                        End If
                        x = x + 1
                    End While
                    With MainForm.DefInstance
                        ' This layout shows ten captions, chem_lab_1 to chem_lab_10, and ten value
                        ' labels, Label28 to Label37. search_chemdat fills the value labels from
                        ' Label37 downward.
                        .chem_lab_1.Visible = True
                        .chem_lab_2.Visible = True
                        .chem_lab_3.Visible = True
                        .chem_lab_4.Visible = True
                        .chem_lab_5.Visible = True
                        .chem_lab_6.Visible = True
                        .chem_lab_7.Visible = True
                        .chem_lab_8.Visible = True
                        .chem_lab_9.Visible = True
                        .chem_lab_10.Visible = True
                        .Label28.Visible = True
                        .Label29.Visible = True
                        .Label30.Visible = True
                        .Label31.Visible = True
                        .Label32.Visible = True
                        .Label33.Visible = True
                        .Label34.Visible = True
                        .Label35.Visible = True
                        .Label36.Visible = True
                        .Label37.Visible = True

                        .grpbox_chemical.Text = "Chemical Compound Properties"
                        .chem_lab_name.Text = "Properties of elements and inorganic compounds"
                        .chem_lab_1.Text = "Compound formula"
                        .chem_lab_2.Text = "Molecular Weight"
                        .chem_lab_3.Text = "Compound Colour"
                        .chem_lab_4.Text = "Compound Crystalline form"
                        .chem_lab_5.Text = "Compound Specific gravity"
                        .chem_lab_6.Text = "Compound melting point (degrees celius)"
                        .chem_lab_7.Text = "Compound boiling point (degrees celius)"
                        .chem_lab_8.Text = "Compound solubility 100 parts cold water"
                        .chem_lab_9.Text = "Compound solubility 100 parts hot water"
                        .chem_lab_10.Text = "Compound solubility 100 parts other reagents"
                    End With
                ' x = -10 gives 11 fields per record, matching the eleven Input calls in the
                ' organicdata.txt search.
                Case "\organicdata.txt"
                    While Not EOF(1)
                        Input(1, hfound)
                        If x = 1 Then
                            .Combox_dataload.Items.Add(hfound)
                            x = -10
                            y = y + 1
                        End If
                        x = x + 1
                    End While
                    With MainForm.DefInstance
                        .chem_lab_1.Visible = True
                        .chem_lab_2.Visible = True
                        .chem_lab_3.Visible = True
                        .chem_lab_4.Visible = True
                        .chem_lab_5.Visible = True
                        .chem_lab_6.Visible = True
                        .chem_lab_7.Visible = True
                        .chem_lab_8.Visible = True
                        .chem_lab_9.Visible = True
                        .chem_lab_10.Visible = True
                        .Label28.Visible = True
                        .Label29.Visible = True
                        .Label30.Visible = True
                        .Label31.Visible = True
                        .Label32.Visible = True
                        .Label33.Visible = True
                        .Label34.Visible = True
                        .Label35.Visible = True
                        .Label36.Visible = True
                        .Label37.Visible = True

                        .grpbox_chemical.Text = "Chemical Compound Properties"
                        .chem_lab_name.Text = "Properties of elements and organic compounds"
                        .chem_lab_1.Text = "Synonym"
                        .chem_lab_2.Text = "Formula"
                        .chem_lab_3.Text = "Moleculer Weight"
                        .chem_lab_4.Text = "Form and colour"
                        .chem_lab_5.Text = "Compound Specific gravity"
                        .chem_lab_6.Text = "Compound melting point (degrees celius)"
                        .chem_lab_7.Text = "Compound boiling point (degrees celius)"
                        .chem_lab_8.Text = "Compound solubility 100 parts cold water"
                        .chem_lab_9.Text = "Compound solubility 100 parts Alcohol"
                        .chem_lab_10.Text = "Compound solubility 100 parts Ether"
                    End With
                ' x = -6 gives 7 fields: a name and six values, shown in Label37 to Label32. y is
                ' not counted in this branch or in any later one.
                Case "\gases.txt"
                    While Not EOF(1)
                        Input(1, hfound)
                        If x = 1 Then
                            .Combox_dataload.Items.Add(hfound)
                            x = -6
                        End If
                        x = x + 1
                    End While
                    With MainForm.DefInstance
                        .grpbox_chemical.Text = "Chemical Compound Properties"
                        .chem_lab_name.Text = "Gas Properties"
                        .chem_lab_1.Visible = True
                        .chem_lab_2.Visible = True
                        .chem_lab_3.Visible = True
                        .chem_lab_4.Visible = True
                        .chem_lab_5.Visible = True
                        .chem_lab_6.Visible = True
                        .Label37.Visible = True
                        .Label36.Visible = True
                        .Label35.Visible = True
                        .Label34.Visible = True
                        .Label33.Visible = True
                        .Label32.Visible = True
                        .chem_lab_1.Text = "Density, kg/dm^3"
                        .chem_lab_2.Text = "Melting point, oC"
                        .chem_lab_3.Text = "Boiling point, oC"
                        .chem_lab_4.Text = "Therm. Cond., W/mK"
                        .chem_lab_5.Text = "Spec. Heat.,Cp, KJ/KgK"
                        .chem_lab_6.Text = "Spec. Heat.,Cv, KJ/KgK"
                    End With
                ' x = -5 gives 6 fields, a name and five values for Label37 to Label33.
                ' liquids.txt below uses the same record layout and labels, and only the panel
                ' title differs.
                Case "\solids.txt"
                    While Not EOF(1)
                        Input(1, hfound)
                        If x = 1 Then
                            .Combox_dataload.Items.Add(hfound)
                            x = -5
                        End If
                        x = x + 1
                    End While
                    With MainForm.DefInstance
                        .grpbox_chemical.Text = "Chemical Compound Properties"
                        .chem_lab_name.Text = "Solid Properties"
                        .chem_lab_1.Visible = True
                        .chem_lab_2.Visible = True
                        .chem_lab_3.Visible = True
                        .chem_lab_4.Visible = True
                        .chem_lab_5.Visible = True
                        .Label37.Visible = True
                        .Label36.Visible = True
                        .Label35.Visible = True
                        .Label34.Visible = True
                        .Label33.Visible = True
                        .chem_lab_1.Text = "Density, kg/dm^3"
                        .chem_lab_2.Text = "Melting point, oC"
                        .chem_lab_3.Text = "Boiling point, oC"
                        .chem_lab_4.Text = "Therm. Cond., W/mK"
                        .chem_lab_5.Text = "Spec. Heat., KJ/KgK"
                    End With
                Case "\liquids.txt"
                    While Not EOF(1)
                        Input(1, hfound)
                        If x = 1 Then
                            .Combox_dataload.Items.Add(hfound)
                            x = -5
                        End If
                        x = x + 1
                    End While
                    With MainForm.DefInstance
                        .grpbox_chemical.Text = "Chemical Compound Properties"
                        .chem_lab_name.Text = "Liquid Properties"
                        .chem_lab_1.Visible = True
                        .chem_lab_2.Visible = True
                        .chem_lab_3.Visible = True
                        .chem_lab_4.Visible = True
                        .chem_lab_5.Visible = True
                        .Label37.Visible = True
                        .Label36.Visible = True
                        .Label35.Visible = True
                        .Label34.Visible = True
                        .Label33.Visible = True
                        .chem_lab_1.Text = "Density, kg/dm^3"
                        .chem_lab_2.Text = "Melting point, oC"
                        .chem_lab_3.Text = "Boiling point, oC"
                        .chem_lab_4.Text = "Therm. Cond., W/mK"
                        .chem_lab_5.Text = "Spec. Heat., KJ/KgK"
                    End With
                ' Records of 7 fields. The search shows the six fields after the name under these
                ' six captions.
                Case "\therm1.dat"
                    While Not EOF(1)
                        Input(1, hfound)
                        If x = 1 Then
                            .Combox_dataload.Items.Add(hfound)
                            x = -6
                        End If
                        x = x + 1
                    End While
                    With MainForm.DefInstance
                        .grpbox_chemical.Text = "Chemical Compound Properties"
                        .chem_lab_name.Text = "Thermodynamic Data Compound"
                        .chem_lab_1.Visible = True
                        .chem_lab_2.Visible = True
                        .chem_lab_3.Visible = True
                        .chem_lab_4.Visible = True
                        .chem_lab_5.Visible = True
                        .chem_lab_6.Visible = True
                        .Label37.Visible = True
                        .Label36.Visible = True
                        .Label35.Visible = True
                        .Label34.Visible = True
                        .Label33.Visible = True
                        .Label32.Visible = True
                        .chem_lab_1.Text = "Formula"
                        .chem_lab_2.Text = "State"
                        .chem_lab_3.Text = "Enthalpy, KJmol^-1"
                        .chem_lab_4.Text = "Gibbs free energy, KJmol^-1"
                        .chem_lab_5.Text = "Density, Kg/dm^3"
                        .chem_lab_6.Text = "Heat Capacity, JK^-1mol^-1"
                    End With
                ' Records of 6 fields. The search for this file shows the name itself in Label37
                ' and the next five fields in Label36 to Label32, so six labels come from six
                ' fields.
                Case "\therm.dat"
                    While Not EOF(1)
                        Input(1, hfound)
                        If x = 1 Then
                            .Combox_dataload.Items.Add(hfound)
                            x = -5
                        End If
                        x = x + 1
                    End While
                    With MainForm.DefInstance
                        .grpbox_chemical.Text = "Chemical Compound Properties"
                        .chem_lab_name.Text = "Thermodynamic Data Element"
                        .chem_lab_1.Visible = True
                        .chem_lab_2.Visible = True
                        .chem_lab_3.Visible = True
                        .chem_lab_4.Visible = True
                        .chem_lab_5.Visible = True
                        .chem_lab_6.Visible = True
                        .Label37.Visible = True
                        .Label36.Visible = True
                        .Label35.Visible = True
                        .Label34.Visible = True
                        .Label33.Visible = True
                        .Label32.Visible = True
                        .chem_lab_1.Text = "Formula"
                        .chem_lab_2.Text = "State"
                        .chem_lab_3.Text = "Enthalpy, KJmol^-1"
                        .chem_lab_4.Text = "Gibbs free energy, KJmol^-1"
                        .chem_lab_5.Text = "Density, Kg/dm^3"
                        .chem_lab_6.Text = "Heat Capacity, JK^-1mol^-1"
                    End With
                ' x = -23 gives 24 fields per listed name. This file's search works differently
                ' from the others: it compares every field with the chosen name, not only the
                ' fields at record starts.
                Case "\hbaldta.dat"
                    While Not EOF(1)
                        Input(1, hfound)
                        If x = 1 Then

                            .Combox_dataload.Items.Add(hfound)
                            x = -23
                        End If
                        x = x + 1
                    End While

                    With MainForm.DefInstance
                        ' This layout adds the temperature inputs ptemp and vptemp and the cname
                        ' label, and shows sixteen value labels: Label23 to Label37, plus Label7.
                        .Label10.Visible = True
                        .Label8.Visible = True
                        .ptemp.Visible = True
                        .Label9.Visible = True
                        .vptemp.Visible = True
                        .cname.Visible = True
                        .chem_lab_1.Visible = True
                        .chem_lab_2.Visible = True
                        .chem_lab_3.Visible = True
                        .chem_lab_4.Visible = True
                        .chem_lab_5.Visible = True
                        .chem_lab_6.Visible = True
                        .chem_lab_7.Visible = True
                        .chem_lab_8.Visible = True
                        .chem_lab_9.Visible = True
                        .chem_lab_10.Visible = True
                        .chem_lab_11.Visible = True
                        .chem_lab_12.Visible = True
                        .chem_lab_13.Visible = True
                        .chem_lab_14.Visible = True
                        .chem_lab_15.Visible = True
                        .chem_lab_16.Visible = True
                        .Label7.Visible = True
                        .Label23.Visible = True
                        .Label24.Visible = True
                        .Label25.Visible = True
                        .Label26.Visible = True
                        .Label27.Visible = True
                        .Label28.Visible = True
                        .Label29.Visible = True
                        .Label30.Visible = True
                        .Label31.Visible = True
                        .Label32.Visible = True
                        .Label33.Visible = True
                        .Label34.Visible = True
                        .Label35.Visible = True
                        .Label36.Visible = True
                        .Label37.Visible = True
                        .grpbox_chemical.Text = "Chemical Compound Properties"
                        .chem_lab_name.Text = "Physical Properties of Organic compounds"
                        .chem_lab_1.Text = "Molecular Weight"
                        .chem_lab_2.Text = "Normal Freezing Point, deg C"
                        .chem_lab_3.Text = "Normal Boiling Point, deg C"
                        .chem_lab_4.Text = "Critical Temperature, deg C"
                        .chem_lab_5.Text = "Critical Pressure, bar"
                        .chem_lab_6.Text = "Critical Volume, m^3/mol"
                        .chem_lab_7.Text = "Liquid Density, kg/m^3"
                        .chem_lab_8.Text = "Reference Temp. Liquid Density, deg C"
                        .chem_lab_9.Text = "Heat of Vaporisation@ normal boiling point, J/mol"
                        .chem_lab_10.Text = "Liquid Viscosity,mNs/m^2 K @ Heat Temp."
                        .chem_lab_11.Text = "Standard Enthalpy of Formation @ 298k, kJ/mol"
                        .chem_lab_12.Text = "Standard Gibbs Energy of Formation @ 298k, kJ/mol"
                        .chem_lab_13.Text = "Ideal Heat Capacity, J/mol k @ Heat Temp."
                        .chem_lab_14.Text = "Vapour Pressure,mmHg deg K @ VP temp."
                        .chem_lab_15.Text = "min. temp. for VP, deg K"
                        .chem_lab_16.Text = "max. temp. for VP, deg K"
                    End With
            End Select
            ' FileClose takes a parameter array of file numbers, so a one-element array holding 1
            ' closes just that file.
            Dim filectr(0) As Integer
            filectr(0) = 1
            FileClose(filectr)
            System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default
            ' Items(0) needs at least one listed name. An empty file, or a datafile that matched
            ' no branch, makes it raise, and with the handler off the procedure ends there without
            ' running the search.
            MainForm.DefInstance.Combox_dataload.Text = MainForm.DefInstance.Combox_dataload.Items.Item(0)
            ' Fills the value labels for the first name, using the same leading-backslash file
            ' name so that the search takes the matching branch.
            search_chemdat(datafile, MainForm.DefInstance.Combox_dataload.Text)
        End With
        Exit Sub
errhandler:
        ' Reached only when FileOpen fails. The list stays cleared, and error_pro receives code
        ' 99.
        Call error_pro(99)
    End Sub

    ''' <summary>
    ''' Finds dataname in data1_file and writes that record into MainForm's value labels. Each
    ''' branch's run of Input calls must match the field count pro_fill_dat uses for the same file,
    ''' because one Input too many or too few shifts every record after the first.
    ''' </summary>
    Sub search_chemdat(ByVal data1_file As String, ByVal dataname As String)
        ' Working strings for one record. Their meaning changes from branch to branch, because
        ' each branch reads its own fields into them in file order.
        Dim b As String = ""
        Dim hb As String = ""
        Dim hf As String = ""
        Dim sm As String = ""
        Dim sh As String = ""
        Dim sd As String = ""
        Dim asa As String = ""
        Dim C As String = ""
        Dim d As String = ""
        Dim e As String = ""
        Dim f As String = ""
        Dim g As String = ""
        Dim k As String = ""
        Dim l As String = ""
        Dim m As String = ""
        Dim n As String = ""
        Dim o As String = ""
        Dim p As String = ""
        Dim st As String = ""
        Dim mllt As String = ""
        Dim mlst As String = ""
        Dim mhlt As String = ""
        Dim mhst As String = ""
        Dim scht As String = ""
        Dim sfa As String = ""
        ' Holds the exponent for Label28 in the hbaldta.dat branch. It is a String, so the Double
        ' result is stored as text and turned back into a number by CDbl.
        Dim Formula As String
        ' From here on, every error goes to the handler at the end, which resumes at the next
        ' statement instead of stopping the search.
        On Error GoTo errhandler
        With MainForm.DefInstance
            Select Case data1_file
                Case "\chemdata.dat" 'Properties of elements and inorganic compounds
                    ' An empty name skips the search and leaves the labels as they were. The
                    ' hbaldta.dat branch has no such test.
                    If dataname <> "" Then
                        FileOpen(1, Application.StartupPath + "\datafiles" + data1_file, OpenMode.Input)

                        ' Each pass reads a whole 15-field record, so hfound is always compared at
                        ' a record start and never at a value field.
                        While Not EOF(1)
                            Input(1, hfound)
                            Input(1, b)
                            Input(1, sd)
                            Input(1, sm)
                            Input(1, hb)
                            Input(1, hf)
                            Input(1, mllt)
                            Input(1, mlst)
                            Input(1, mhst)
                            Input(1, mhlt)
                            Input(1, C)
                            Input(1, d)
                            Input(1, e)
                            Input(1, f)
                            Input(1, g)


                            ' UCase on both sides makes the match ignore case. The first matching
                            ' record wins, and later duplicates are never reached.
                            If UCase(hfound) = UCase(dataname) Then
                                .Label37.Text = b
                                .Label36.Text = sd
                                ' A "?" in the file marks a missing value. The property fields
                                ' show N/A, and the five solubility parts C to g become a blank so
                                ' the joined text keeps its separators. b and sd are not tested,
                                ' so a "?" in them is shown as it is.
                                If sm = "?" Then sm = "N/A"
                                If hb = "?" Then hb = "N/A"
                                If hf = "?" Then hf = "N/A"
                                If mllt = "?" Then mllt = "N/A"
                                If mlst = "?" Then mlst = "N/A"
                                If mhst = "?" Then mhst = "N/A"
                                If mhlt = "?" Then mhlt = "N/A"
                                If C = "?" Then C = " "
                                If d = "?" Then d = " "
                                If e = "?" Then e = " "
                                If f = "?" Then f = " "
                                If g = "?" Then g = " "
                                .Label37.Text = b
                                .Label36.Text = sd
                                .Label35.Text = sm
                                .Label34.Text = hb
                                .Label33.Text = hf
                                .Label32.Text = mllt
                                .Label31.Text = mlst
                                .Label30.Text = mhst
                                .Label29.Text = mhlt
                                ' Example: with C = "5", d = "?" and the rest "1", Label28 shows
                                ' "5 ,   ,  1 ,  1 ,  1".
                                .Label28.Text = C & " , " & d & " ,  " & e & " ,  " & f & " ,  " & g
                                ' The file is closed before Exit Sub so that file number 1 is free
                                ' for the next search or listing.
                                Dim filectr(0) As Integer
                                filectr(0) = 1
                                FileClose(filectr)
                                Exit Sub
                            End If
                            ' Reached after the last record is read without a match. The file is
                            ' closed, and the labels keep their previous contents.
                            If EOF(1) Then
                                Dim filectr(0) As Integer
                                filectr(0) = 1
                                FileClose(filectr)
                                Exit Sub
                            End If
                        End While
                    End If
                ' Same pattern with 11 fields. Here every shown field, including b and sd, has "?"
                ' replaced by N/A.
                Case "\organicdata.txt"
                    If dataname <> "" Then
                        FileOpen(1, Application.StartupPath + "\datafiles" + data1_file, OpenMode.Input)

                        While Not EOF(1)
                            Input(1, hfound)
                            Input(1, b)
                            Input(1, sd)
                            Input(1, sm)
                            Input(1, hb)
                            Input(1, hf)
                            Input(1, mllt)
                            Input(1, mlst)
                            Input(1, mhst)
                            Input(1, mhlt)
                            Input(1, C)
                            If UCase(hfound) = UCase(dataname) Then
                                If b = "?" Then b = "N/A"
                                If sd = "?" Then sd = "N/A"
                                .Label37.Text = b
                                .Label36.Text = sd
                                If sm = "?" Then sm = "N/A"
                                If hb = "?" Then hb = "N/A"
                                If hf = "?" Then hf = "N/A"
                                If mllt = "?" Then mllt = "N/A"
                                If mlst = "?" Then mlst = "N/A"
                                If mhst = "?" Then mhst = "N/A"
                                If mhlt = "?" Then mhlt = "N/A"
                                If C = "?" Then C = "N/A"
                                .Label35.Text = sm
                                .Label34.Text = hb
                                .Label33.Text = hf
                                .Label32.Text = mllt
                                .Label31.Text = mlst
                                .Label30.Text = mhst
                                .Label29.Text = mhlt
                                .Label28.Text = C
                                Dim filectr(0) As Integer
                                filectr(0) = 1
                                FileClose(filectr)
                                Exit Sub
                            End If
                            If EOF(1) Then
                                Dim filectr(0) As Integer
                                filectr(0) = 1
                                FileClose(filectr)
                                Exit Sub
                            End If
                        End While
                    End If
                ' Six fields per record. The five after the name go to Label37 to Label33.
                Case "\solids.txt"
                    If dataname <> "" Then
                        FileOpen(1, Application.StartupPath + "\datafiles" + data1_file, OpenMode.Input)

                        While Not EOF(1)
                            Input(1, hfound)
                            Input(1, b)
                            Input(1, sd)
                            Input(1, sm)
                            Input(1, hb)
                            Input(1, hf)
                            If UCase(hfound) = UCase(dataname) Then
                                If b = "?" Then b = "N/A"
                                If sd = "?" Then sd = "N/A"
                                .Label37.Text = b
                                .Label36.Text = sd
                                If sm = "?" Then sm = "N/A"
                                If hb = "?" Then hb = "N/A"
                                If hf = "?" Then hf = "N/A"
                                .Label35.Text = sm
                                .Label34.Text = hb
                                .Label33.Text = hf
                                Dim filectr(0) As Integer
                                filectr(0) = 1
                                FileClose(filectr)
                                Exit Sub
                            End If
                            If EOF(1) Then
                                Dim filectr(0) As Integer
                                filectr(0) = 1
                                FileClose(filectr)
                                Exit Sub
                            End If
                        End While
                    End If
                ' Same handling as solids.txt, on the liquids file.
                Case "\liquids.txt"
                    If dataname <> "" Then
                        FileOpen(1, Application.StartupPath + "\datafiles" + data1_file, OpenMode.Input)

                        While Not EOF(1)
                            Input(1, hfound)
                            Input(1, b)
                            Input(1, sd)
                            Input(1, sm)
                            Input(1, hb)
                            Input(1, hf)
                            If UCase(hfound) = UCase(dataname) Then
                                If b = "?" Then b = "N/A"
                                If sd = "?" Then sd = "N/A"
                                .Label37.Text = b
                                .Label36.Text = sd
                                If sm = "?" Then sm = "N/A"
                                If hb = "?" Then hb = "N/A"
                                If hf = "?" Then hf = "N/A"
                                .Label35.Text = sm
                                .Label34.Text = hb
                                .Label33.Text = hf
                                Dim filectr(0) As Integer
                                filectr(0) = 1
                                FileClose(filectr)
                                Exit Sub
                            End If
                            If EOF(1) Then
                                Dim filectr(0) As Integer
                                filectr(0) = 1
                                FileClose(filectr)
                                Exit Sub
                            End If
                        End While
                    End If
                ' Seven fields per record. sh, the last one, goes to Label32.
                Case "\gases.txt"
                    If dataname <> "" Then
                        FileOpen(1, Application.StartupPath + "\datafiles" + data1_file, OpenMode.Input)

                        While Not EOF(1)
                            Input(1, hfound)
                            Input(1, b)
                            Input(1, sd)
                            Input(1, sm)
                            Input(1, hb)
                            Input(1, hf)
                            Input(1, sh)
                            If UCase(hfound) = UCase(dataname) Then
                                If b = "?" Then b = "N/A"
                                If sd = "?" Then sd = "N/A"
                                .Label37.Text = b
                                .Label36.Text = sd
                                If sm = "?" Then sm = "N/A"
                                If hb = "?" Then hb = "N/A"
                                If hf = "?" Then hf = "N/A"
                                If sh = "?" Then sh = "N/A"
                                .Label35.Text = sm
                                .Label34.Text = hb
                                .Label33.Text = hf
                                .Label32.Text = sh
                                Dim filectr(0) As Integer
                                filectr(0) = 1
                                FileClose(filectr)
                                Exit Sub
                            End If
                            If EOF(1) Then
                                Dim filectr(0) As Integer
                                filectr(0) = 1
                                FileClose(filectr)
                                Exit Sub
                            End If
                        End While
                    End If
                ' Same seven-field handling as gases.txt.
                Case "\therm1.dat"
                    If dataname <> "" Then
                        FileOpen(1, Application.StartupPath + "\datafiles" + data1_file, OpenMode.Input)

                        While Not EOF(1)
                            Input(1, hfound)
                            Input(1, b)
                            Input(1, sd)
                            Input(1, sm)
                            Input(1, hb)
                            Input(1, hf)
                            Input(1, sh)
                            If UCase(hfound) = UCase(dataname) Then
                                If b = "?" Then b = "N/A"
                                If sd = "?" Then sd = "N/A"
                                .Label37.Text = b
                                .Label36.Text = sd
                                If sm = "?" Then sm = "N/A"
                                If hb = "?" Then hb = "N/A"
                                If hf = "?" Then hf = "N/A"
                                If sh = "?" Then sh = "N/A"
                                .Label35.Text = sm
                                .Label34.Text = hb
                                .Label33.Text = hf
                                .Label32.Text = sh
                                Dim filectr(0) As Integer
                                filectr(0) = 1
                                FileClose(filectr)
                                Exit Sub
                            End If
                            If EOF(1) Then
                                Dim filectr(0) As Integer
                                filectr(0) = 1
                                FileClose(filectr)
                                Exit Sub
                            End If
                        End While
                    End If
                ' Six fields per record. The values are shifted one label up compared with the
                ' other branches, so hfound itself appears in Label37 and hf ends up in Label32.
                Case "\therm.dat"
                    If dataname <> "" Then
                        FileOpen(1, Application.StartupPath + "\datafiles" + data1_file, OpenMode.Input)

                        While Not EOF(1)
                            Input(1, hfound)
                            Input(1, b)
                            Input(1, sd)
                            Input(1, sm)
                            Input(1, hb)
                            Input(1, hf)
                            If UCase(hfound) = UCase(dataname) Then
                                If b = "?" Then b = "N/A"
                                If sd = "?" Then sd = "N/A"
                                .Label37.Text = hfound
                                .Label36.Text = b
                                If sm = "?" Then sm = "N/A"
                                If hb = "?" Then hb = "N/A"
                                If hf = "?" Then hf = "N/A"
                                .Label35.Text = sd
                                .Label34.Text = sm
                                .Label33.Text = hb
                                .Label32.Text = hf
                                Dim filectr(0) As Integer
                                filectr(0) = 1
                                FileClose(filectr)
                                Exit Sub
                            End If
                            If EOF(1) Then
                                Dim filectr(0) As Integer
                                filectr(0) = 1
                                FileClose(filectr)
                                Exit Sub
                            End If
                        End While
                    End If
                ' Reads one field at a time and compares each field with dataname, so a match can
                ' come from any position. The fields that follow the matched one are then read in
                ' order as that compound's data. An empty dataname is not skipped here, so it
                ' matches the first empty field.
                Case "\hbaldta.dat"
                    FileOpen(1, Application.StartupPath + "\datafiles" + data1_file, OpenMode.Input)

                    While Not EOF(1)
                        Input(1, hfound)
                        If UCase(hfound) = UCase(dataname) Then
                            ' The field after the matched one is read again into hfound and shown
                            ' in cname.
                            Input(1, hfound)
                            Input(1, b)
                            Input(1, sd)
                            Input(1, sm)
                            Input(1, hb)
                            Input(1, hf)
                            Input(1, asa)
                            Input(1, C)
                            Input(1, d)
                            Input(1, e)
                            Input(1, f)
                            Input(1, g)
                            Input(1, k)
                            Input(1, p)

                            Input(1, l)
                            Input(1, m)
                            Input(1, n)
                            Input(1, o)

                            ' scht, sfa and st are the three terms of the vapour-pressure formula
                            ' below. In the range check, mhlt serves as the lower temperature
                            ' limit and mhst as the upper one.
                            Input(1, scht)
                            Input(1, sfa)
                            Input(1, st)

                            Input(1, mhlt)
                            Input(1, mhst)
                            Input(1, mllt)


                            .cname.Text = hfound
                            .Label37.Text = b

                            ' Each single-value field shows "No Data" for "?" and is otherwise
                            ' copied as text, with no conversion.
                            If sd = "?" Then
                                .Label36.Text = "No Data"
                            Else
                                .Label36.Text = sd
                            End If

                            If sm = "?" Then
                                .Label35.Text = "No Data"
                            Else
                                .Label35.Text = sm
                            End If

                            If hb = "?" Then
                                .Label34.Text = "No Data"
                            Else
                                .Label34.Text = hb
                            End If

                            If hf = "?" Then
                                .Label33.Text = "No Data"
                            Else
                                .Label33.Text = hf
                            End If

                            If asa = "?" Then
                                .Label32.Text = "No Data"
                            Else
                                .Label32.Text = asa
                            End If

                            If C = "?" Then
                                .Label31.Text = "No Data"
                            Else
                                .Label31.Text = C
                            End If

                            If d = "?" Then
                                .Label30.Text = "No Data"
                            Else
                                .Label30.Text = d
                            End If

                            If e = "?" Then
                                .Label29.Text = "No Data"
                            Else
                                .Label29.Text = e
                            End If


                            ' Label28 gets 10 ^ (f * (1/T - 1/g)), with T taken from ptemp.
                            ' Example: f = 500, g = 300 and T = 400 give 500 * (0.0025 - 0.00333)
                            ' = -0.417, shown as 0.383.
                            If f = "?" Or g = "?" Then
                                .Label28.Text = "No Data"
                            Else
                                ' If ptemp is empty or not a number, CDbl raises error 13 and the
                                ' handler resumes at the next statement. The second pass further
                                ' down recomputes this value once a default temperature has been
                                ' set.
                                Formula = (CDbl(f) * ((1 / (CDbl(.ptemp.Text))) - (1 / (CDbl(g)))))
                                .Label28.Text = (10 ^ CDbl(Formula))
                            End If
                            If k = "?" Then
                                .Label27.Text = "No Data"
                            Else
                                .Label27.Text = k
                            End If

                            If p = "?" Then
                                .Label26.Text = "No Data"
                            Else
                                .Label26.Text = p
                            End If


                            ' Label25 gets the cubic l + m*T + n*T^2 + o*T^3, with T taken from
                            ' ptemp. Example: l = 20, m = 0.1, n = 0.0001 and o = 0 at T = 300
                            ' give 20 + 30 + 9 = 59.
                            If l = "?" Or m = "?" Or n = "?" Or o = "?" Then
                                .Label25.Text = "No Data"
                            Else
                                .Label25.Text = (CDbl(l) + CDbl(m) * CDbl(.ptemp.Text) + CDbl(n) * CDbl(.ptemp.Text) ^ 2 + CDbl(o) * CDbl(.ptemp.Text) ^ 3)
                            End If



                            ' All five vapour-pressure fields must be present. Otherwise both
                            ' limits are set to 0 and Label24 shows No Data.
                            If mhlt = "?" Or mhst = "?" Or scht = "?" Or sfa = "?" Or st = "?" Then
                                ' Option Strict Off lets a number be assigned to Text directly,
                                ' where it becomes its string form.
                                .Label23.Text = 0
                                .Label7.Text = 0
                                .Label24.Text = "No Data"
                            Else
                                ' Adding 273 turns the stored limits into kelvin, the scale vptemp
                                ' is checked against. Example: a stored 25 becomes 298.
                                .Label23.Text = CDbl(mhlt) + 273
                                .Label7.Text = CDbl(mhst) + 273


                                ' First estimate, taken at the lower limit and without the st
                                ' term. It is replaced further down whenever vptemp lies within
                                ' the range.
                                .Label24.Text = Math.Exp(CDbl(scht) - CDbl(sfa) / (CDbl(.Label23.Text)))

                            End If


                            ' The file is closed here, before every remaining exit path, because
                            ' the rest of this branch uses only values already read.
                            Dim filectr(0) As Integer
                            filectr(0) = 1
                            FileClose(filectr)
                            ' A blank ptemp becomes 298 only at this point, after the first pass,
                            ' so the recomputation that follows is what gives values at that
                            ' default.
                            If .ptemp.Text = "" Then .ptemp.Text = 298


                            ' The second pass repeats the two temperature-dependent values with
                            ' ptemp now filled in. Only f and l are tested for "?". A "?" in g, m,
                            ' n or o makes CDbl raise error 13, the handler skips that assignment,
                            ' and the label keeps what the first pass wrote.
                            If f = "?" Then

                            Else
                                Formula = (CDbl(f) * ((1 / (CDbl(.ptemp.Text))) - (1 / (CDbl(g)))))
                                .Label28.Text = CDbl(CStr(10 ^ (CDbl(Formula))))
                            End If
                            If l = "?" Then

                            Else
                                .Label25.Text = CDbl(l) + CDbl(m) * CDbl(.ptemp.Text) + CDbl(n) * CDbl(.ptemp.Text) ^ 2 + CDbl(o) * CDbl(.ptemp.Text) ^ 3
                            End If


                            ' Default VP temperature, the lower limit (Label23), used when vptemp is
                            ' empty. A temperature typed there is kept and checked against the range.
                            If .vptemp.Text = "" Then .vptemp.Text = .Label23.Text

                            'checks the temperature range for vapour pressure 

                            If Val(.vptemp.Text) < Val(.Label23.Text) Or Val(.vptemp.Text) > Val(.Label7.Text) Then
                                ' Out-of-range case. Val returns 0 for text that does not start
                                ' with a number, so a non-numeric vptemp counts as 0. Example:
                                ' with limits 298 and 373, a vptemp of 400 ends here.
                                .Label24.Text = "incorrect temperature range"

                                ' Leaving here keeps every label written so far. The file was
                                ' already closed further up.
                                Exit Sub
                            Else

                                ' Exponential form exp(scht - sfa / (T + st)) at the vptemp
                                ' temperature. This overwrites the value from the first pass,
                                ' which left out st. Example: scht = 18, sfa = 3000, st = -50, T =
                                ' 350 gives 3000 / 300 = 10 and exp(8) = 2981. If the limits were
                                ' "?", both are 0, so only a vptemp of 0 passes the check; CDbl("?")
                                ' then raises error 13, and "No Data" stays.
                                .Label24.Text = CDbl(CStr(Math.Exp(CDbl(scht) - CDbl(sfa) / (CDbl(.vptemp.Text) + CDbl(st)))))

                            End If

                            ' Stops after the first match, so no later fields are scanned.
                            Exit Sub

                        End If
                        ' End of file with no matching field. The file is closed, and the labels
                        ' are left as they were.
                        If EOF(1) Then
                            Dim filectr(0) As Integer
                            filectr(0) = 1
                            FileClose(filectr)
                            Exit Sub
                        End If
                    End While


            End Select

        End With
        Exit Sub
errhandler:

        ' Error 13 (type mismatch, as from CDbl on "?" or on empty text) and every other number
        ' from 1 to 1000 resume at the next statement, so one bad value skips only its own
        ' assignment. An error numbered above 1000 falls through and ends the procedure.
        Select Case Err.Number
            Case 13
                Resume Next
            Case 1 To 12, 14 To 1000
                Resume Next
        End Select
    End Sub

    ''' <summary>
    ''' im_type selects the action: 1 loads imfile from the image folder, 2 lets the user choose a
    ''' file, 3 and 4 zoom the picture box, and 5 to 8 rotate or flip the current image in place.
    ''' Only action 1 reads imfile.
    ''' </summary>
    Sub load_image(ByVal im_type As Integer, ByVal imfile As String)
        Dim b As String
        With MainForm.DefInstance
            Select Case im_type
                Case 1 'loading images from ./image directory as mentioned in imfile
                    Try
                        ' imfile must start with a backslash. A failed load only writes the stack
                        ' trace to the console and keeps the previous image. Read through a stream,
                        ' so that the Windows path goes through the file system the program runs on
                        ' (MONO_IOMAP) rather than straight to the image library. Kept as a 32bpp
                        ' ARGB copy, which libgdiplus can rotate and flip after it has been drawn.
                        .pb1.Image = New Bitmap(Image.FromStream(IO.File.OpenRead(Application.StartupPath + "\image" + imfile)))
                        ' A chart opens at the size of its pane, which is laid out once it is shown.
                        .pb1.Size = .impan.Size
                    Catch err As Exception
                        Console.WriteLine(err.StackTrace)
                    End Try
                ' Lets the user pick a picture. Cancel leaves the current image, and unlike action
                ' 1 this action does not resize the box.
                Case 2
                    Try
                        ' A new dialog object replaces the form's dlgfile on every call.
                        .dlgfile = New OpenFileDialog
                        ' Three label|pattern pairs. FilterIndex counts from 1, so 1 selects the
                        ' JPEG entry.
                        .dlgfile.Filter = "JPEG Images (*.jpg,*.jpeg)|*.jpg;*.jpeg|Gif Images (*.gif)|*.gif|Bitmaps (*.bmp)|*.bmp"
                        .dlgfile.FilterIndex = 1
                        If .dlgfile.ShowDialog = Windows.Forms.DialogResult.OK Then
                            b = .dlgfile.FileName
                            ' The picture is copied into a new Bitmap, as in action 1, before it
                            ' is put in the box.
                            .pb1.Image = New Bitmap(Image.FromFile(b))

                        End If
                    Catch err As Exception
                        Console.WriteLine(err.StackTrace)
                    End Try
                ' Grows each side by 5% and moves the top-left corner back by half of that growth,
                ' so the centre stays put. Example: a 400 x 300 box at left 100 becomes 420 x 315
                ' at left 90, and its centre stays at 300.
                Case 3 'zoom-in
                    ' Position is set first because it uses the current size. Moving it after the
                    ' resize would use the enlarged size, and the box would drift toward the top
                    ' left. Fractional results are rounded to whole pixels by the implicit
                    ' conversion.
                    .pb1.Top = .pb1.Top - (.pb1.Height * 0.025)
                    .pb1.Left = .pb1.Left - (.pb1.Width * (0.025))
                    .pb1.Height = .pb1.Height + (.pb1.Height * 0.05)
                    .pb1.Width = .pb1.Width + (.pb1.Width * 0.05)
                ' The reverse of zoom-in, although a zoom-in followed by a zoom-out does not
                ' restore the size exactly: a width of 400 becomes 420, then 399.
                Case 4 'zoom-out
                    .pb1.Top = .pb1.Top + (.pb1.Height * 0.025)
                    .pb1.Left = .pb1.Left + (.pb1.Width * 0.025)
                    .pb1.Height = .pb1.Height - (.pb1.Height * 0.05)
                    .pb1.Width = .pb1.Width - (.pb1.Width * 0.05)
                Case 5
                    ' Needs an image to be present. RotateFlip changes the bitmap itself, so
                    ' repeated calls add up, and the Refresh at the end repaints the result. This
                    ' case turns it a quarter turn clockwise.
                    If Not IsNothing(.pb1.Image) Then
                        .pb1.Image.RotateFlip(RotateFlipType.Rotate90FlipNone)
                    End If
                Case 6
                    ' A quarter turn clockwise, then a horizontal mirror.
                    If Not IsNothing(.pb1.Image) Then
                        .pb1.Image.RotateFlip(RotateFlipType.Rotate90FlipX)
                    End If
                Case 7
                    ' A 270-degree clockwise turn, which is a quarter turn anticlockwise.
                    If Not IsNothing(.pb1.Image) Then
                        .pb1.Image.RotateFlip(RotateFlipType.Rotate270FlipNone)
                    End If
                Case 8
                    ' A 270-degree clockwise turn, then a horizontal mirror.
                    If Not IsNothing(.pb1.Image) Then
                        .pb1.Image.RotateFlip(RotateFlipType.Rotate270FlipX)
                    End If
            End Select
            ' Runs for every im_type, including values that none of the cases above handles.
            .pb1.Refresh()
        End With
    End Sub
End Module
