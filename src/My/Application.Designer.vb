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

        ' Under Mono ShowDialog disables every open form that is enabled, MDI children too, keeps
        ' them in the dialog's own list and enables them again only when the dialog closes: a modal
        ' form that disposes or hides itself (Me.Dispose(), as many dialogs here do, or Me.Hide())
        ' leaves them disabled.
        ' The forms of such a dialog's list are enabled again, and no others (.NET has no such list).
        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Global.Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            AddHandler Global.System.Windows.Forms.Application.Idle, AddressOf EnableAfterModal
        End Sub

        Private Sub EnableAfterModal(ByVal sender As Object, ByVal e As Global.System.EventArgs)
            Dim Flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static Or Reflection.BindingFlags.Instance
            Dim Dialogs = If(CType(GetType(Form).GetField("modal_dialogs", Flags)?.GetValue(Nothing), ArrayList), New ArrayList)
            For Each Dialog As Form In Dialogs.ToArray().Where(Function(D) CType(D, Form).IsDisposed OrElse Not CType(D, Form).Visible)
                For Each F As Form In CType(GetType(Form).GetField("disabled_by_showdialog", Flags).GetValue(Dialog), ArrayList)
                    F.Enabled = True
                Next
                Dialogs.Remove(Dialog)
            Next
        End Sub
    End Class
End Namespace
