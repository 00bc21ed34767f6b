Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' Before the menu loads: the machine's facts, its identification code, and the licence
        ''' state that Sltmenu_Load reads (DemID, IDnum).
        ''' </summary>
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            ' Labels measure and draw their text the same way (GDI+): under Mono the other way
            ' measures an AutoSize label shorter than its text, which then is not drawn at all.
            System.Windows.Forms.Application.SetCompatibleTextRenderingDefault(True)
            Get_WMI()
            SikiSet()
            S_id.IDRead()
        End Sub

    End Class

End Namespace
