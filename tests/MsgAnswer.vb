Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Answers the program's message boxes during a test: each box shown is recorded as
''' "caption|text" and closed with the next queued answer, else Yes (OK for the caller). The drawing's result screens
''' are recorded as "name|LB1 text" and closed.
''' </summary>
Friend NotInheritable Class MsgAnswer
    Implements IDisposable

    Public ReadOnly Shown As New List(Of String)
    Public ReadOnly Answers As New Queue(Of DialogResult)
    Public CloseScreens As Boolean = True
    ''' <summary>A font dialog takes the colour at this place in its list and is closed with OK.</summary>
    Public FontColour As Integer = -1
    Private WithEvents Tmr As New Timer With {.Interval = 30}

    Public Sub New(ParamArray answers() As DialogResult)
        For Each a In answers
            Me.Answers.Enqueue(a)
        Next
        Tmr.Start()
    End Sub

    Private Sub Tmr_Tick(sender As Object, e As EventArgs) Handles Tmr.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Visible Then Continue For
            If CloseScreens AndAlso {"SltHyo", "SltHyo_mlt", "SltHyo_Tk", "Ata_hyo"}.Contains(f.Name) Then
                Dim lb = f.Controls.Find("LB1", True)
                Shown.Add(f.Name & "|" & If(lb.Length > 0, lb(0).Text, ""))
                f.Close()
                Continue For
            End If
            Dim colours = Descendants(f).OfType(Of ComboBox).FirstOrDefault(Function(c) c.GetType().Name = "ColorComboBox")
            If FontColour >= 0 AndAlso colours IsNot Nothing Then
                colours.SelectedIndex = FontColour
                Descendants(f).OfType(Of Button).First(Function(b) b.Text = "OK").PerformClick()
                Continue For
            End If
            If f.GetType().Name <> "MessageBoxForm" Then Continue For
            Dim text = f.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic) _
                .Where(Function(fi) fi.FieldType Is GetType(String)).Select(Function(fi) CStr(fi.GetValue(f))) _
                .FirstOrDefault(Function(s) Not String.IsNullOrEmpty(s) AndAlso s <> f.Text)
            Shown.Add(f.Text & "|" & text)
            f.DialogResult = If(Answers.Count > 0, Answers.Dequeue(), DialogResult.Yes)
        Next
    End Sub

    Private Shared Function Descendants(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(Descendants(x)))
    End Function

    ''' <summary>Handles events until the condition holds or the seconds pass; False on time out.</summary>
    Public Shared Function PumpUntil(cond As Func(Of Boolean), seconds As Integer) As Boolean
        Dim fin = Now.AddSeconds(seconds)
        Do Until cond()
            If Now > fin Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return True
    End Function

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
