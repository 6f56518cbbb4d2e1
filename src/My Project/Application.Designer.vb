Namespace My

    'The start: Login signs the user in, or frmLoginWindows (the machine's own account) when the
    'program is built with -p:LoginWindows=true, which defines LOGIN_WINDOWS.
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = False
            'Login and frmLoginWindows only hide themselves when the main window opens; the main window
            'ends the program itself (End), so the start form closing is the other way out.
            Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
#If LOGIN_WINDOWS Then
            Me.MainForm = Global.CLIENTE.frmLoginWindows
#Else
            Me.MainForm = Global.CLIENTE.Login
#End If
        End Sub
    End Class
End Namespace
