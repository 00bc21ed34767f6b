Imports System.Reflection

''' <summary>The drawing screen on a fresh game, set for quick draws, and its private handlers.</summary>
Friend Module Drawing

    Public Sub FreshGame()
        TestFolder.Clean()
        KanriDataInit() : RndSetInit() : RndSetWrite() : UsrRndInit() : UsrRndWrite() : KanriInit()
        停止時間 = 0 : 回転間隔1 = 1 : 回転間隔3 = 1 : 動作間隔 = 1 : アタリ静止時間 = 0 : ハズレ静止時間 = 0
        リーチ確率 = 0 : 特殊リーチ = 0 : リーチ時間 = 0 : WakuUse = False
        KanSet1() : KanSet9() : KanSetA() : KanSetB()
    End Sub

    Public Function Invoke(m As Sltmain, name As String, ParamArray args() As Object) As Object
        ' Only non-public instance methods of Sltmain are found; a public or misspelt name makes
        ' GetMethod return Nothing, and the call then throws NullReferenceException.
        Return GetType(Sltmain).GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(m, args)
    End Function

    Public Function Field(m As Sltmain, name As String) As Object
        ' Same lookup for private fields; the value comes back as Object, so callers convert it.
        Return GetType(Sltmain).GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(m)
    End Function

    Public Sub SetField(m As Sltmain, name As String, value As Object)
        GetType(Sltmain).GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(m, value)
    End Sub

    Public Sub Key(m As Sltmain, k As Keys)
        ' Calls the private KeyDown handler directly with the form as sender, so a key acts
        ' without focus or a message loop.
        Invoke(m, "Sltmain_KeyDown", m, New KeyEventArgs(k))
    End Sub

    ''' <summary>The records written in the drawing log.</summary>
    Public Function LogRecords() As List(Of RTDATA)
        Dim list As New List(Of RTDATA)
        Dim rt As New RTDATA
        FileOpen(9, LogFlName, OpenMode.Random, OpenAccess.Read, , Len(rt))
        ' The record count is file length over record length, e.g. 300 bytes of 100-byte records
        ' reads records 1 to 3.
        For i = 1 To CInt(LOF(9) / Len(rt))
            FileGet(9, rt, i)
            If rt.DRX1 = "1" Then list.Add(rt)
        Next
        FileClose(9)
        Return list
    End Function
End Module
