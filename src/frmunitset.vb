''' <summary>
''' Lets the user pick a number of decimal places and optional scientific notation, and stores the
''' matching numeric format string as "unitstr" under reg_key in the local-machine registry. On load
''' the form reads that string back and derives the decimal count and checkbox state from it. On OK
''' it rebuilds the string, writes it, sets strindex and closes. A shared default instance is kept
''' so callers can reach one form object through DefInstance.
''' </summary>
Friend Class frmunitset

    Private Shared m_vb6FormDefInstance As frmunitset
    ''' <summary>
    ''' True only while DefInstance builds a replacement, so the constructor adopts that new object
    ''' as the default.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean

    Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                ' If the entry-point lookup throws, the exception is swallowed and no default
                ' instance is set.
                Try
                    'For the start-up form, the first instance created is the default instance.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Public Shared Property DefInstance() As frmunitset
        Get
            ' A closed form is disposed, so the default instance is rebuilt here after each close.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New frmunitset()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As frmunitset)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    Private Sub btnok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnok.Click
        Dim strcount As String = ""
        Dim reg As Microsoft.Win32.RegistryKey = Nothing ' defines as registry variable
        Dim count As Integer = 0
        Try
            ' OpenSubKey returns Nothing for a missing key, so SetValue then throws and the Catch
            ' below reports it.
            reg = My.Computer.Registry.LocalMachine.OpenSubKey(reg_key, True)
            ' Each step adds a zero: 3 gives "000", so the format is "0.000", or "0.000E+00" with
            ' scientific notation.
            For count = 1 To numdecplaces.Value
                strcount = strcount + "0"
            Next
            If chkscinotation.Checked = True Then
                strunit_set = "0." & strcount & "E+00"
            Else
                strunit_set = "0." & strcount
            End If
            reg.SetValue("unitstr", strunit_set)
            If IsNothing(reg) = False Then
                reg.Close()
            End If
            ' Kept one below the decimal count, for example 3 places gives "2". Load uses it as
            ' the combo box index.
            strindex = CStr(numdecplaces.Value - 1)
            DefInstance.Close()
        Catch ex As Exception
            errordisplay("Exception error has occured, contact https://vendor.example for information. :" & ex.Message.ToString())
        End Try
    End Sub

    Private Sub frmunitset_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim reg As Microsoft.Win32.RegistryKey = Nothing ' defines as registry variable
        Dim str As String = ""
        Try
            cmbunitset.SelectedIndex = strindex
            reg = My.Computer.Registry.LocalMachine.OpenSubKey(reg_key, True)
            ' "0.0000" is used when the value is absent, which gives 4 decimal places.
            str = reg.GetValue("unitstr", "0.0000")
            ' Strips the exponent and the leading "0.". For example, "0.000E+00" becomes "0.000",
            ' whose length 5 minus 2 gives 3.
            numdecplaces.Value = str.Replace("E+00", "").Length - 2
            ' Any "E" left in the stored string marks scientific notation.
            If str.Contains("E") Then
                chkscinotation.Checked = True
            Else
                chkscinotation.Checked = False
            End If
            If IsNothing(reg) = False Then
                reg.Close()
            End If
        Catch ex As Exception
            errordisplay("Exception error has occured, contact https://vendor.example for information. :" & ex.Message.ToString())
        End Try
    End Sub


End Class
