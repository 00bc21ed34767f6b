''' <summary>
''' ドラム画像: the image of the drums, or of the left, middle or right drum (DrmSetFlg 0, 1, 2) when
''' they differ (DrmUse3). The chosen image holds the Drm_suu symbols from the top; it is saved as
''' drmwork.bmp, drmwork2.bmp or drmwork3.bmp at the drum's size, with its first two cells again at
''' the end so that the drawing's strip wraps (Sltmain.DrumSpin GamenSet_BOX).
''' </summary>
Public Class S_rnd3

    ''' <summary>The image chosen, empty while none.</summary>
    Private Fnm As String = ""

    Private Sub S_rnd3_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Function WorkName() As String
        Return My.Application.Info.DirectoryPath & {"\drmwork.bmp", "\drmwork2.bmp", "\drmwork3.bmp"}(DrmSetFlg)
    End Function

    Private Sub S_rnd3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            KanRead1()
            KanReadG()
            LB1.Text = {"ドラム画像", "ドラム中の画像", "ドラム右の画像"}(DrmSetFlg)
            If DrmUse3 And DrmSetFlg = 0 Then LB1.Text = "ドラム左の画像"
            ' The drum's size, as the drawing takes it.
            If DrmSizeA Then
                GamenHWChek()
            Else
                DRM_W = DrmSizeValue
                DRM_H = DrmSizeValue
            End If
            CK1.Checked = DrmUse3
            If IO.File.Exists(WorkName()) Then PIC1.Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(WorkName())))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try
    End Sub

    '-------------------------------------------------------
    'コマンド　画像参照
    '-------------------------------------------------------
    Private Sub CmdS1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdS1.Click
        Dim DL As New OpenFileDialog()
        DL.Filter = "画像ﾌｧｲﾙ(BMP/GIF/JPG/PNG)|*.bmp;*.gif;*.jpg;*.png|すべてのファイル(*.*)|*.*"
        If DL.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Fnm = DL.FileName
            PIC1.Image = New Bitmap(Image.FromFile(Fnm))
        End If
    End Sub

    '----------------------------------------------------------------
    '登録ボタン
    '----------------------------------------------------------------
    Private Sub CmdUpd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpd.Click
        Dim RTNCODE As Long
        On Error GoTo ERR1

        RTNCODE = MsgBox("設定を登録しますか？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "確認")
        If RTNCODE <> MsgBoxResult.Yes Then Exit Sub

        If Fnm <> "" Then
            Dim Src As Image = Image.FromFile(Fnm)
            Dim Strip As New Bitmap(DRM_W, DRM_H * (Drm_suu + 2))
            Using G As Graphics = Graphics.FromImage(Strip)
                G.DrawImage(Src, 0, 0, DRM_W, DRM_H * Drm_suu)
                G.DrawImage(Src, New Rectangle(0, DRM_H * Drm_suu, DRM_W, DRM_H * 2), New Rectangle(0, 0, Src.Width, 2 * Src.Height / Drm_suu), GraphicsUnit.Pixel)
            End Using
            Src.Dispose()
            Using FS As New IO.FileStream(WorkName(), IO.FileMode.Create)
                Strip.Save(FS, Imaging.ImageFormat.Bmp)
            End Using
            Strip.Dispose()
        End If
        DrmUse3 = CK1.Checked
        Call KanSet1()
        MsgBox("登録しました。")
        Me.Close()
        Exit Sub
ERR1:
        RTNCODE = MsgBox("データが不正です。", MsgBoxStyle.Exclamation, "登録エラー")
        Me.Close()
    End Sub

End Class
