''' <summary>
''' Starts ChemMaths as its own start does (My.Application shows MainForm's default instance, whose
''' Load shows the unregistered splash), and answers the modal windows the program opens.
''' </summary>
Public Module Program
    Private ReadOnly answers As New Dictionary(Of String, Action(Of Form))
    Private WithEvents ticker As Timer
    ''' <summary>Texts of the message boxes closed since the last Clear.</summary>
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>The button pressed on the message boxes.</summary>
    Public MessageAnswer As DialogResult = DialogResult.OK

    ''' <summary>What the main window showed when the program started: title, tab, first tree root,
    ''' selected node, unit groups listed, instructions.</summary>
    Public FirstScreen() As String

    ''' <summary>Starts the program once; later calls return the same main window.</summary>
    Public Function Start() As MainForm
        If ticker Is Nothing Then
            ticker = New Timer With {.Interval = 50}
            ticker.Start()
            ' Proceed on the nag splash, Close on the nag screen.
            Answer("frmsplash", Sub(f) CType(f, frmsplash).Button1.PerformClick())
            Answer("frmaboutregversion", Sub(f) CType(f, frmaboutregversion).Button1.PerformClick())
        End If
        Dim main As MainForm = MainForm.DefInstance
        If Not main.Visible Then
            main.Show()
            FirstScreen = {main.Text, main.tabmain.SelectedTab.Name, main.treeView1.Nodes(0).Text, main.treeView1.SelectedNode.Text,
                           main.cmd_unitsgroupadd.Items.Count.ToString, main.rtxt_instr.Text}
        End If
        Application.DoEvents()
        Return main
    End Function

    Private ReadOnly answerOnce As New HashSet(Of String)

    ''' <summary>What to do with a modal form of this type name when it opens (once: only the next).</summary>
    Public Sub Answer(ByVal formType As String, ByVal action As Action(Of Form), Optional ByVal once As Boolean = False)
        answers(formType) = action
        If once Then answerOnce.Add(formType) Else answerOnce.Remove(formType)
    End Sub

    ''' <summary>Answers the next open or save file dialog with this file.</summary>
    Public Sub AnswerFile(ByVal path As String)
        Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Answer("DialogForm", Sub(f)
                                 Dim dialog As Object = f.GetType().GetField("owner", flags).GetValue(f)
                                 CType(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(dialog), ComboBox).Text = path
                                 CType(GetType(FileDialog).GetField("openSaveButton", flags).GetValue(dialog), Button).PerformClick()
                             End Sub, True)
    End Sub

    Private Sub ticker_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles ticker.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Modal OrElse Not f.Visible Then Continue For
            Dim name As String = f.GetType().Name
            If answers.ContainsKey(name) Then
                ' Run after this tick returns, so that a window the action opens is answered too.
                Dim act As Action(Of Form) = answers(name)
                Dim again As Boolean = Not answerOnce.Remove(name)
                answers.Remove(name)
                f.BeginInvoke(Sub()
                                  act(f)
                                  If again AndAlso Not answers.ContainsKey(name) Then answers(name) = act
                              End Sub)
            ElseIf name = "MessageBoxForm" Then
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                f.DialogResult = MessageAnswer
                f.Close()
            End If
        Next
    End Sub
End Module
