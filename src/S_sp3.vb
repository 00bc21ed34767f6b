''' <summary>
''' 当落音 (group H): the sound files of a loss (SndFnm(3)), a win (4) and a win of tier 1 (5),
''' which the drawing plays through SndGO when 音使用 is on. Each テスト button plays its file and
''' stops it on the next press.
''' </summary>
Public Class S_sp3

    ''' <summary>The event (3 to 5) whose file the MySound alias plays; 0 while none plays.</summary>
    Private TstNo As Integer
    'MCI関数
    Private Declare Function mciSendString Lib "winmm.dll" Alias "mciSendStringA" (ByVal lpstrCommand As String, _
       ByVal lpstrReturnString As String, ByVal uReturnLength As Integer, ByVal hwndCallback As Integer) As Integer

    Private Sub S_sp3_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub S_sp3_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Call TstSTP()
    End Sub

    Private Sub S_sp3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            KanReadH()
            DL_DATA()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try
    End Sub

    Private Sub DL_DATA()
        TXT3.Text = SndFnm(3)
        TXT4.Text = SndFnm(4)
        TXT5.Text = SndFnm(5)
    End Sub

    Private Sub up_data()
        SndFnm(3) = TXT3.Text
        SndFnm(4) = TXT4.Text
        SndFnm(5) = TXT5.Text
    End Sub

    Private Sub CmdS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdS3.Click, CmdS4.Click, CmdS5.Click
        Dim DL As New OpenFileDialog()
        With DL
            .Filter = "ｻｳﾝﾄﾞﾌｧｲﾙ(WAV/MIDI/MP3)|*.wav;*.mid;*.mp3|すべてのﾌｧｲﾙ(*.*)|*.*"
            .RestoreDirectory = True
            If .ShowDialog() = DialogResult.OK Then
                Me.Controls("TXT" & CtrlArr.GetIndex(sender, {CmdS3, CmdS4, CmdS5}) + 3).Text = .FileName
            End If
        End With
    End Sub

    '----------------------------------------------
    'ボタン　テスト: plays the box's file; the press that finds it playing stops it.
    '----------------------------------------------
    Private Sub CmdT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdT3.Click, CmdT4.Click, CmdT5.Click
        Dim N As Integer = CtrlArr.GetIndex(sender, {CmdT3, CmdT4, CmdT5}) + 3
        Dim Playing As Integer = TstNo
        Call TstSTP()
        If Playing = N Then Exit Sub
        TstNo = N
        sender.Text = "STOP"
        ' The quotes keep paths with spaces as one MCI argument.
        mciSendString(String.Format("open ""{0}"" alias MySound", Me.Controls("TXT" & N).Text), "", 0, 0)
        mciSendString("play MySound", "", 0, 0)
    End Sub

    Private Sub TstSTP()
        If TstNo = 0 Then Exit Sub
        mciSendString("stop MySound", "", 0, 0)
        mciSendString("close MySound", "", 0, 0)
        Me.Controls("CmdT" & TstNo).Text = "テスト"
        TstNo = 0
    End Sub

    '----------------------------------------------------------------
    '登録ボタン
    '----------------------------------------------------------------
    Private Sub CmdUpd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpd.Click
        Dim RTNCODE As Long
        On Error GoTo ERR1
        RTNCODE = MsgBox("設定を登録しますか？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "確認")
        If RTNCODE <> MsgBoxResult.Yes Then Exit Sub
        Call up_data()
        Call A_kankyou.KanSetH()
        MsgBox("登録しました。")
        Me.Close()
        Exit Sub
ERR1:
        RTNCODE = MsgBox("データが不正です。", MsgBoxStyle.Exclamation, "登録エラー")
        Me.Close()
    End Sub

End Class
