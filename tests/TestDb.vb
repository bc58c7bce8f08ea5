' Helpers of the tests: SQL run on the program's own connections against the stand-in database,
' and the wait for a form's timers and events.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module TestDb
    Public Sub Exec(ByVal con As SqlConnection, ByVal sqlText As String)
        Dim Cmd As New SqlCommand(sqlText, con)
        con.Open()
        Try
            Cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try
    End Sub

    Public Function Scalar(ByVal con As SqlConnection, ByVal sqlText As String) As Object
        Dim Cmd As New SqlCommand(sqlText, con)
        con.Open()
        Try
            Return Cmd.ExecuteScalar()
        Finally
            con.Close()
        End Try
    End Function

    ''' <summary>
    ''' Answers with result every message box shown until the returned timer is disposed (Mono's
    ''' message box is a form of Application.OpenForms).
    ''' </summary>
    Public Function Answering(ByVal result As DialogResult) As IDisposable
        Dim Tm As New Timer With {.Interval = 50}
        AddHandler Tm.Tick, Sub()
                                For Each F As Form In Application.OpenForms.Cast(Of Form).ToList
                                    If F.GetType.Name = "MessageBoxForm" Then F.DialogResult = result
                                Next
                            End Sub
        Tm.Start()
        Return Tm
    End Function

    ''' <summary>The patient named, sixty years old, typed into the registration, saved, and the form closed.</summary>
    Public Sub RegisterPatient(ByVal F As NewPtsRegistration, ByVal name As String)
        F.CmbIDProof.SelectedValue = 1
        F.TxtPatientName.Text = name : F.TxtNOK.Text = "T96 KIN"
        F.DTPDOB.Value = Today.AddYears(-60)
        F.TxtDoor.Text = "T96 DOOR" : F.TxtLocality.Text = "T96 STREET" : F.TxtTaluck.Text = "T96 TOWN"
        Answering(DialogResult.OK, Sub() F.BtnSave.PerformClick())
        F.Close()
    End Sub

    ''' <summary>Runs action, answering its message boxes with result.</summary>
    Public Sub Answering(ByVal result As DialogResult, ByVal action As Action)
        Using Answering(result)
            action()
        End Using
    End Sub

    ''' <summary>
    ''' Enables the main windows again, as the program's Idle handler does under Mono once a modal
    ''' form that disposed itself is gone (src/My/Application.Designer.vb).
    ''' </summary>
    Public Sub EnableMainWindows()
        For Each F As Form In Application.OpenForms.Cast(Of Form).Where(Function(Top) Top.MdiParent Is Nothing).ToList
            F.Enabled = True
        Next
    End Sub

    ''' <summary>
    ''' Runs act with the program's Idle handler (added at its start) raised as its message loop
    ''' does once a dialog is gone.
    ''' </summary>
    Public Sub WithIdle(ByVal act As Action)
        Dim App = Type.GetType("ITDepartment.My.MyProject, ITDepartment").GetProperty("Application", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing)
        Dim Idle = CType([Delegate].CreateDelegate(GetType(EventHandler), App, "EnableAfterModal"), EventHandler)
        AddHandler Application.Idle, Idle
        act()
        Application.RaiseIdle(EventArgs.Empty)
        RemoveHandler Application.Idle, Idle
    End Sub

    ''' <summary>
    ''' While a modal window is up: runs act once on the first modal form of type T, and closes
    ''' every message box. Stops when the test's Using block ends.
    ''' </summary>
    Public Function Answer(Of T As Form)(ByVal act As Action(Of T)) As IDisposable
        Dim Tm As New Timer With {.Interval = 50}
        AddHandler Tm.Tick, Sub()
                                For Each F As Form In Application.OpenForms.Cast(Of Form).ToList
                                    If F.GetType.Name = "MessageBoxForm" Then
                                        F.Close()
                                    ElseIf TypeOf F Is T AndAlso F.Modal AndAlso act IsNot Nothing Then
                                        Dim A = act : act = Nothing
                                        ' Run from the message loop, so this timer still ticks in its message boxes.
                                        F.BeginInvoke(Sub() A(F))
                                    End If
                                Next
                            End Sub
        Tm.Start()
        Return Tm
    End Function

    ''' <summary>Raises a control's event as the user's action does (its handlers are private).</summary>
    Public Sub Raise(ByVal ctl As Control, ByVal onEvent As String, ByVal e As EventArgs)
        ctl.GetType.GetMethod(onEvent, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, {e.GetType}, Nothing).Invoke(ctl, {e})
    End Sub

    ''' <summary>EHMSADMIN signs in on LoginForm and MDIEHMS is shown.</summary>
    Public Sub SignIn()
        Dim Forms = Global.ITDepartment.My.MyProject.Forms
        Forms.LoginForm.Show()
        Forms.LoginForm.CmbUserName.SelectedValue = "1"
        Forms.LoginForm.TxtPassword.Text = "admin"
        Forms.LoginForm.BtnLogin.PerformClick()
        Forms.MDIEHMS.Show()
    End Sub

    Public Sub Pick(ByVal cmb As ComboBox, ByVal text As String)
        cmb.SelectedIndex = cmb.FindStringExact(text)
    End Sub

    ''' <summary>Clicks the first row whose cell of col holds value, as the user does.</summary>
    Public Sub ClickRow(ByVal grid As DataGridView, ByVal col As String, ByVal value As String)
        Dim R As DataGridViewRow = grid.Rows.Cast(Of DataGridViewRow).First(Function(X) X.Cells(col).Value IsNot Nothing AndAlso X.Cells(col).Value.ToString.Trim = value)
        grid.CurrentCell = R.Cells(0)
        GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grid, {New DataGridViewCellEventArgs(0, R.Index)})
    End Sub

    ''' <summary>Pumps the form's messages until the condition holds or the seconds run out.</summary>
    Public Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 10) As Boolean
        Dim Until As Date = Now.AddSeconds(seconds)
        While Now < Until
            Application.DoEvents()
            If condition() Then Return True
            Threading.Thread.Sleep(20)
        End While
        Return condition()
    End Function
End Module
