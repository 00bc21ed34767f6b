''' <summary>
''' A settings form with three actions: reset to setup defaults, save the display mode with a time
''' value, and save the customize mode. Load reads the shared settings through KanRead1, KanReadD,
''' KanReadF and KanriRead, then reflects DisPlayMode and CtsMode in the option buttons. Each action
''' button is enabled only while its checkbox is ticked. Each action asks for confirmation, saves
''' through KanriWrite and closes the form.
''' </summary>
Public Class S_tr5

    Private Sub S_tr5_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dispose()
    End Sub

    Private Sub S_tr5_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            KanRead1()
            KanReadD()
            KanReadF()
            KanriRead()
            ' When CtsSettei is False, the form is shortened so its bottom edge sits just below
            ' CmdX, cutting off anything laid out under that button.
            If CtsSettei = False Then
                Dim int1 As Integer
                'キャプションの高さ取得(画面の倍率文の高さ)
                int1 = System.Windows.Forms.SystemInformation.CaptionHeight
                ' For example, CmdX.Top 200, CmdX.Height 30 and a caption height of 23 give a form
                ' height of 200 + 30 + 23 + 15 = 268.
                Me.Height = CmdX.Top + CmdX.Height + int1 + 15
            End If

            ' All three are cleared first, so a DisPlayMode outside 0 to 2 leaves none selected.
            ' OP4 to OP6 are not cleared, so an unknown CtsMode keeps their designer state.
            OP1.Checked = False : OP2.Checked = False : OP3.Checked = False
            If DisPlayMode = 0 Then OP1.Checked = True
            If DisPlayMode = 1 Then OP2.Checked = True
            If DisPlayMode = 2 Then OP3.Checked = True
            NUN1.Text = WhyoTime
            If CtsMode = 0 Then OP4.Checked = True
            If CtsMode = 1 Then OP5.Checked = True
            If CtsMode = 2 Then OP6.Checked = True
        Catch ex As Exception
            MsgBox(ex.Message, vbExclamation, "LOAD ERR")
        End Try

    End Sub

    Private Sub CmdU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdU.Click
        Dim ansr As Long
        ansr = MsgBox("セットアップ時のシステム設定をします。" & vbCrLf & _
                      "次回の起動時にすべての設定が出荷時に戻ります。" & vbCrLf & "実行しますか?", MsgBoxStyle.YesNo + vbExclamation, "確認")
        If ansr <> vbYes Then Exit Sub

        ' The answer is held until the final confirmation. Declining there returns before any flag
        ' is changed.
        ansr = MsgBox("本数/確率データも出荷時設定にしますか？", MsgBoxStyle.YesNo + vbExclamation, "確認")
        If MsgBox("本当に実行します？", MsgBoxStyle.YesNo + vbInformation, "再確認") <> vbYes Then Return
        If ansr = vbYes Then
            InitPlay = True 'データファイルも初期化する。
        End If
        初回登録 = True
        CtsMode = 0     'カスタマイズセット解除
        KanriWrite()
        MsgBox("実行しました！　再度、ソフトウェアを起動してください。")
        Me.Close()
        InitEndFlg = True
    End Sub

    Private Sub CK1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CK1.CheckedChanged
        If CK1.Checked = True Then CmdU.Enabled = True Else CmdU.Enabled = False
    End Sub

    Private Sub CK2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CK2.CheckedChanged
        If CK2.Checked = True Then CmdX.Enabled = True Else CmdX.Enabled = False
    End Sub

    Private Sub CmdX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdX.Click
        Dim ansr As Long

        ansr = MsgBox("動作モードの設定を登録しますか？", MsgBoxStyle.YesNo + vbInformation, "確認")
        If ansr <> vbYes Then Exit Sub

        Dim msg As String = ""

        If OP1.Checked = True Then DisPlayMode = 0 : Sltmenu.Text = "すろろっと５"
        If OP2.Checked = True Then DisPlayMode = 1 : Sltmenu.Text = "すろろっと５ [DisPlay Mode 1]"
        If OP3.Checked = True Then DisPlayMode = 2 : Sltmenu.Text = "すろろっと５ [DisPlay Mode 2]"
        ' If the text is not numeric, the spinner's Value is used instead.
        If IsNumeric(NUN1.Text) Then WhyoTime = NUN1.Text Else WhyoTime = NUN1.Value
        KanriWrite()

        ' Any non-zero display mode turns off StartLock, MltUse and OutOpx. Each is saved by its
        ' own writer, and the message lists only the ones that were changed.
        If DisPlayMode >= 1 Then
            If StartLock >= 1 Then StartLock = 0 : msg = "スタートロックは「未使用」になります。" & vbCrLf : KanSet1()
            If MltUse >= 1 Then MltUse = 0 : msg = msg & "複数抽選の設定は「しない」になります。" & vbCrLf : KanSetD()
            If OutOpx = True Then OutOpx = False : msg = msg & "外部操作の設定は「しない」になります。" : KanSetF()
        End If

        ansr = MsgBox("登録しました！" & vbCrLf & msg, MsgBoxStyle.Information, "登録")
        Me.Close()
    End Sub

    Private Sub CK3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CK3.CheckedChanged
        If CK3.Checked = True Then CmdY.Enabled = True Else CmdY.Enabled = False
    End Sub

    Private Sub CmdY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdY.Click
        Dim ansr As Long

        ansr = MsgBox("カスタマイズモードの設定を登録しますか？", MsgBoxStyle.YesNo + vbInformation, "確認")
        If ansr <> vbYes Then Exit Sub


        ' If no option is checked, CtsMode keeps its previous value.
        If OP4.Checked = True Then CtsMode = 0
        If OP5.Checked = True Then CtsMode = 1
        If OP6.Checked = True Then CtsMode = 2
        KanriWrite()
        ansr = MsgBox("登録しました！", MsgBoxStyle.Information, "登録")
        Me.Close()
    End Sub
End Class
