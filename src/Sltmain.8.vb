Imports System.IO
Imports System.IO.Ports
Imports System.Management
Imports Microsoft.VisualBasic.PowerPacks

Partial Public Class Sltmain
    Inherits System.Windows.Forms.Form

    '<<<<<<<<<  なぞり  >>>>>>>>>

    Private Sub RndDataInit()
        Dim n As Integer
        Dim kk As Integer

        '===<< 書き込み数初期化　>>===
        For kk = 0 To 15
            ATASUU(kk) = 0
            If ZENSUU >= 1 Then
                ' With ZENSUU below 1 the division is skipped and the old KAK_P1 stays; "/"
                ' divides as floating point, so HONSUU 5 of ZENSUU 20 gives 0.25.
                KAK_P1(kk) = HONSUU(kk) / ZENSUU
            End If
        Next kk
        KAK_OUT2 = 0
        ' Same guard: KAK_OUT3 keeps its old value when ZENSUU is below 1.
        If ZENSUU >= 1 Then
            KAK_OUT3 = KAK_OUT1 / ZENSUU
        End If
        残本数 = ZENSUU
        RndSetWrite()

        '===<< 確率初期化　>>===
        For n = 0 To 15
            KAK_P2(n) = 0
            KAK_P3(n) = 0
            KAK_P4(n) = 0
            KAK_P5(n) = 0
            KAK_P6(n) = 0
            ATA_P3(n) = 0
            ATA_P4(n) = 0
            ATA_P5(n) = 0
            ATA_P6(n) = 0
        Next n

        '===<< ユーザー設定項目の初期化　>>===
        KakDft1 = 0
        KakDft2 = 0
        KakDft3 = 0
        KakDft4 = 0
        KakDft5 = 0
        KaKuse1 = False
        KaKuse2 = False
        KaKuse3 = False
        KaKuse4 = False
        KaKuse5 = False
        STime1 = "00:00:00"
        ETime1 = "00:00:00"
        STime2 = "00:00:00"
        ETime2 = "00:00:00"
        STHon1 = 0
        ETHon1 = 0
        STHon2 = 0
        ETHon2 = 0

        UsrRndWrite()       'ﾕｰｻﾞ設定ﾌｧｲﾙ更新

        ' Runs last, so counts, odds and settings are already reset and saved even if clearing the
        ' log fails.
        LogClr()            'ログファイルをクリアする
    End Sub


    Private Sub LogClr()   'ログファイルをクリアする

        ' Any failure jumps to the handler, which warns the operator and returns normally instead
        ' of raising an error.
        On Error GoTo ErrorClrLog
        Dim oldFileNum As Integer

        '----- 一旦クローズする -----
        oldFileNum = FreeFile()
        FileClose(oldFileNum)
        '----- 出力モードで開く -----
        FileOpen(oldFileNum, LogFlName, OpenMode.Output)
        '----- クローズする -----
        FileClose(oldFileNum)

        System.IO.File.Delete(UsrFlName)
        Exit Sub

ErrorClrLog:               'エラー処理
        FileClose(oldFileNum)       'クローズする
        Dim rncd As Int64
        rncd = MsgBox("ﾛｸﾞのｸﾘｱができません！", vbExclamation Or vbOKOnly, "log clear")
    End Sub

    Private Sub Sltmain_ParentChanged(sender As Object, e As System.EventArgs) Handles Me.ParentChanged

    End Sub

End Class
