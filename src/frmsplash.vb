' Splash form shown for an unregistered copy. On load it fills its labels from shared program
' values. Its two links open the vendor's web pages in the default browser, one button ends the
' whole program and the other goes on through progress1. Callers reach one form instance through
' DefInstance, which builds a new form whenever none exists or the last one was disposed.
Imports WindowsApplication4.mod_common

Public Class frmsplash

    Private Shared m_vb6FormDefInstance As frmsplash
    ''' <summary>
    ''' True only while DefInstance is constructing a new form.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean

    Public Shared Property DefInstance() As frmsplash
        Get
            ' A closed form is disposed, so after Close the next read returns a fresh instance
            ' instead of the closed one.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New frmsplash()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As frmsplash)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        lbcopyright.Text = program_name & "V " & reg_version & " - Unregistered Copyright NorvaRix Software Design"

        lbpurchase.Text = "Please purchase a registered copy of " & program_name & ". Visit the NorvaRix Software Design website for details :-"
        Lab_date.Text = installdate
    End Sub

    Private Sub progress()
        Timer1.Start()
        ProgressBar1.Value = 1
        ProgressBar1.Step = 1
        Dim loop_FAC As Integer = 0
        ' The loop does not wait for timer ticks; it adds the timer interval on each pass. With
        ' Interval 100 it runs six passes (0 up to 500), so the bar value goes from 1 to 7 before
        ' the form closes.
        Do While loop_FAC < 600
            ProgressBar1.PerformStep()
            loop_FAC += Timer1.Interval
        Loop
        Timer1.Stop()
        Me.Close()
    End Sub
  
    ''' <summary>
    ''' End stops the entire application at once, not just this form.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        End
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        progress1()
    End Sub
    Public Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click

    End Sub
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Try
            ' Starting a process with an address hands it to the default browser; any failure goes
            ' to errordisplay with the address to type by hand.
            System.Diagnostics.Process.Start("https://vendor.example/")
        Catch ex As Exception
            errordisplay("Couldn't open default web browser, directly open your web browser and visit https://vendor.example/ ")
        End Try
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Try
            ' Same handling as the first link, for the purchase page.
            System.Diagnostics.Process.Start("https://vendor.example/purpage.aspx")
        Catch ex As Exception
            errordisplay("Couldn't open default web browser, directly open your web browser and visit https://vendor.example/purpage.aspx ")
        End Try
    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbcopyright.Click

    End Sub
End Class
