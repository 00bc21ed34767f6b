' Lets the user edit three shared settings: an output option flag, a start type of 0 or 1, and a
' work-file path, shown as two radio-button pairs and a text box. On load, four read routines fill
' the shared values, and DL_DATA then copies them into the controls. The register button copies
' the controls back and saves them. When the option is on, it also clears three conflicting
' settings, then resets record 1 of the work file. The two dialog buttons only pick a path.
Imports System
Imports Microsoft.VisualBasic
Public Class S_tr4

    Private Sub S_tr4_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dispose()
    End Sub
    Private Sub S_tr4_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The read routines must run before DL_DATA, since it shows the values they load; an
        ' exception in any step skips the rest and is only reported.
        Try
            KanriRead()
            KanRead1()
            KanReadD()
            KanReadF()
            DL_DATA()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try
    End Sub
    ''' <summary>
    ''' OutStartSyu 0 selects OPB1 and any other value selects OPB2, so a stored 2 shows as OPB2 and
    ''' is saved back as 1 by up_data.
    ''' </summary>
    Private Sub DL_DATA()
        If OutOpx Then
            OPA1.Checked = True
        Else
            OPA2.Checked = True
        End If
        If OutStartSyu = 0 Then
            OPB1.Checked = True
        Else
            OPB2.Checked = True
        End If
        Txt1.Text = OutFlName
    End Sub
    Private Sub up_data()
        If OPA1.Checked Then
            OutOpx = True
        Else
            OutOpx = False
        End If

        If OPB1.Checked Then
            OutStartSyu = 0
        Else
            OutStartSyu = 1
        End If
        OutFlName = Txt1.Text
    End Sub

    Private Sub CmdS0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdS0.Click
        '外部操作作業ファイルを設定する
        Dim ofdTxt As New OpenFileDialog()

        With ofdTxt
            .InitialDirectory = Txt1.Text
            .Filter = "txt files (*.txt)|*.txt"
            .FilterIndex = 1
            .RestoreDirectory = True

            ' Only OK takes the chosen path into both the text box and OutFlName; Cancel leaves
            ' both unchanged.
            If ofdTxt.ShowDialog() = DialogResult.OK Then
                Txt1.Text = ofdTxt.FileName
                OutFlName = Txt1.Text
            End If
        End With
        ofdTxt.Dispose()
    End Sub

    Private Sub CmdUpd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpd.Click
        ' Any runtime error after confirmation jumps to ErrFinish, which reports invalid data and
        ' closes the form without the success message.
        On Error GoTo ErrFinish
        Dim strMsg As String
        Dim iret As Long
        iret = MsgBox("設定を登録しますか？", vbYesNo + vbInformation, "確認")
        If iret <> vbYes Then
            Exit Sub
        End If
        ' up_data runs first so KanSetF saves what is on screen.
        up_data()
        KanSetF()
        strMsg = ""
        ' With the option on, each conflicting setting is forced to 0 and saved by its own routine
        ' only if it was 1 or more; strMsg collects one line per change.
        If OutOpx Then
            '設定
            If MltUse >= 1 Then
                MltUse = 0
                strMsg = "複数抽選の設定は「しない」になります。" & vbCrLf
                KanSetD()
            End If
            '複数抽選モードでは会員登録ディスプレイのみしか選択出来ない。
            If DisPlayMode >= 1 Then
                DisPlayMode = 0
                strMsg &= "ディスプレイモードの設定は「抽選」になります。" & vbCrLf
                KanriWrite()
            End If
            '設定
            If StartLock >= 1 Then
                StartLock = 0
                strMsg &= "スタートロックは「未使用」になります。"
                Call KanSet1()
            End If
        End If

        OutDatInit()
        iret = MsgBox("登録しました！" & vbCrLf & strMsg, vbInformation, "登録")
        Me.Close()
        Exit Sub
ErrFinish:
        iret = MsgBox("データが不正です。", vbExclamation, "登録エラー")
        Me.Close()
        Exit Sub
    End Sub
    ''' <summary>
    ''' Opens OutFlName as a random-access file whose record length is that of OTDATA, reads record
    ''' 1, overwrites all eleven DOR fields with zero-pattern strings, and writes it back to record
    ''' 1; a failure shows a message, and FileClose still runs afterwards.
    ''' </summary>
    Private Sub OutDatInit()
        Dim iEDFN As Integer
        Dim p1 As OTDATA
        p1 = New OTDATA()
        iEDFN = FreeFile()
        Try
            FileClose(iEDFN)
            FileOpen(iEDFN, OutFlName, OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(p1))
            FileGet(iEDFN, p1, 1)


            p1.DOR1 = "0"               '稼働
            p1.DOR2 = "00"          '番号
            p1.DOR3 = "00"          '設定変更票枚数
            p1.DOR4 = "00"          '枚数
            p1.DOR5 = "00"          'MAX枚数
            p1.DOR6 = "00/00/00"    '締め切り時間
            p1.DOR7 = "00:00:00"   '時間の更新
            p1.DOR8 = "0"               '大当り時対処
            p1.DOR9 = "00"             '枚数MAX時対処
            p1.DORA = "0"               '4桁は1
            p1.DORB = "0"                '修復表示
            FilePut(iEDFN, p1, 1)
        Catch ex As Exception
            MsgBox("外部データの書き込みエラー", vbExclamation, "エラー")
        End Try
        FileClose(iEDFN)
    End Sub

    Private Sub CmdS1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdS1.Click
        '外部操作作業ファイルを新規作成する
        Dim sfdTxt As New SaveFileDialog()

        sfdTxt.Title = "作業ファイル新規作成"
        sfdTxt.InitialDirectory = My.Application.Info.DirectoryPath & "\"
        sfdTxt.FileName = OutFlName
        sfdTxt.Filter = "外部作業ﾌｧｲﾙ(TXT)|*.TXT"
        sfdTxt.FilterIndex = 2
        sfdTxt.RestoreDirectory = True
        sfdTxt.ShowHelp = True
        sfdTxt.CreatePrompt = True

        ' Unlike CmdS0, OK here updates only the text box, so OutFlName takes the new name only
        ' when the register button runs up_data.
        If sfdTxt.ShowDialog() = DialogResult.OK Then
            Txt1.Text = sfdTxt.FileName
        End If
        sfdTxt.Dispose()

    End Sub
End Class
