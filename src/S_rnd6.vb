''' <summary>
''' サウンド: whether sounds are used, and the sound files of the spin, the stop and the reach
''' (events 0 to 2 of A_uty.SndGO; settings group 3), each with a test.
''' </summary>
Public Class S_rnd6

    ''' <summary>The event whose sound the test plays, -1 when none.</summary>
    Private TstNo As Integer = -1
    'MCI関数
    Private Declare Function mciSendString Lib "winmm.dll" Alias "mciSendStringA" (ByVal lpstrCommand As String, _
       ByVal lpstrReturnString As String, ByVal uReturnLength As Integer, ByVal hwndCallback As Integer) As Integer

    ''' <summary>
    ''' Stops any test first so the MySound device is not left open after the screen goes.
    ''' </summary>
    Private Sub S_rnd6_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call TstStop()
        Me.Dispose()
    End Sub

    Private Sub S_rnd6_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            KanRead3()
            CK1.Checked = 音使用
            TXT1.Text = SndFnm(0)
            TXT2.Text = SndFnm(1)
            TXT3.Text = SndFnm(2)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try
    End Sub

    '----------------------------------------------------------------
    '参照
    '----------------------------------------------------------------
    Private Sub CmdS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdS1.Click, CmdS2.Click, CmdS3.Click
        ' The pressed button's position picks the box in the same position, so CmdS2 gives index 1
        ' and TXT2.
        Dim TXT As TextBox = {TXT1, TXT2, TXT3}(CtrlArr.GetIndex(sender, {CmdS1, CmdS2, CmdS3}))
        Dim DL As New OpenFileDialog()
        DL.Filter = "ｻｳﾝﾄﾞﾌｧｲﾙ(WAV/MIDI/MP3)|*.wav;*.mid;*.mp3|すべてのﾌｧｲﾙ(*.*)|*.*"
        If DL.ShowDialog() = Windows.Forms.DialogResult.OK Then TXT.Text = DL.FileName
    End Sub

    '----------------------------------------------------------------
    'テスト: plays the file of the row; a second press stops it.
    '----------------------------------------------------------------
    Private Sub CmdT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdT1.Click, CmdT2.Click, CmdT3.Click
        Dim No As Integer = CtrlArr.GetIndex(sender, {CmdT1, CmdT2, CmdT3})
        ' Taken before TstStop, which resets TstNo to -1. With test 2 playing, pressing test 2
        ' only stops it, while pressing test 1 stops test 2 and plays test 1.
        Dim Playing As Boolean = (TstNo = No)
        Call TstStop()
        If Playing Then Exit Sub
        TstNo = No
        CType(sender, Button).Text = "STOP"
        ' The path is quoted so that one with spaces stays a single MCI argument. The alias
        ' MySound differs from SltSnd and SltWait used by A_uty.
        mciSendString(String.Format("open ""{0}"" alias MySound", {TXT1, TXT2, TXT3}(No).Text), "", 0, 0)
        mciSendString("play MySound", "", 0, 0)
    End Sub

    Private Sub TstStop()
        Dim CmdT() As Button = {CmdT1, CmdT2, CmdT3}
        ' Does nothing when no test plays, so FormClosed and CmdT_Click can call it at any time.
        If TstNo < 0 Then Exit Sub
        ' The button text is restored while TstNo still indexes it, then TstNo is cleared.
        CmdT(TstNo).Text = "テスト"
        TstNo = -1
        mciSendString("stop MySound", "", 0, 0)
        mciSendString("close MySound", "", 0, 0)
    End Sub

    '----------------------------------------------------------------
    '登録ボタン
    '----------------------------------------------------------------
    Private Sub CmdUpd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpd.Click
        Dim RTNCODE As Long
        On Error GoTo ERR1

        RTNCODE = MsgBox("設定を登録しますか？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "確認")
        If RTNCODE <> MsgBoxResult.Yes Then Exit Sub

        音使用 = CK1.Checked
        ' Only events 0 to 2 are set here, and the other SndFnm entries keep their values.
        SndFnm(0) = TXT1.Text
        SndFnm(1) = TXT2.Text
        SndFnm(2) = TXT3.Text
        Call KanSet3()
        MsgBox("登録しました。")
        Me.Close()
        Exit Sub
ERR1:
        RTNCODE = MsgBox("データが不正です。", MsgBoxStyle.Exclamation, "登録エラー")
        Me.Close()
    End Sub

End Class
