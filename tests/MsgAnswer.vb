Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Answers the program's message boxes during a test: each box shown is recorded as
''' "caption|text" and closed with the next queued answer, else Yes (OK for the caller).
''' </summary>
Friend NotInheritable Class MsgAnswer
    Implements IDisposable

    Public ReadOnly Shown As New List(Of String)
    Public ReadOnly Answers As New Queue(Of DialogResult)
    Private WithEvents Tmr As New Timer With {.Interval = 30}

    Public Sub New(ParamArray answers() As DialogResult)
        For Each a In answers
            Me.Answers.Enqueue(a)
        Next
        Tmr.Start()
    End Sub

    Private Sub Tmr_Tick(sender As Object, e As EventArgs) Handles Tmr.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name <> "MessageBoxForm" OrElse Not f.Visible Then Continue For
            Dim text = f.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic) _
                .Where(Function(fi) fi.FieldType Is GetType(String)).Select(Function(fi) CStr(fi.GetValue(f))) _
                .FirstOrDefault(Function(s) Not String.IsNullOrEmpty(s) AndAlso s <> f.Text)
            Shown.Add(f.Text & "|" & text)
            f.DialogResult = If(Answers.Count > 0, Answers.Dequeue(), DialogResult.Yes)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Tmr.Dispose()
    End Sub
End Class

''' <summary>The program's folder, emptied of the data files that the program writes, and the
''' unlicensed state that the start leaves.</summary>
Friend Module TestFolder
    Public ReadOnly Property Dir As String = SLLOT5.My.MyProject.Application.Info.DirectoryPath

    Public Sub Clean()
        For Each pattern In {"KANKYO*.REC", "KANRIDAT.REC", "KAKURND*.REC", "SLT*.*"}
            For Each f In IO.Directory.GetFiles(Dir, pattern)
                IO.File.Delete(f)
            Next
        Next
        IO.File.WriteAllText(IO.Path.Combine(Dir, "KANRI.REC"), """SLLOT5""" & vbCrLf)
        IDnum = False
        初回登録 = False
        InitPlay = False
    End Sub
End Module
