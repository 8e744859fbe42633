Public Class frmsettings
    Private Sub frmsettings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim rkey As Microsoft.Win32.RegistryKey = Nothing
        Dim strdispunit, extensfound, musiclistitem, strtext As String

        strtext = "0"
        strdispunit = ""
        Dim fndval As Boolean
        fndval = False

        Try

            ' The loads below copy values from module-level globals (flags that hold 1 for on) and
            ' from the registry into the controls, so the dialog opens showing the current
            ' settings; Savesettings_Click later writes them back.
            lviewfiletypes.View = View.Details
            If iautostart = 1 Then
                autoplayplayer.Checked = True
            Else
                autoplayplayer.Checked = False
            End If
            ' Each playlist name in arrmuslist is added to the combo box, and the one equal to
            ' regdlist is selected. fndval records whether such a match was found, so the fallback
            ' below picks the first entry only when none matched.
            For Each musiclistitem In arrmuslist
                cmdmusiclistset.Items.Add(musiclistitem)
                If regdlist = musiclistitem Then
                    cmdmusiclistset.SelectedItem = musiclistitem
                    fndval = True
                End If
            Next
            If cmdmusiclistset.Items.Count > 0 Then
                If fndval = False Then
                    cmdmusiclistset.SelectedIndex = 0
                End If
            Else
                ' With no playlists, a placeholder line is added and selected. Savesettings_Click
                ' stores the selected item as "deflist", so this placeholder text is what gets
                ' saved in that case.
                cmdmusiclistset.Items.Add("No Playlists Exists")
                cmdmusiclistset.SelectedIndex = 0
            End If

            If iplaynow = 1 Then
                chkfillplaynow.Checked = True
            Else
                chkfillplaynow.Checked = False
            End If

            If ihidemenu = 1 Then
                chkmenuautohide.Checked = True
            Else
                chkmenuautohide.Checked = False
            End If

            If imouseclick = 1 Then
                chkonclick.Checked = True
            Else
                chkonclick.Checked = False
            End If

            If imousedclick = 1 Then
                chkdoubleplay.Checked = True
            Else
                chkdoubleplay.Checked = False
            End If

            If iautoadd = 1 Then
                chkautoadd.Checked = True
            Else
                chkautoadd.Checked = False
            End If

            If ialsontop = 1 Then
                chkontop.Checked = True
            Else
                chkontop.Checked = False
            End If

            ' The main form stops being topmost here. Only Savesettings_Click sets TopMost again,
            ' from chkontop, so closing through Button2 leaves it False.
            MainForm.DefInstance.TopMost = False

            lviewfiletypes.Items.Clear()
            lviewfiletypes.Refresh()
            ' Each entry in arrextensions is a file type followed by a one-digit flag, the same
            ' "name+flag" form Savesettings_Click builds. For example "mp31" gives i = 1 and the
            ' checked item "mp3", while "wav0" gives an unchecked "wav". A last character that is
            ' not a digit makes CInt throw, and the Catch ends the load at that point.
            For Each extensfound In arrextensions
                Dim strval As String
                i = CInt(extensfound.Substring(extensfound.Length - 1, 1))
                strval = (extensfound.Substring(0, (extensfound.Length - 1)))
                Dim xitem As ListViewItem = lviewfiletypes.Items.Add(strval)
                If i = 1 Then
                    xitem.Checked = True

                Else
                    xitem.Checked = False
                End If
            Next
            If isurscript = 1 Then
                chksupse.Checked = True
            Else
                chksupse.Checked = False
            End If

            If ichkdrag = 1 Then
                chkdrag.Checked = True
            Else
                chkdrag.Checked = False
            End If

            If ichksearch = 1 Then
                chksearch.Checked = True
            Else
                chksearch.Checked = False
            End If

            If ichkshortcut = 1 Then
                chkshortcut.Checked = True
            Else
                chkshortcut.Checked = False
            End If

            ' This throws if irecentvisits is outside the control's Minimum and Maximum, which the
            ' designer leaves at their defaults.
            numrecentvisits.Value = irecentvisits

            ' Only 0, 1 and 2 select a radio button. Any other icache value leaves the three
            ' buttons as the designer set them.
            Select Case icache
                Case 0
                    cacherad1.Checked = True

                Case 1
                    cacherad2.Checked = True

                Case 2
                    cacherad3.Checked = True

            End Select

            txthomepage.Text = strhome
            ' The size and name of the saved display font, My.Settings.lbrip011, are shown as
            ' text. btnfontdisplay_Click and btneffont_Click update these labels the same way.
            lbsizefont.Text = My.Settings.lbrip011.Size.ToString()
            lbtypefont.Text = My.Settings.lbrip011.Name.ToString()

            lbmenuscolor.BackColor = My.Settings.mnuaudiovideoopts
            lbtabbkcolor.BackColor = My.Settings.TabControl1
            lbnetworkcolor.BackColor = My.Settings.treenetwork
            lbmusiccolor.BackColor = My.Settings.lstmusicplay
            forecolourview.BackColor = My.Settings.panel_units
            ' The key under HKEY_LOCAL_MACHINE is opened writable. Here it is only read for
            ' "unitstr", and it is closed after the orientation and web checkbox are set.
            rkey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(reg_key, True)

            ' A missing value counts as "0.0000"; its decimals and any "E" are shown again.
            strdispunit = CStr(rkey.GetValue("unitstr", "0.0000"))
            ' Removing "E+00" and the leading "0." leaves one character per decimal place.
            ' "0.0000" has length 6, giving 4. "0.000E+00" becomes "0.000", giving 3. The "0."
            ' saved for zero places gives 0.
            numdecplaces.Value = strdispunit.Replace("E+00", "").Length - 2

            If strdispunit.Contains("E") Then
                chkscinotation.Checked = True
            Else
                chkscinotation.Checked = False
            End If
            ' Only 0 means horizontal. Every other value of iorientmain selects the vertical
            ' button.
            If iorientmain = 0 Then
                radorienthorz.Checked = True
            Else
                radorientvert.Checked = True
            End If
            If iwebdbclk = 1 Then
                chkwebnodedbclk.Checked = True
            Else
                chkwebnodedbclk.Checked = False
            End If

            If IsNothing(rkey) = False Then
                rkey.Close()
            End If
        Catch ex As Exception
            ' Any failure above is passed to programissue with this method's name, and the
            ' controls not yet filled keep their designer values.
            programissue(ex.Message.ToString(), "frmsettings_Load")

        End Try
    End Sub



    Private Sub Savesettings_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim extor As String
        Dim rkey As Microsoft.Win32.RegistryKey = Nothing
        Dim extens, strtext As String
        Dim i As Integer
        extor = ""
        strtext = "0"
        Dim n As Integer = 0

        Try

            ' One writable handle is used for every value below. It is closed on the normal path
            ' just before the form closes, and also in the Catch.
            rkey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(reg_key, True)

            ' SelectedItem is Nothing only if nothing is selected, in which case an empty default
            ' list name is stored.
            If IsNothing(cmdmusiclistset.SelectedItem) = False Then
                rkey.SetValue("deflist", cmdmusiclistset.SelectedItem.ToString())
            Else
                rkey.SetValue("deflist", "")
            End If
            ' ptypes is cleared first. If the list is empty it stays empty, and arrextensions
            ' keeps its earlier entries.
            rkey.SetValue("ptypes", "")
            If lviewfiletypes.Items.Count > 0 Then

                For i = 0 To lviewfiletypes.Items.Count - 1
                    extens = lviewfiletypes.Items.Item(i).Text()

                    ' Every type is written with its flag, "1" checked or "0" unchecked, and a "|"
                    ' separator. The last "|" is cut off, so a checked "mp3" and an unchecked "wav"
                    ' become "mp31|wav0", and both appear in the list next time.
                    extor = extor & extens & If(lviewfiletypes.Items.Item(i).Checked, "1", "0") & "|"
                Next
                extor = extor.Trim()
                extor = extor.Substring(0, extor.Length - 1)
                rkey.SetValue("ptypes", extor)
                ' arrextensions is rebuilt from the saved string, so it holds the same "name+flag"
                ' entries that frmsettings_Load parses the next time the dialog opens.
                arrextensions = New String() {}
                arrextensions = extor.Split("|"c)
            End If

            ' Each option follows the same pattern: the global flag is set to 1 or 0 from its
            ' checkbox, and that number is written to its registry value. The running program
            ' therefore sees the change without reading the registry again.
            If chkfillplaynow.Checked Then
                iplaynow = 1
            Else
                iplaynow = 0
            End If
            rkey.SetValue("iplaynow", iplaynow)

            If chkmenuautohide.Checked Then
                ihidemenu = 1
            Else
                ihidemenu = 0
            End If
            rkey.SetValue("autohidemenu", ihidemenu)
            If chkonclick.Checked Then
                imouseclick = 1

            Else
                imouseclick = 0
            End If
            rkey.SetValue("mouseclick", imouseclick)
            If chkdoubleplay.Checked Then
                imousedclick = 1
            Else
                imousedclick = 0
            End If
            rkey.SetValue("mousedclick", imousedclick)

            If chkautoadd.Checked Then
                iautoadd = 1

            Else
                iautoadd = 0
            End If

            rkey.SetValue("autoadd", iautoadd)

            ' The topmost choice is applied to the main form at once, as well as stored.
            If chkontop.Checked Then
                MainForm.DefInstance.TopMost = True
                ialsontop = 1
            Else
                MainForm.DefInstance.TopMost = False
                ialsontop = 0
            End If
            rkey.SetValue("alsontop", ialsontop)

            ' Autostart is also pushed straight into the embedded media player's settings, so it
            ' takes effect without a restart.
            If autoplayplayer.Checked Then
                iautostart = 1
                MainForm.DefInstance.AxWindowsMediaPlayer1.settings.autoStart = True
            Else
                iautostart = 0
                MainForm.DefInstance.AxWindowsMediaPlayer1.settings.autoStart = False
            End If
            rkey.SetValue("autostart", iautostart)
            If chksupse.Checked Then
                isurscript = 1
            Else
                isurscript = 0
            End If
            rkey.SetValue("surscript", isurscript)
            If chkdrag.Checked Then
                ichkdrag = 1
            Else
                ichkdrag = 0
            End If
            rkey.SetValue("chkdrag", ichkdrag)
            If chksearch.Checked Then
                ichksearch = 1
            Else
                ichksearch = 0
            End If
            rkey.SetValue("chksearch", ichksearch)
            If chkshortcut.Checked Then
                ichkshortcut = 1
            Else
                ichkshortcut = 0
            End If
            rkey.SetValue("chkshortcut", ichkshortcut)
            ' A Decimal is not an Int32, so the registry stores this as a string. irecentvisits gets the
            ' integer form.
            rkey.SetValue("rvisits", numrecentvisits.Value)
            irecentvisits = Convert.ToInt32(numrecentvisits.Value)

            ' The radios are tested one by one, and a later checked one wins. If none is checked,
            ' icache keeps its previous value, and that value is written again.
            If cacherad1.Checked = True Then
                icache = 0
            End If
            If cacherad2.Checked = True Then
                icache = 1
            End If
            If cacherad3.Checked = True Then
                icache = 2
            End If
            rkey.SetValue("chkcache", icache)

            ' An empty box leaves both the stored homepage and strhome unchanged, so the homepage
            ' cannot be cleared from here.
            If txthomepage.Text <> "" Then
                rkey.SetValue("homepage", txthomepage.Text)
                strhome = txthomepage.Text
            End If
            ' One zero per decimal place: 3 gives "0.000", or "0.000E+00" with scientific notation.
            strtext = ""
            ' When numdecplaces is 0 the loop does not run, and strunit_set becomes "0." or
            ' "0.E+00".
            For n = 1 To Convert.ToInt32(numdecplaces.Value)
                strtext = strtext & "0"
            Next
            If chkscinotation.Checked Then
                strunit_set = "0." & strtext & "E+00"
            Else
                strunit_set = "0." & strtext
            End If
            rkey.SetValue("unitstr", strunit_set)
            ' strindex holds the decimal count minus one as text. For example 3 gives "2", and 0
            ' gives "-1".
            strindex = CStr(numdecplaces.Value - 1)
            If radorienthorz.Checked Then
                iorientmain = 0
            End If
            If radorientvert.Checked Then
                iorientmain = 1
            End If
            ' The orientation is stored under the value name "oreitmain" and then applied to the
            ' main form's layout immediately.
            rkey.SetValue("oreitmain", iorientmain)
            MainForm.DefInstance.setlayout(iorientmain)
            If chkwebnodedbclk.Checked Then
                iwebdbclk = 1
            Else
                iwebdbclk = 0
            End If
            rkey.SetValue("iwebdbclk", iwebdbclk)
            If IsNothing(rkey) = False Then
                rkey.Close()
            End If
            Me.Close()

        Catch ex As Exception
            ' On a failure, the globals already assigned keep their new values even though later
            ' registry writes did not happen, and the form still closes.
            If IsNothing(rkey) = False Then
                rkey.Close()
            End If
            programissue(ex.Message.ToString(), "Savesettings_Button1_Click")
            Me.Close()
        End Try
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' This closes the dialog without writing the registry or the globals. Colour and font
        ' changes are not affected, because their handlers already saved them to My.Settings.
        Me.Close()
    End Sub


    Private Sub btnfontmenucolor_Click(sender As Object, e As EventArgs) Handles btnfontmenucolor.Click
        Try
            ' SolidColorOnly limits the dialog to solid colours, and AnyColor = False leaves out
            ' the full custom palette.
            ColorDialog1.SolidColorOnly = True
            ColorDialog1.AnyColor = False

            If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' These radio checks are independent Ifs, so every checked option receives the
                ' chosen colour and its preview label is updated to match.
                If radmenuitems.Checked = True Then
                    lbmenuscolor.BackColor = ColorDialog1.Color
                    My.Settings.mnuaudiovideoopts = ColorDialog1.Color

                End If

                If radtabbackgr.Checked = True Then
                    lbtabbkcolor.BackColor = ColorDialog1.Color
                    My.Settings.TabControl1 = ColorDialog1.Color

                End If

                If ranetworkview.Checked = True Then
                    lbnetworkcolor.BackColor = ColorDialog1.Color
                    My.Settings.treenetwork = ColorDialog1.Color

                End If

                If radmusicview.Checked = True Then

                    lbmusiccolor.BackColor = ColorDialog1.Color
                    My.Settings.lstmusicplay = ColorDialog1.Color

                End If
                If Radforecolour.Checked Then
                    forecolourview.BackColor = ColorDialog1.Color
                    My.Settings.panel_units = ColorDialog1.Color
                End If
                ' The colours are saved to the user settings file as soon as the dialog returns
                ' OK, not when the Save button is pressed. changecolorback is called after the
                ' save.
                My.Settings.Save()
                changecolorback()
            End If
        Catch ex As Exception
            programissue(ex.Message.ToString(), "btnfontmenucolor_Click")
        End Try
    End Sub

    Private Sub btnfontdisplay_Click(sender As Object, e As EventArgs) Handles btnfontdisplay.Click
        Try
            FontDialog1.FontMustExist = True
            ' Sizes are limited to 6 through 15 points. ShowApply is set twice, and the later
            ' False is the value the dialog uses.
            FontDialog1.MaxSize = 15
            FontDialog1.MinSize = 6
            FontDialog1.ScriptsOnly = False
            FontDialog1.ShowColor = False
            FontDialog1.ShowApply = True
            FontDialog1.ShowEffects = True
            FontDialog1.ShowHelp = True
            FontDialog1.ShowApply = False
            ' The dialog opens with the currently saved display font selected. On OK the new font
            ' is saved at once and changefontsize is called.
            FontDialog1.Font = My.Settings.lbrip011
            If FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                lbsizefont.Text = FontDialog1.Font.Size.ToString()
                lbtypefont.Text = FontDialog1.Font.Name.ToString()
                My.Settings.lbrip011 = FontDialog1.Font
                My.Settings.Save()
                changefontsize()
            End If
        Catch ex As Exception
            programissue(ex.Message.ToString(), "btnfontdisplay_Click")
        End Try
    End Sub

    Private Sub btneffont_Click(sender As Object, e As EventArgs) Handles btneffont.Click
        Try
            ' The labels and the saved font are reset to Control.DefaultFont, the same font
            ' DefaultFont refers to on this form, and the result is saved immediately.
            lbsizefont.Text = DefaultFont.Size.ToString()
            lbtypefont.Text = DefaultFont.Name.ToString()
            My.Settings.lbrip011 = System.Windows.Forms.Control.DefaultFont

            My.Settings.Save()
            changefontsize()
        Catch ex As Exception
            programissue(ex.Message.ToString(), "btneffont_Click")
        End Try
    End Sub

    Private Sub btndefcolour_Click(sender As Object, e As EventArgs) Handles btndefcolour.Click
        Try
            ' All five colour settings and their preview labels are reset to the control default
            ' background colour in one step. The settings are saved before changecolorback runs.
            lbmenuscolor.BackColor = DefaultBackColor
            My.Settings.mnuaudiovideoopts = DefaultBackColor
            lbtabbkcolor.BackColor = DefaultBackColor
            My.Settings.TabControl1 = DefaultBackColor

            lbnetworkcolor.BackColor = DefaultBackColor
            My.Settings.treenetwork = DefaultBackColor

            lbmusiccolor.BackColor = DefaultBackColor
            My.Settings.lstmusicplay = DefaultBackColor
            forecolourview.BackColor = DefaultBackColor
            My.Settings.panel_units = DefaultBackColor
            My.Settings.Save()

            changecolorback()
        Catch ex As Exception
            programissue(ex.Message.ToString(), "btndefcolour_Click")
        End Try
    End Sub

    Private Sub tabgen_Click(sender As Object, e As EventArgs) Handles tabgen.Click

    End Sub

    Private Sub lbtabbkcolor_Click(sender As Object, e As EventArgs) Handles lbtabbkcolor.Click

    End Sub

    Private Sub lbnetworkcolor_Click(sender As Object, e As EventArgs) Handles lbnetworkcolor.Click

    End Sub


End Class
