''' <summary>
''' Lets the user view and register a one-time ID kept in KANRI.REC beside the executable. On load,
''' IDRead reads the stored value into IDST and checks it with wakuwaku against DemID, setting the
''' shared IDnum flag that the load handler uses to choose what to show. CmdUpd checks the typed ID
''' the same way, writes either it or a fixed placeholder back to KANRI.REC, then closes the form.
''' CmdCK only displays environment and setup values held elsewhere.
''' </summary>
Public Class S_id

    Private Sub S_id_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()

    End Sub

    ''' <summary>
    ''' IDRead must run first because it sets IDnum and IDST, which decide the two display branches
    ''' below.
    ''' </summary>
    Private Sub S_id_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Dim rd3 As String = ""
        Dim rd2 As String = ""

        Call IDRead()
        Me.TXT1.Text = DemID
        ' With no valid ID, TXT3 gets a two-line notice about obtaining one and TXT2 is cleared;
        ' otherwise TXT2 shows the stored ID.
        If IDnum = False Then
            rd3 = " ワンタイムＩＤをご使用になりたい場合は"
            rd2 = " 弊社までご連絡ください。(すろろっと５ユーザーのみ)"
            Me.TXT3.Text = rd3 + vbCrLf + rd2
            Me.TXT2.Text = ""

            Exit Sub
        End If

        rd3 = " ワンタイムＩＤをご利用中です。"
        Me.TXT3.Text = rd3 + vbCrLf + rd2
        Me.TXT2.Text = IDST

    End Sub
    ''' <summary>
    ''' Shows two message boxes in turn: process environment details, then the SK_ and CK_ values
    ''' set elsewhere, one per line.
    ''' </summary>
    Private Sub CmdCK_Click(sender As System.Object, e As System.EventArgs) Handles CmdCK.Click
        Dim rd1 As String = "OS Version : " & System.Environment.OSVersion.ToString() '「OS Version」を出力します

        Dim rd2 As String = "My Path : " & System.Environment.CurrentDirectory.ToString() 'My Pathを出力します

        Dim rd3 As String = "ﾏｼﾝ名 : " & System.Environment.MachineName.ToString() 'ﾏｼﾝ名を出力します

        Dim rd4 As String = "SYSTEM DIR : " & System.Environment.SystemDirectory.ToString() 'システムディレクトリを出力します

        Dim Smsg As String = rd1 & vbCrLf & rd2 & vbCrLf & rd3 & vbCrLf & rd4


        MsgBox(Smsg, MsgBoxStyle.Information)

        Dim MS1 As String
        Dim MS2 As String
        Dim MS3 As String
        Dim MS4 As String
        Dim MS5 As String
        Dim MS6 As String
        Dim MS7 As String
        Dim MS8 As String
        Dim MC1 As String
        Dim MC2 As String
        Dim MC3 As String
        Dim MC4 As String
        Dim MC5 As String
        Dim MC6 As String
        Dim MC7 As String
        MS1 = "DiskSize:" & SK_DiskSize & vbCrLf
        MS2 = "DiskSerial:" & SK_DiskSerial & vbCrLf
        MS3 = "Pname:" & SK_Pname & vbCrLf
        MS4 = "Pid:" & SK_Pid & vbCrLf
        MS5 = "BoadPrd:" & SK_BoadPrd & vbCrLf
        MS6 = "BoadVer:" & SK_BoadVer & vbCrLf
        MS7 = "OSVER:" & SK_OSVER & vbCrLf
        MS8 = "OSInstDate:" & SK_OSInstDate & vbCrLf
        MC1 = "Ositch1:" & CK_Ositch1 & vbCrLf
        MC2 = "Ositch2:" & CK_Ositch2 & vbCrLf
        MC3 = "Model:" & SK_Model & vbCrLf
        MC4 = "Memry:" & SK_Memry & vbCrLf
        MC5 = "CID1:" & SK_CID1 & vbCrLf
        MC6 = "CID2:" & SK_CID2 & vbCrLf
        MC7 = "Serial:" & SK_OSSerial

        MsgBox(MS1 & MS2 & MS3 & MS4 & MS5 & MS6 & MS7 & MS8 & MC1 _
        & MC2 & MC3 & MC4 & MC5 & MC6 & MC7, MsgBoxStyle.Information, "セットアップ情報")

    End Sub

    Private Sub CmdUpd_Click(sender As System.Object, e As System.EventArgs) Handles CmdUpd.Click
        Dim RNAME As String
        Dim FILENUM As Integer
        FILENUM = FreeFile()


        ' The handler is set before wakuwaku runs, so an error during validation also lands at
        ' DIKERR.
        On Error GoTo DIKERR
        Dim RetVal As Short
        Dim wk1 As Boolean = wakuwaku(DemID, Me.TXT2.Text)
        ' The formatted current date is compared as text, so once it sorts after the fixed value
        ' every entry is rejected, whatever wakuwaku returned.
        If Format(Now, "yy/MM/dd") > "16/09/30" Then
            wk1 = False
        End If

        Dim iDD As String
        ' A rejected entry still overwrites KANRI.REC, with the placeholder, so the next IDRead
        ' finds an invalid ID.
        If wk1 = False Then
            iDD = "SLLOT5"
            IDnum = False
            RetVal = MsgBox("ＩＤが正しくありません！", MsgBoxStyle.Information, "ＩＤエラー")
        Else
            iDD = Me.TXT2.Text
            RetVal = MsgBox("正しいＩＤが登録されました！", MsgBoxStyle.Information, "ＩＤ登録")
            IDnum = True
        End If
        On Error GoTo DIKERR
        RNAME = My.Application.Info.DirectoryPath & "\KANRI.REC"
        FileClose(FILENUM)
        ' Output mode replaces the whole file, so the record holds only this one value.
        FileOpen(FILENUM, RNAME, OpenMode.Output)
        WriteLine(FILENUM, iDD)
        FileClose(FILENUM)

        Me.Close()
        Exit Sub

' On failure the flag is cleared, LB5 on Sltmenu is hidden, the file number is released and the
' form closes.
DIKERR:
        RetVal = MsgBox("IDの登録に失敗しました！(KANRI.REC)", MsgBoxStyle.Critical, "ファイルエラー")
        IDnum = False
        Sltmenu.LB5.Visible = False
        FileClose(FILENUM)
        Me.Close()


    End Sub
    ''' <summary>
    ''' IDnum starts False so that any read failure leaves it cleared.
    ''' </summary>
    Public Sub IDRead()
        Dim RNAME As String
        Dim FILENUM As Integer
        FILENUM = FreeFile()

        IDnum = False
        On Error GoTo IDKERR
        RNAME = My.Application.Info.DirectoryPath & "\KANRI.REC"
        Dim RetVal As Short
        FileClose(FILENUM)
        FileOpen(FILENUM, RNAME, OpenMode.Input)
        Input(FILENUM, IDST)
        FileClose(FILENUM)
        Me.TXT2.Text = IDnum

        ' The flag reflects only whether wakuwaku accepts the stored text for DemID.
        If wakuwaku(DemID, IDST) = True Then
            IDnum = True
        Else
            IDnum = False
        End If

        Exit Sub

' A missing or unreadable KANRI.REC ends here with a message and IDnum False.
IDKERR:
        RetVal = MsgBox("管理データが足りません！(KANRI.REC)", MsgBoxStyle.OkOnly, "ファイルエラー")
        IDnum = False
        FileClose(FILENUM)
    End Sub

End Class
