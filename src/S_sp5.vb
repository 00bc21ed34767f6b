''' <summary>
''' A settings form for a display image, a wait sound and a time value, all held in A_main. On load
''' it calls A_kankyou.KanRead8, sizes PIC1 to the GAM_W:GAM_H aspect ratio and copies the A_main
''' values into the option buttons and text boxes. The two browse buttons write the chosen file
''' straight into A_main. The register button copies the controls back into A_main, calls
''' A_kankyou.KanSet8 and closes the form. The test button and FormClosing share TstR1 so that the
''' MCI alias MySound is stopped and closed after a test.
''' </summary>
Public Class S_sp5


    ''' <summary>
    ''' True from the test click that opens and plays MySound until the click that stops and closes
    ''' it. FormClosing uses it to release the alias.
    ''' </summary>
    Private TstR1 As Boolean
    'MCI関数
    Private Declare Function mciSendString Lib "winmm.dll" Alias "mciSendStringA" (ByVal lpstrCommand As String, _
       ByVal lpstrReturnString As String, ByVal uReturnLength As Integer, ByVal hwndCallback As Integer) As Integer

    '----------------------------------------------
    'ボタン　テスト
    '----------------------------------------------
    Private Sub CmdTst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdTst.Click
        Dim STR1 As String
        Dim STR2 As String

        ' The button toggles between two states. The first click opens and plays the sound and
        ' sets the caption to STOP. The second click stops and closes it. TstR1 flips even if the
        ' open fails.
        If TstR1 = False Then
            TstR1 = True
            CmdTst.Text = "STOP"
            ' The file name is taken from A_main.WaitSndFnm rather than TXT2. The quotes keep a
            ' path with spaces as one MCI argument.
            STR1 = String.Format("open ""{0}"" alias MySound", A_main.WaitSndFnm)
            STR2 = ""
            mciSendString(STR1, STR2, 0, 0)
            STR2 = "play MySound"
            STR1 = ""
            mciSendString(STR2, STR1, 0, 0)
        Else
            TstR1 = False
            CmdTst.Text = "テスト"
            STR2 = "stop MySound"
            STR1 = ""
            mciSendString(STR2, STR1, 0, 0)
            STR2 = "close MySound"
            STR1 = ""
            mciSendString(STR2, STR1, 0, 0)
        End If
    End Sub
    Private Sub S_sp5_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub S_sp5_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim STR1 As String
        Dim STR2 As String
        '終了時処理
        If TstR1 = True Then
            STR2 = "stop MySound"
            STR1 = ""
            mciSendString(STR2, STR1, 0, 0)
            STR2 = "close MySound"
            STR1 = ""
            mciSendString(STR2, STR1, 0, 0)
        End If
    End Sub


    '-------------------------------------------------------
    '画面開
    '-------------------------------------------------------
    Private Sub S_sp5_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            TstR1 = False
            ' This call comes before the controls are filled from A_main. Any exception in the
            ' three steps shows a message and leaves the form open.
            A_kankyou.KanRead8()
            Call Gamen_Set()
            Call DL_DATA()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try

    End Sub

    Private Sub Gamen_Set()

        ' VB's / gives a floating-point result, which is rounded into the integer Height. For
        ' example, width 400 with GAM 1920×1080 gives 400*1080/1920 = 225.
        PIC1.Height = PIC1.Width * A_main.GAM_H / A_main.GAM_W

    End Sub

    Private Sub DL_DATA()
        If A_main.TkGamUse = True Then
            OP1.Checked = True
            Try
                ' The pixels are copied into a new Bitmap and the loaded image is disposed, so
                ' FromFile does not keep the file locked.
                Dim BMP0 As Image = System.Drawing.Image.FromFile(A_main.TkGamFnm)
                PIC1.Image = New Bitmap(BMP0)
                BMP0.Dispose()
                Call PICT_CAL1()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
            End Try

        Else
            OP2.Checked = True
            PIC1.Image = Nothing
        End If

        If A_main.WaitSndUse = True Then
            OP3.Checked = True
        Else
            OP4.Checked = True
        End If
        ' A stored value below 1 is replaced with 3 in A_main itself, not only in the display.
        If A_main.TkTime < 1 Then A_main.TkTime = 3
        NUM1.Text = A_main.TkTime
        TXT1.Text = A_main.TkGamFnm
        TXT2.Text = A_main.WaitSndFnm

    End Sub
    Private Sub up_data()
        If OP1.Checked = True Then
            A_main.TkGamUse = True
        Else
            A_main.TkGamUse = False
        End If

        If OP3.Checked = True Then
            A_main.WaitSndUse = True
        Else
            A_main.WaitSndUse = False
        End If
        ' CInt throws on text that is not numeric. By then the two Use flags have already been
        ' written to A_main. The same value goes into both TkTime and WaitTime.
        A_main.TkTime = CInt(NUM1.Text)
        A_main.TkGamFnm = TXT1.Text
        A_main.WaitSndFnm = TXT2.Text
        A_main.WaitTime = CInt(NUM1.Text)
    End Sub

    '----------------------------------------------------------------
    '登録ボタン
    '----------------------------------------------------------------
    Private Sub CmdUpd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpd.Click
        Dim RTNCODE As Long
        'エラー処理
        On Error GoTo ERR1

        RTNCODE = MsgBox("設定を登録しますか？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "確認")
        ' Any answer other than Yes leaves the form open with nothing copied.
        If RTNCODE <> MsgBoxResult.Yes Then Exit Sub

        Call up_data()
        Call A_kankyou.KanSet8()
        MsgBox("登録しました。")

        Me.Close()
        Exit Sub
ERR1:
        '異常
        RTNCODE = MsgBox("データが不正です。", MsgBoxStyle.Exclamation, "登録エラー")
        Me.Close()
    End Sub

    '----------------------------------------------------------------
    'イベント　キー入力　表示ファイル
    '----------------------------------------------------------------
    Private Sub TXT1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TXT1.KeyDown
        ' Enter or Down moves focus to the register button. Setting Handled keeps the text box
        ' from processing the key.
        If e.KeyCode = Keys.Return Or e.KeyCode = Keys.Down Then
            e.Handled = True
            CmdUpd.Focus()
        End If
    End Sub

    '-------------------------------------------------------
    'コマンド　待機時参照
    '-------------------------------------------------------
    Private Sub CmdS2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdS2.Click
        Dim DL As New OpenFileDialog()
        With DL
            ' The dialog starts in the current file's folder only when a file name is already set.
            If A_main.WaitSndFnm <> "" Then .InitialDirectory = IO.Path.GetDirectoryName(A_main.WaitSndFnm)
            .Filter = "ｻｳﾝﾄﾞﾌｧｲﾙ(MIDI/MP3)|*.mid;*.MP3|すべてのﾌｧｲﾙ(*.*)|*.*"
            .FilterIndex = 1
            .RestoreDirectory = True
            If DL.ShowDialog() = Windows.Forms.DialogResult.OK Then
                A_main.WaitSndFnm = DL.FileName
                TXT2.Text = A_main.WaitSndFnm
            End If
        End With
    End Sub

    '-------------------------------------------------------
    'コマンド　背景WKファイル参照(クリック)
    '-------------------------------------------------------
    Private Sub CmdS1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdS1.Click
        Dim DL As New OpenFileDialog()
        With DL
            If A_main.TkGamFnm <> "" Then .InitialDirectory = IO.Path.GetDirectoryName(A_main.TkGamFnm)
            .Filter = "画像ﾌｧｲﾙ(BMP/GIF/JPG/PNG)|*.BMP;*.GIF;*.JPG;*.PNG|すべてのファイル(*.*)|*.*"
            .FilterIndex = 1
            .RestoreDirectory = True
            If DL.ShowDialog() = Windows.Forms.DialogResult.OK Then
                A_main.TkGamFnm = DL.FileName
                TXT1.Text = A_main.TkGamFnm
                ' A load failure here is not caught, and A_main.TkGamFnm and TXT1 have already
                ' been changed.
                Dim BMP0 As Image = System.Drawing.Image.FromFile(A_main.TkGamFnm)
                ' The previous copy is disposed before it is replaced.
                If PIC1.Image IsNot Nothing Then PIC1.Image.Dispose()
                PIC1.Image = New Bitmap(BMP0)
                BMP0.Dispose()
                Call PICT_CAL1()
            End If
        End With
    End Sub

    ''' <summary>
    ''' The file is read again for its pixel size and its byte length. The scale factors are
    ''' GAM_W/width and GAM_H/height. For example, a 960×540 image with GAM 1920×1080 shows
    ''' 2.00×2.00. A zero dimension leaves its factor at 0.
    ''' </summary>
    Private Sub PICT_CAL1()
        Dim PWIDTH As Long
        Dim PHEIGHT As Long
        Dim FLS As String
        Dim SIS As String
        Dim MSS As String
        Dim BAIX As Single
        Dim BAIY As Single
        Dim BMP1 As Image

        BMP1 = System.Drawing.Image.FromFile(A_main.TkGamFnm)
        PWIDTH = BMP1.Width
        PHEIGHT = BMP1.Height
        BMP1.Dispose()

        FLS = "ファイルサイズ : " & Format(FileLen(A_main.TkGamFnm), "#,###") & " Byte"
        SIS = " 画像サイズ : " & PWIDTH & "×" & PHEIGHT & " DOT"
        If PWIDTH >= 1 Then
            BAIX = A_main.GAM_W / PWIDTH
        End If
        If PHEIGHT >= 1 Then
            BAIY = A_main.GAM_H / PHEIGHT
        End If

        MSS = "伸縮率 : " & Format(BAIX, "0.00") & "×" & Format(BAIY, "0.00") & " (倍)"

        LL2.Text = FLS & "  " & SIS & "  " & MSS

    End Sub

End Class 'S_sp5
