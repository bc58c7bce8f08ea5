Imports System.Data.SqlClient
''' <summary>
''' Sign-in of the hospital module: checks the operator's password in OPERATOR_MASTER (SNC) and
''' enables the MDIEHMS menus named by the operator's AUTHORITY_SETTING_EHMS rows. A row matches
''' a menu item when MODULE is the text of its top menu and AUTHORITY the item's own text (both
''' without '&', in capitals), e.g. ('NEW PT''S REGISTRATION','REGISTRATION').
''' </summary>
Public Class LoginForm

    Private Sub LoginForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Da As New SqlDataAdapter("SELECT OPERATOR_CODE,OPERATOR_NAME FROM OPERATOR_MASTER WHERE ACTIVE='Y' ORDER BY OPERATOR_NAME", ConSNC)
        Dim Dt As New DataTable
        Da.Fill(Dt)
        CmbUserName.DataSource = Dt
        CmbUserName.DisplayMember = "OPERATOR_NAME"
        CmbUserName.ValueMember = "OPERATOR_CODE"
        Da = Nothing
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.Close()
    End Sub

    Private Sub BtnLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLogin.Click
        If CmbUserName.SelectedValue Is Nothing Then
            MessageBox.Show("Please Select UserName", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CmbUserName.Focus()
            Exit Sub
        End If
        Dim Cmd As New SqlCommand("SELECT OPERATOR_PASSWORD FROM OPERATOR_MASTER WHERE OPERATOR_CODE=@CODE AND ACTIVE='Y'", ConSNC)
        Cmd.Parameters.AddWithValue("@CODE", CmbUserName.SelectedValue.ToString)
        ConSNC.Open()
        Dim Password As Object = Cmd.ExecuteScalar
        ConSNC.Close()
        If Password Is Nothing OrElse TxtPassword.Text <> Password.ToString.Trim Then
            MessageBox.Show("Invalid Password", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtPassword.Clear()
            TxtPassword.Focus()
            Exit Sub
        End If
        USERCODE = CmbUserName.SelectedValue.ToString.Trim
        MenuSetting()
        MDIEHMS.TSUserName.Text = CmbUserName.Text
        Me.Close()
    End Sub

    Private Sub MenuSetting()
        MDIEHMS.LogoutMenuSetting()
        Dim Da As New SqlDataAdapter("SELECT AUTHORITY,MODULE FROM AUTHORITY_SETTING_EHMS WHERE USER_CODE=@USER_CODE", ConSNC)
        Da.SelectCommand.Parameters.AddWithValue("@USER_CODE", USERCODE)
        Dim Dt As New DataTable
        Da.Fill(Dt)
        For Each DR As DataRow In Dt.Rows
            For Each Item As ToolStripItem In MDIEHMS.MenuStrip.Items
                If TypeOf Item Is ToolStripMenuItem AndAlso MenuText(Item) = DR("MODULE").ToString.Trim.ToUpper Then
                    EnableMenu(Item, DR("AUTHORITY").ToString.Trim.ToUpper)
                End If
            Next
        Next
        With MDIEHMS
            ' The toolbar buttons follow the menu items they repeat.
            .TSNewPtsRegistration.Enabled = .TSMNewPtsReg.Enabled
            .TSBAdmission.Enabled = .TSMSINewAdmission.Enabled
            .TSDischargePatient.Enabled = .TSMIDischargePatient.Enabled
            .TSMenuAuthoritySetting.Enabled = .TSMMenuAuthoritySetting.Enabled
            .TSDataBaseSetting.Enabled = .TSMDataBaseSetting.Enabled
            .TSBackup.Enabled = .TSMBackUp.Enabled
            .TSMLogin.Enabled = False
            .TSLogin.Enabled = False
            .TSMLogout.Enabled = True
            .TSLogout.Enabled = True
            .TSMChangePassword.Enabled = True
        End With
        Da = Nothing
    End Sub

    ''' <summary>
    ''' Enables every item under Menu whose text is Authority, and the menus above it.
    ''' </summary>
    Private Function EnableMenu(ByVal Menu As ToolStripMenuItem, ByVal Authority As String) As Boolean
        For Each Item As ToolStripItem In Menu.DropDownItems
            If TypeOf Item Is ToolStripMenuItem AndAlso (MenuText(Item) = Authority OrElse EnableMenu(Item, Authority)) Then
                Item.Enabled = True
                Menu.Enabled = True
                EnableMenu = True
            End If
        Next
    End Function

    Private Function MenuText(ByVal Item As ToolStripItem) As String
        Return Item.Text.Replace("&", "").Trim.ToUpper
    End Function
End Class
