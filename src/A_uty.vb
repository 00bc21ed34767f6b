Option Explicit On

''' <summary>
''' Helpers shared by the screens: the machine's identification code, the event sounds and control
''' arrays.
''' </summary>
Module A_uty

    ''' <summary>The identification code of this machine, set by SikiSet.</summary>
    Public DemID As String

    Private Declare Ansi Function mciSendString Lib "winmm.dll" Alias "mciSendStringA" (ByVal lpstrCommand As String, ByVal lpstrReturnString As String, ByVal uReturnLength As UInteger, ByVal hwndCallback As Integer) As Integer

    ''' <summary>
    ''' Plays the sound set for event n (0 spin, 1 stop, 2 reach, 3 lose, 4 win, 5 win of tier 1),
    ''' in place of the one playing, when sounds are used.
    ''' </summary>
    Public Sub SndGO(ByVal n As Integer)
        If 音使用 = False Then Exit Sub
        mciSendString("close SltSnd", "", 0, 0)
        If Trim(SndFnm(n)) = "" Then Exit Sub
        mciSendString(String.Format("open ""{0}"" alias SltSnd", SndFnm(n)), "", 0, 0)
        mciSendString("play SltSnd", "", 0, 0)
    End Sub

    ''' <summary>Stops the event sound and the standby sound.</summary>
    Public Sub SndSTP()
        mciSendString("stop SltSnd", "", 0, 0)
        mciSendString("close SltSnd", "", 0, 0)
        mciSendString("stop SltWait", "", 0, 0)
        mciSendString("close SltWait", "", 0, 0)
    End Sub

    ''' <summary>Plays the standby sound over and over while the standby screen shows.</summary>
    Public Sub WaitSndGO()
        If WaitSndUse = False Or Trim(WaitSndFnm) = "" Then Exit Sub
        mciSendString(String.Format("open ""{0}"" alias SltWait", WaitSndFnm), "", 0, 0)
        mciSendString("play SltWait repeat", "", 0, 0)
    End Sub

    ''' <summary>
    ''' Gives a label the font face, bold and italic, text colour and background colour of a
    ''' settings group, at the given size.
    ''' </summary>
    Public Sub LabelStyle(ByVal LB As Label, ByVal FontName As String, ByVal Bold As Boolean, ByVal Italic As Boolean, ByVal ForeCol As Integer, ByVal BackCol As Integer, ByVal Size As Single)
        Dim Style As FontStyle = FontStyle.Regular
        If Bold Then Style = Style Or FontStyle.Bold
        If Italic Then Style = Style Or FontStyle.Italic
        LB.Font = New Font(FontName, Size, Style)
        LB.ForeColor = ColorTranslator.FromWin32(ForeCol)
        LB.BackColor = ColorTranslator.FromWin32(BackCol)
    End Sub

    Public Class CtrlArr
        ''' <summary>The index of a control in a control array, -1 when it is not there.</summary>
        Public Shared Function GetIndex(ByVal sender As Object, ByVal Arr As Array) As Integer
            Return Array.IndexOf(Arr, sender)
        End Function
    End Class

End Module
