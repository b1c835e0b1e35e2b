Namespace My

    'Startet frm_Main als Hauptformular; My.Settings werden beim Beenden gespeichert.
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            Me.ShutDownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            ' The forms read their resources in this culture, so it is set before frm_Main is built.
            Global.System.Threading.Thread.CurrentThread.CurrentUICulture = New Global.System.Globalization.CultureInfo(My.Settings.SpracheISO)
            Me.MainForm = Global.Simple_Script_Creator.frm_Main
        End Sub
    End Class
End Namespace
