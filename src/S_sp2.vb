''' <summary>
''' 表示画像 (group 6): an image file for each result that SltHyo shows, HyoImgFnm(WIN_NO - 1):
''' 0-15 the tiers, 16 a loss after a reach, 17 a loss; empty for none. The list picks the result,
''' the box holds its file and the picture previews it.
''' </summary>
Public Class S_sp2

    ''' <summary>Each result's file while the screen is open; up_data copies it to HyoImgFnm.</summary>
    Private Fnm(17) As String

    Private Sub S_sp2_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub S_sp2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            KanRead5()
            KanRead6()
            DL_DATA()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try
    End Sub

    Private Sub DL_DATA()
        For I As Integer = 0 To 17
            Fnm(I) = HyoImgFnm(I)
            If I < 16 Then LST1.Items.Add((I + 1) & " " & AtaName(I))
        Next
        LST1.Items.Add("リーチ後のハズレ")
        LST1.Items.Add("ハズレ")
        LST1.SelectedIndex = 0
    End Sub

    Private Sub up_data()
        For I As Integer = 0 To 17
            HyoImgFnm(I) = Fnm(I)
        Next
    End Sub

    Private Sub LST1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LST1.SelectedIndexChanged
        TXT1.Text = Fnm(LST1.SelectedIndex)
    End Sub

    ''' <summary>Keeps the selected result's file and previews it (nothing when it is no image).</summary>
    Private Sub TXT1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXT1.TextChanged
        Fnm(LST1.SelectedIndex) = Trim(TXT1.Text)
        PIC1.Image = Nothing
        Try
            PIC1.Image = New Bitmap(Image.FromFile(Fnm(LST1.SelectedIndex)))
        Catch
        End Try
    End Sub

    Private Sub CmdS1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdS1.Click
        Dim DL As New OpenFileDialog()
        With DL
            .Filter = "画像ﾌｧｲﾙ(BMP/GIF/JPG/PNG)|*.bmp;*.gif;*.jpg;*.png|すべてのファイル(*.*)|*.*"
            .RestoreDirectory = True
            If .ShowDialog() = DialogResult.OK Then TXT1.Text = .FileName
        End With
    End Sub

    Private Sub CmdClr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdClr.Click
        TXT1.Text = ""
    End Sub

    '----------------------------------------------------------------
    '登録ボタン: SltHyo opens each file that is set, so a missing one is refused.
    '----------------------------------------------------------------
    Private Sub CmdUpd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpd.Click
        Dim RTNCODE As Long
        For I As Integer = 0 To 17
            If Fnm(I) <> "" And Not IO.File.Exists(Fnm(I)) Then
                LST1.SelectedIndex = I
                MsgBox("画像ファイルがありません。", MsgBoxStyle.Exclamation, "入力エラー")
                Exit Sub
            End If
        Next
        On Error GoTo ERR1
        RTNCODE = MsgBox("設定を登録しますか？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "確認")
        If RTNCODE <> MsgBoxResult.Yes Then Exit Sub
        Call up_data()
        Call A_kankyou.KanSet6()
        MsgBox("登録しました。")
        Me.Close()
        Exit Sub
ERR1:
        RTNCODE = MsgBox("データが不正です。", MsgBoxStyle.Exclamation, "登録エラー")
        Me.Close()
    End Sub

End Class
