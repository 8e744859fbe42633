Imports Microsoft.Win32
Class frmpass
    ''' <summary>
    ''' Shared default instance handed out by DefInstance; it is set either by the constructor or by
    ''' the DefInstance getter, and left holding a disposed form after Dispose until the getter
    ''' replaces it.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As frmpass
    ''' <summary>
    ''' True only while the DefInstance getter is constructing a form, so the constructor knows to
    ''' register that new object as the default instance.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean

    ''' <summary>
    ''' Records itself as the default instance when none exists yet, but only if DefInstance is
    ''' building it or this class is the entry point's declaring type; other constructions leave the
    ''' shared field alone.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    ' EntryPoint is Nothing when the executing assembly has no entry point, and
                    ' the empty Catch turns that and any other failure here into simply not
                    ' registering this instance.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Lazily creates the form on first read and again whenever the held form has been disposed, so
    ''' callers can reach it after btnpass or btncancel has called Dispose.
    ''' </summary>
    Public Shared Property DefInstance() As frmpass
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                ' The flag is raised around the New call so the constructor takes the branch that
                ' stores Me, then lowered so later direct constructions do not.
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New frmpass()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal value As frmpass)
            m_vb6FormDefInstance = value
        End Set
    End Property

    ''' <summary>
    ''' Checks the entered registration text and, if it passes, writes the registration values under
    ''' the shared registry key, marks the main window as registered and closes this form.
    ''' </summary>
    Private Sub btnpass_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnpass.Click

        Dim reg_key As RegistryKey = Nothing

        ' Cases 0 through 3 run identical steps; any other program_val falls through every Case
        ' and the click has no effect.
        Select Case program_val
            Case Is = 0
                ' The upper-cased input only has to contain chemchkjk somewhere, so surrounding
                ' characters are accepted, and a Nothing chemchkjk always takes the failure
                ' branch.
                If chemchkjk IsNot Nothing AndAlso txtpass.Text.ToUpper.Contains(chemchkjk) Then
                    Try
                        ' Opens the key for writing under HKEY_LOCAL_MACHINE; OpenSubKey returns
                        ' Nothing when the key is absent, which makes the next SetValue throw.
                        reg_key = Registry.LocalMachine.OpenSubKey(mod_common.reg_key, True)
                        ' Several values are built by concatenating numsr with fixed fragments;
                        ' for example, with numsr equal to "AB" this stores "AB#1AB01110".
                        reg_key.SetValue("chemstart", numsr & "#1" & numsr & "01110")
                        reg_key.SetValue("cstart", chemchkjk)
                        reg_key.SetValue("set", numsr & "$$" & numsr & "11101")
                        reg_key.SetValue("start", numsr & "1$" & numsr & "01101")
                        reg_key.SetValue("regnum", numsr & "1$" & numsr & "01101")
                        reg_key.SetValue("rnum", numsr & numsr & "1011")
                        reg_key.SetValue("rupdate", numsr & numsr & "1011" & numsr)
                        reg_key.SetValue("runreg", "0101XF" & numsr & "1011" & numsr)
                        reg_key.Close()
                    Catch ex As Exception When reg_key Is Nothing
                        ' The When filter catches only failures raised while reg_key is still
                        ' Nothing, meaning the key could not be opened; End then stops the whole
                        ' application. Exceptions thrown after the key opened are not caught here.
                        MsgBox(program_name & " can not continue due to incorrect system settings." & " Notify Northwind Labs https://northwind.example")
                        End
                    End Try

                    ' Updates the title of the main form's default instance, which DefInstance
                    ' creates if it is missing or disposed.
                    MainForm.DefInstance.Text = program_name & "V " & reg_version & " - Registered"
                    MsgBox("Registration Successful")
                    ' Disposing closes the form, so the next DefInstance read builds a fresh one.
                    Me.Dispose()
                Else
                    ' On a mismatch nothing is written, and the box is cleared and refocused so
                    ' the user can try again.
                    MsgBox("Registration Number failed. Contact https://northwind.example")
                    txtpass.Clear()
                    txtpass.Focus()
                End If
            Case Is = 1
                If chemchkjk IsNot Nothing AndAlso txtpass.Text.ToUpper.Contains(chemchkjk) Then
                    Try
                        reg_key = Registry.LocalMachine.OpenSubKey(mod_common.reg_key, True)
                        reg_key.SetValue("chemstart", numsr & "#1" & numsr & "01110")
                        reg_key.SetValue("cstart", chemchkjk)
                        reg_key.SetValue("set", numsr & "$$" & numsr & "11101")
                        reg_key.SetValue("start", numsr & "1$" & numsr & "01101")
                        reg_key.SetValue("regnum", numsr & "1$" & numsr & "01101")
                        reg_key.SetValue("rnum", numsr & numsr & "1011")
                        reg_key.SetValue("rupdate", numsr & numsr & "1011" & numsr)
                        reg_key.SetValue("runreg", "0101XF" & numsr & "1011" & numsr)
                        reg_key.Close()
                    Catch ex As Exception When reg_key Is Nothing
                        MsgBox(program_name & " can not continue due to incorrect system settings." & " Notify Northwind Labs https://northwind.example")
                        End
                    End Try
                    MainForm.DefInstance.Text = program_name & "V " & reg_version & " - Registered"
                    MsgBox("Registration Successful")
                    Me.Dispose()
                Else
                    MsgBox("Registration Number failed. Contact https://northwind.example")
                    txtpass.Clear()
                    txtpass.Focus()
                End If
            Case Is = 2
                If chemchkjk IsNot Nothing AndAlso txtpass.Text.ToUpper.Contains(chemchkjk) Then
                    Try
                        reg_key = Registry.LocalMachine.OpenSubKey(mod_common.reg_key, True)
                        reg_key.SetValue("chemstart", numsr & "#1" & numsr & "01110")
                        reg_key.SetValue("cstart", chemchkjk)
                        reg_key.SetValue("set", numsr & "$$" & numsr & "11101")
                        reg_key.SetValue("start", numsr & "1$" & numsr & "01101")
                        reg_key.SetValue("regnum", numsr & "1$" & numsr & "01101")
                        reg_key.SetValue("rnum", numsr & numsr & "1011")
                        reg_key.SetValue("rupdate", numsr & numsr & "1011" & numsr)
                        reg_key.SetValue("runreg", "0101XF" & numsr & "1011" & numsr)
                        reg_key.Close()
                    Catch ex As Exception When reg_key Is Nothing
                        MsgBox(program_name & " can not continue due to incorrect system settings." & " Notify Northwind Labs https://northwind.example")
                        End
                    End Try

                    MainForm.DefInstance.Text = program_name & "V " & reg_version & " - Registered"
                    MsgBox("Registration Successful")
                    Me.Dispose()
                Else
                    MsgBox("Registration Number failed. Contact https://northwind.example")
                    txtpass.Clear()
                    txtpass.Focus()
                End If
            Case Is = 3
                If chemchkjk IsNot Nothing AndAlso txtpass.Text.ToUpper.Contains(chemchkjk) Then
                    Try
                        reg_key = Registry.LocalMachine.OpenSubKey(mod_common.reg_key, True)
                        reg_key.SetValue("chemstart", numsr & "#1" & numsr & "01110")
                        reg_key.SetValue("cstart", chemchkjk)
                        reg_key.SetValue("set", numsr & "$$" & numsr & "11101")
                        reg_key.SetValue("start", numsr & "1$" & numsr & "01101")
                        reg_key.SetValue("regnum", numsr & "1$" & numsr & "01101")
                        reg_key.SetValue("rnum", numsr & numsr & "1011")
                        reg_key.SetValue("rupdate", numsr & numsr & "1011" & numsr)
                        reg_key.SetValue("runreg", "0101XF" & numsr & "1011" & numsr)
                        reg_key.Close()
                    Catch ex As Exception When reg_key Is Nothing
                        MsgBox(program_name & " can not continue due to incorrect system settings." & " Notify Northwind Labs https://northwind.example")
                        End
                    End Try

                    MainForm.DefInstance.Text = program_name & "V " & reg_version & " - Registered"
                    MsgBox("Registration Successful")
                    Me.Dispose()
                Else
                    MsgBox("Registration Number failed. Contact https://northwind.example")
                    txtpass.Clear()
                    txtpass.Focus()
                End If
        End Select
    End Sub

    Private Sub btncancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncancel.Click
        ' Closes the form without writing anything; the default instance becomes disposed and is
        ' recreated on its next use.
        Me.Dispose()
    End Sub

    Private Sub frmpass_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged

    End Sub
End Class
