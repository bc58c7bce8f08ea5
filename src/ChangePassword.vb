Imports System.Data.SqlClient

''' <summary>
''' Changes an operator's password. The EHMS and NPCB windows set FormName = "MDIEHMS" and keep
''' their users in SNC's OPERATOR_MASTER (OPERATOR_PASSWORD, as UserMaster writes it); the other
''' modules sign in through Login, against optical's OPERATOR_MASTER (PASSWORD).
''' </summary>
Public Class ChangePassword
    Dim Con As SqlConnection
    Dim PasswordColumn As String

    Private Sub ChangePassword_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If FormName = "MDIEHMS" Then
            Con = ConSNC : PasswordColumn = "OPERATOR_PASSWORD"
        Else
            Con = ConOptical : PasswordColumn = "PASSWORD"
        End If
        Dim da As New SqlDataAdapter("SELECT OPERATOR_CODE,OPERATOR_NAME FROM OPERATOR_MASTER WHERE ACTIVE='Y' ORDER BY OPERATOR_NAME", Con)
        Dim dt As New DataTable
        da.Fill(dt)
        CmbUserName.DataSource = dt
        CmbUserName.DisplayMember = "OPERATOR_NAME"
        CmbUserName.ValueMember = "OPERATOR_CODE"
        ' The signed-in operator is chosen; NPCB has no sign-in, so there the user picks a name.
        CmbUserName.SelectedValue = If(USERCODE, "")
        CmbUserName.Enabled = (CmbUserName.SelectedIndex = -1)
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        If CmbUserName.SelectedIndex = -1 Then
            MessageBox.Show("Select user name !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error) : Exit Sub
        ElseIf TxtNewPassword.Text = "" Then
            MessageBox.Show("Blank Password not allowed !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtNewPassword.Focus() : Exit Sub
        ElseIf TxtNewPassword.Text <> TxtConfirmPassword.Text Then
            MessageBox.Show("Password not matching !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtConfirmPassword.Focus() : Exit Sub
        End If
        Dim Cmd As New SqlCommand("SELECT " & PasswordColumn & " FROM OPERATOR_MASTER WHERE OPERATOR_CODE=@CODE", Con)
        Cmd.Parameters.AddWithValue("@CODE", CmbUserName.SelectedValue.ToString)
        Con.Open()
        Try
            ' Login compares the typed password with the trimmed stored one; so does this check.
            If TxtOldPassword.Text <> Trim(Cmd.ExecuteScalar().ToString) Then
                MessageBox.Show("Invalid old Password", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
                TxtOldPassword.Clear() : TxtOldPassword.Focus() : Exit Sub
            End If
            Cmd.CommandText = "UPDATE OPERATOR_MASTER SET " & PasswordColumn & "=@PASSWORD WHERE OPERATOR_CODE=@CODE"
            Cmd.Parameters.AddWithValue("@PASSWORD", TxtNewPassword.Text)
            Cmd.ExecuteNonQuery()
        Finally
            Con.Close()
        End Try
        MessageBox.Show("Password of " & CmbUserName.Text & " has been successfully changed !", "Saved !", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Close()
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
