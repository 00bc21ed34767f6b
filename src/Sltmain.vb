<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Sltmain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds every control and timer through InitializeComponent. VB runs the field initializers
    ''' below before this body, so the three cursor icons are loaded from the application folder
    ''' first, and a missing icon file makes construction fail before any control exists.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The components container owns the five timers created with it, so disposing it stops
            ' and frees DispTmr, SndTmr, WaitTmr, WakuTmr and OutTmr together. The labels, buttons
            ' and picture boxes are freed by the base form through its Controls collection.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
            ' In a single-line If, every statement joined by colons belongs to the If. So the
            ' three cursors are disposed only when disposing is True, and none of them on the
            ' finalizer path. They are not in components, so this line is what frees them.
            If disposing Then GoCur.Dispose() : WaitCur.Dispose() : StopCur.Dispose()
        Finally
            ' Finally makes the base dispose run even if disposing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.DispTmr = New System.Windows.Forms.Timer(Me.components)
        Me.SndTmr = New System.Windows.Forms.Timer(Me.components)
        Me.WaitTmr = New System.Windows.Forms.Timer(Me.components)
        Me.WakuTmr = New System.Windows.Forms.Timer(Me.components)
        Me.LB1 = New System.Windows.Forms.Label()
        Me.BOT1 = New System.Windows.Forms.Label()
        Me.CmdLV = New System.Windows.Forms.Button()
        Me.LB2 = New System.Windows.Forms.Label()
        Me.PicBack = New System.Windows.Forms.PictureBox()
        Me.Drmg0 = New System.Windows.Forms.PictureBox()
        Me.Drmg1 = New System.Windows.Forms.PictureBox()
        Me.Drmg2 = New System.Windows.Forms.PictureBox()
        Me.SndLLL = New System.Windows.Forms.Button()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.DMLB1 = New System.Windows.Forms.Label()
        Me.DMLB2 = New System.Windows.Forms.Label()
        Me.OutTmr = New System.Windows.Forms.Timer(Me.components)
        Me.BOT2 = New System.Windows.Forms.Label()
        Me.CmdSample = New System.Windows.Forms.Label()
        Me.LBCTS = New System.Windows.Forms.Label()
        CType(Me.PicBack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Drmg0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Drmg1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Drmg2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DispTmr
        '
        '
        'SndTmr
        '
        '
        'WaitTmr
        '
        Me.WaitTmr.Interval = 1000
        '
        'WakuTmr
        '
        '
        'LB1
        '
        Me.LB1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LB1.Location = New System.Drawing.Point(231, 67)
        Me.LB1.Name = "LB1"
        Me.LB1.Size = New System.Drawing.Size(27, 14)
        Me.LB1.TabIndex = 0
        Me.LB1.Text = "LB1"
        Me.LB1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BOT1
        '
        Me.BOT1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.BOT1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BOT1.Location = New System.Drawing.Point(508, 290)
        Me.BOT1.Name = "BOT1"
        Me.BOT1.Size = New System.Drawing.Size(69, 32)
        Me.BOT1.TabIndex = 1
        Me.BOT1.Text = "BOT1"
        Me.BOT1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CmdLV
        '
        Me.CmdLV.Location = New System.Drawing.Point(29, 145)
        Me.CmdLV.Name = "CmdLV"
        Me.CmdLV.Size = New System.Drawing.Size(204, 27)
        Me.CmdLV.TabIndex = 2
        Me.CmdLV.Text = "回転チェック用　表示"
        Me.CmdLV.UseVisualStyleBackColor = True
        Me.CmdLV.Visible = False
        '
        'LB2
        '
        Me.LB2.AutoSize = True
        Me.LB2.Location = New System.Drawing.Point(291, 67)
        Me.LB2.Name = "LB2"
        Me.LB2.Size = New System.Drawing.Size(25, 12)
        Me.LB2.TabIndex = 4
        Me.LB2.Text = "LB2"
        '
        'PicBack
        '
        Me.PicBack.Location = New System.Drawing.Point(318, 94)
        Me.PicBack.Name = "PicBack"
        Me.PicBack.Size = New System.Drawing.Size(372, 127)
        Me.PicBack.TabIndex = 8
        Me.PicBack.TabStop = False
        '
        'Drmg0
        '
        Me.Drmg0.Location = New System.Drawing.Point(634, 265)
        Me.Drmg0.Name = "Drmg0"
        Me.Drmg0.Size = New System.Drawing.Size(56, 48)
        Me.Drmg0.TabIndex = 9
        Me.Drmg0.TabStop = False
        '
        'Drmg1
        '
        Me.Drmg1.Location = New System.Drawing.Point(707, 265)
        Me.Drmg1.Name = "Drmg1"
        Me.Drmg1.Size = New System.Drawing.Size(56, 48)
        Me.Drmg1.TabIndex = 10
        Me.Drmg1.TabStop = False
        '
        'Drmg2
        '
        Me.Drmg2.Location = New System.Drawing.Point(785, 265)
        Me.Drmg2.Name = "Drmg2"
        Me.Drmg2.Size = New System.Drawing.Size(56, 48)
        Me.Drmg2.TabIndex = 11
        Me.Drmg2.TabStop = False
        '
        'SndLLL
        '
        Me.SndLLL.Location = New System.Drawing.Point(725, 28)
        Me.SndLLL.Name = "SndLLL"
        Me.SndLLL.Size = New System.Drawing.Size(98, 20)
        Me.SndLLL.TabIndex = 13
        Me.SndLLL.Text = "マイク入力チェック用"
        Me.SndLLL.UseVisualStyleBackColor = True
        Me.SndLLL.Visible = False
        '
        'DMLB1
        '
        Me.DMLB1.Location = New System.Drawing.Point(65, 51)
        Me.DMLB1.Name = "DMLB1"
        Me.DMLB1.Size = New System.Drawing.Size(50, 28)
        Me.DMLB1.TabIndex = 14
        Me.DMLB1.Text = "DMLB1"
        Me.DMLB1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.DMLB1.Visible = False
        '
        'DMLB2
        '
        Me.DMLB2.Location = New System.Drawing.Point(65, 79)
        Me.DMLB2.Name = "DMLB2"
        Me.DMLB2.Size = New System.Drawing.Size(50, 28)
        Me.DMLB2.TabIndex = 15
        Me.DMLB2.Text = "DMLB2"
        Me.DMLB2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.DMLB2.Visible = False
        '
        'OutTmr
        '
        Me.OutTmr.Interval = 500
        '
        'BOT2
        '
        Me.BOT2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.BOT2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BOT2.Location = New System.Drawing.Point(176, 290)
        Me.BOT2.Name = "BOT2"
        Me.BOT2.Size = New System.Drawing.Size(69, 32)
        Me.BOT2.TabIndex = 16
        Me.BOT2.Text = "BOT2"
        Me.BOT2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CmdSample
        '
        Me.CmdSample.BackColor = System.Drawing.Color.White
        Me.CmdSample.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CmdSample.ForeColor = System.Drawing.Color.Black
        Me.CmdSample.Location = New System.Drawing.Point(254, 341)
        Me.CmdSample.Name = "CmdSample"
        Me.CmdSample.Size = New System.Drawing.Size(365, 24)
        Me.CmdSample.TabIndex = 17
        Me.CmdSample.Text = "*** 試用版のテスト中 ***"
        Me.CmdSample.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LBCTS
        '
        Me.LBCTS.AutoSize = True
        Me.LBCTS.Location = New System.Drawing.Point(470, 435)
        Me.LBCTS.Name = "LBCTS"
        Me.LBCTS.Size = New System.Drawing.Size(19, 12)
        Me.LBCTS.TabIndex = 18
        Me.LBCTS.Text = "[*]"
        Me.LBCTS.Visible = False
        '
        'Sltmain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(878, 527)
        Me.Controls.Add(Me.LBCTS)
        Me.Controls.Add(Me.CmdSample)
        Me.Controls.Add(Me.BOT2)
        Me.Controls.Add(Me.DMLB2)
        Me.Controls.Add(Me.DMLB1)
        Me.Controls.Add(Me.SndLLL)
        Me.Controls.Add(Me.Drmg2)
        Me.Controls.Add(Me.Drmg1)
        Me.Controls.Add(Me.Drmg0)
        Me.Controls.Add(Me.PicBack)
        Me.Controls.Add(Me.LB2)
        Me.Controls.Add(Me.CmdLV)
        Me.Controls.Add(Me.LB1)
        Me.Controls.Add(Me.BOT1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Sltmain"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "抽選画面"
        CType(Me.PicBack, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Drmg0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Drmg1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Drmg2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    ''' <summary>
    ''' DispTmr, SndTmr and WakuTmr get no Interval in InitializeComponent, so they keep the Timer
    ''' default of 100 ms. WaitTmr uses 1000 ms and OutTmr 500 ms, and none of them is enabled
    ''' there.
    ''' </summary>
    Friend WithEvents DispTmr As System.Windows.Forms.Timer
    Friend WithEvents SndTmr As System.Windows.Forms.Timer
    Friend WithEvents WaitTmr As System.Windows.Forms.Timer
    Friend WithEvents WakuTmr As System.Windows.Forms.Timer
    Friend WithEvents LB1 As System.Windows.Forms.Label
    Friend WithEvents BOT1 As System.Windows.Forms.Label
    Friend WithEvents CmdLV As System.Windows.Forms.Button
    Friend WithEvents LB2 As System.Windows.Forms.Label
    Friend WithEvents PicBack As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Drmg0 to Drmg2 are each 56 by 48 and sit in one row at the same y of 265, with left edges at
    ''' x = 634, 707 and 785.
    ''' </summary>
    Friend WithEvents Drmg0 As System.Windows.Forms.PictureBox
    Friend WithEvents Drmg1 As System.Windows.Forms.PictureBox
    Friend WithEvents Drmg2 As System.Windows.Forms.PictureBox
    Friend WithEvents SndLLL As System.Windows.Forms.Button
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents DMLB1 As System.Windows.Forms.Label
    Friend WithEvents DMLB2 As System.Windows.Forms.Label
    Friend WithEvents OutTmr As System.Windows.Forms.Timer
    Friend WithEvents BOT2 As System.Windows.Forms.Label
    Friend WithEvents CmdSample As System.Windows.Forms.Label
    Friend WithEvents LBCTS As System.Windows.Forms.Label

    ''' <summary>
    ''' With these defaults, audio runs at 8000 x 1 byte x 1 channel, which is 8000 bytes per
    ''' second.
    ''' </summary>
    Public Property SampleRate As Integer = 8000
    Public Property BitperSample As Integer = 8
    Public Property Channels As Short = 1

    Private frgCtrl As Boolean
    Private TmCnt As Integer
    Private TxtSendS As String
    Private TstFlg As Boolean
    Private TstDo As Boolean
    Private W1 As Integer
    Private HC1 As Integer
    Private G_SndCutLV As Object

    ''' <summary>
    ''' VB array bounds are upper indexes, so this holds 10001 bytes and DD5 holds 641 values.
    ''' </summary>
    Private DDV(10000) As Byte
    Private DD5(640) As Long
    Private DDMAX As Integer
    ''' <summary>
    ''' The application folder path is joined with a leading backslash here. With strings on both
    ''' sides, + concatenates the same way as &amp;.
    ''' </summary>
    Private WaveFLnam As String = My.Application.Info.DirectoryPath + "\MK1.WAV"
    ' The cursors that BOTHYO shows on each turn, loaded once and released in Dispose.
    Private GoCur As New Cursor(My.Application.Info.DirectoryPath & "\go2.ico")
    Private WaitCur As New Cursor(My.Application.Info.DirectoryPath & "\wait2.ico")
    Private StopCur As New Cursor(My.Application.Info.DirectoryPath & "\stop2.ico")

    Private DRMACT As Boolean
    Private DRMSTR As Long
    Private DRMSTP As Boolean
    Private DRMSTP2 As Boolean
    Private DRMSTP3 As Boolean

    Delegate Sub LoadDelegate() '宣言

    Private TyuNum As Long
    Private REACH_STP As Boolean

    Private SD1 As Integer
    Private SD2 As Integer
    Private SD3 As Integer
    Private SX1 As Integer
    Private SX2 As Integer
    Private SX3 As Integer
    Private SDnum As Integer
    Private SDD1 As Integer
    Private SDD2 As Integer
    Private SDD3 As Integer


    ' 時間計測
    Private 回転時間 As Long

    Private TEST_cnt As Integer
    Private BotNow As String 'リール止めてから次回までストップレバー入力を待つ用
    Private WaitCnt As Long

    ''' <summary>
    ''' These fields are declared As Object, so any arithmetic or member access on them is resolved
    ''' at run time rather than checked at compile time.
    ''' </summary>
    Private 開始 As Object
    Private 停止 As Object
    Private 経過 As Object
    Private 開始2 As Object
    Private 停止2 As Object
    Private 経過2 As Object
    Private 開始BT2 As Object
    Private 開始BT3 As Object
    Private 経過BT2 As Object
    Private 経過BT3 As Object

    Private WaitDM As Double

    Private NTop1 As Long   '滑り開始数カウンタ
    Private NTop2 As Long   '滑り開始数カウンタ
    Private NTop3 As Long   '滑り開始数カウンタ
    Private NTopAdd1 As Single  '滑り開始数カウンタ加算用
    Private NTopAdd2 As Single  '滑り開始数カウンタ加算用
    Private NTopAdd3 As Single  '滑り開始数カウンタ加算用

    Private HeGK As Long
    Private HeSig As Single
    ''' <summary>
    ''' In VB.NET, a Dim list with a single As clause gives every name in the list that type, so all
    ''' three speeds are Integer.
    ''' </summary>
    Private TopSpeed1, TopSpeed2, TopSpeed3 As Integer
    Private NextDrmMovCnt As Integer
    Private TopSH As Integer
    Private TopINC As Single
    Private TopDEC As Single

    Private Vdat(16) As Long
    Private Hdat(16) As Long
    Private DrmActLevel As Integer 'ドラムアクション状態（回転・停止判断）
    Private StopPT As Integer
    Private RealSD As Integer '実際の絵(停止力が掛かった時が更新)=voの判定用
    Private DummySD As Integer
    Private FcEnd As Boolean  '最後の停止絵を表示し終わった（true)
    Private PreSD1 As Integer '来る停止図柄表示直前の絵
    Private PreSD2 As Integer
    Private PreSD3 As Integer
    Private HonEnd As Boolean '抽選終了タイミング
    Private WakuCnt As Integer '高速点灯用関数
    Private WakuFLG As Integer '高速点灯用関数
    Private SndWait As Integer '停止時間のウエイト用関数
    Private DrmForw As Integer
    Private Load_Flg As Boolean
    Private VoLVL As Integer
    Private MkuKey As Integer
    Private MkuActive As Boolean  'マウスカーソルのアクティブ・非アクティブ
    Private SndCnt As Integer
    Private AtariNO As Short
    Private AtariTyuNum As Integer '情報(データset)＝抽選番号と当たり抽選番号とリーチ抽選を判別
    Private MltNo As Short
    Private NiniAtari As Short
    Private NiniDrm1 As Short
    Private NiniDrm2 As Short
    Private NiniDrm3 As Short
    Private XOD2 As String
    Private XOD3 As String
    Private XOD4 As String
    Private shot1 As Short
    Private shot2 As Short
    Private shot3 As Short

    ''' <summary>
    ''' Ansi marshalling matches the "A" entry point. The return string must already be at least
    ''' uReturnLength characters long.
    ''' </summary>
    Private Declare Ansi Function mciSendString Lib "winmm.dll" Alias "mciSendStringA" (ByVal lpstrCommand As String, ByVal lpstrReturnString As String, ByVal uReturnLength As UInteger, ByVal hwndCallback As Integer) As Integer
    Private OutDat As Boolean  '*排がデータであることを示すフラグ
    Private OutMatch As Boolean   '一致検出を示すフラグ
    Private OutReady As Boolean   '*排が来る準備が整ったことを示すフラグ
    Private StartLockReady As Boolean

    Private wkx1 As Single
    Private wkx2 As Single
    Private wky1 As Single
    Private wky2 As Single
    Private PtFlg As Short

    ''' <summary>
    ''' PI3 is pi cut to six decimals, which puts it about 6.5e-7 below Math.PI. Any result computed
    ''' from it differs slightly from the same result using Math.PI.
    ''' </summary>
    Private Const PI3 As Double = 3.141592  ''パイ

    ''' <summary>
    ''' New PictureBox(2) {} makes three slots, indexes 0 to 2, and each starts as Nothing until
    ''' assigned. The constructor does not put Drmg0 to Drmg2 into them.
    ''' </summary>
    Private DRMG() As PictureBox = New PictureBox(2) {}

    Private Sub Sltmain_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        'アクティブ化
        If A_main.MsAreLmt = False Then Exit Sub
        ' These lines run only when A_main.MsAreLmt is True; otherwise any clip from an earlier
        ' activation stays in place. Activated fires each time the form regains focus, so the
        ' strip is recomputed from A_main.GAM_W and GAM_H every time.
        Dim x As Long
        Dim x2 As Long
        Dim y As Long
        Dim y2 As Long
        ' Rectangle takes x, y, width and height, so x2 and y2 are a width and a height, not a
        ' corner. For a 1920x1080 screen this gives x=96, y=972, width=1728 and height=54, a strip
        ' along the bottom of the screen.
        x = CType(A_main.GAM_W / 20, Long)
        y = CType(9 * A_main.GAM_H / 10, Long)
        ' CType from Double to Long rounds to the nearest whole number, with halves going to the
        ' even value. For GAM_W = 1366, 9 * 1366 / 10 = 1229.4 gives a width of 1229, and the left
        ' edge of 68.3 becomes 68.
        x2 = CType(9 * A_main.GAM_W / 10, Long)
        y2 = CType(0.5 * A_main.GAM_H / 10, Long)
        Dim r As New Rectangle(x, y, x2, y2)
        ' The clip holds only while this form is active. It is released again in FormClosed.
        Cursor.Clip = r
    End Sub
    'NOパチの終了処理を行う。
    Private Sub Sltmain_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Or evaluates both flags without short-circuiting. Either flag being True is enough to
        ' stop sound through A_uty.SndSTP.
        If A_main.WaitSndUse Or A_main.音使用 Then A_uty.SndSTP()
        ' Shows the cursor again only when the mouse is not in use.
        If A_main.マウス使用 = False Then A_main.ShowCursor(True)
        Dim r As New Rectangle(0, 0, 0, 0)
        ' An empty rectangle removes the cursor limit, so the mouse can reach the whole screen
        ' again.
        Cursor.Clip = r

        ' Frees the timers and controls as soon as the form has closed. This instance cannot be
        ' shown again after this.
        Me.Dispose()
    End Sub

    '==============================
    '動画のクリア
    Private Sub Sltmain_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        '初期化
        DRMG(0).Image = Nothing
        ' FormClosing runs before FormClosed, so the reel images are cleared while the controls
        ' still exist. All three DRMG slots must be assigned by then, because an unfilled slot is
        ' Nothing.
        DRMG(1).Image = Nothing
        DRMG(2).Image = Nothing
        ' Refresh repaints at once, so the last reel frame does not stay on screen while the form
        ' closes.
        DRMG(0).Refresh()
        DRMG(1).Refresh()
        DRMG(2).Refresh()
    End Sub
End Class
