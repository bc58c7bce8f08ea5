Namespace My

    ' The program starts at the splash form Developer, which opens the default module and hides
    ' itself; the program ends when Developer closes.
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.ITDepartment.Developer
        End Sub

        ' Under Mono a modal form that disposes itself (Me.Dispose(), as many dialogs here do)
        ' leaves the windows it disabled disabled. The top-level ones are enabled again once no
        ' modal form is open; MDI children keep their own state.
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Global.Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            AddHandler Global.System.Windows.Forms.Application.Idle, AddressOf EnableAfterModal
        End Sub

        Private Sub EnableAfterModal(ByVal sender As Object, ByVal e As Global.System.EventArgs)
            Dim Forms = Global.System.Windows.Forms.Application.OpenForms.Cast(Of Global.System.Windows.Forms.Form)().ToList()
            If Forms.Any(Function(F) F.Modal) Then Exit Sub
            For Each F In Forms.Where(Function(Top) Top.MdiParent Is Nothing AndAlso Not Top.Enabled)
                F.Enabled = True
            Next
        End Sub
    End Class
End Namespace
