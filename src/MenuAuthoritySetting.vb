' Manages which menu authorities each active operator holds, plus one admission counter and one
' registration category per operator, all stored as USER_CODE/AUTHORITY/MODULE rows in
' AUTHORITY_SETTING_EHMS. Load builds a checkbox grid from the rows kept under USER_CODE 'MENU'
' and fills the pick lists. Submit (or the key check on the user list) ticks the chosen operator's
' saved rows and unlocks editing. Apply replaces that operator's rows in one batched command and
' locks editing again. Switching operator also locks editing until Submit is pressed again.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Public Class MenuAuthoritySetting

    Private Sub BtnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub MenuAuthoritySetting_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim DACo As SqlDataAdapter
        Dim DASet As DataSet
        ' Four SELECTs run as one batch, so Fill yields four tables in query order (Login, Login1,
        ' Login2, Login3), and the code below reads them by index 0 to 3.
        SQL = "SELECT AUTHORITY,MODULE FROM AUTHORITY_SETTING_EHMS WHERE USER_CODE='MENU' ORDER BY MODULE,AUTHORITY " & _
              "SELECT OPERATOR_NAME,OPERATOR_CODE FROM OPERATOR_MASTER WHERE ACTIVE='Y' ORDER BY OPERATOR_NAME " & _
              "SELECT '--ALL--' AS COUNTER_NAME,'' AS COUNTER_ID UNION ALL SELECT COUNTER_NAME,COUNTER_ID FROM COUNTER_MASTER "
        ' The '--ALL--' row has an empty code, so choosing it means no category row is saved. Here
        ' the ORDER BY sorts the whole union.
        SQL += "SELECT CATEGORY_CODE,CATEGORY_DESCRIPTION FROM SERVICE_CATEGORY WHERE ACTIVE='Y'
        UNION ALL
        SELECT '','--ALL--'
        ORDER BY CATEGORY_DESCRIPTION "
        DACo = New SqlDataAdapter(SQL, ConSNC)
        DASet = New DataSet

        DACo.Fill(DASet, "Login")

        CmbUserName.DisplayMember = "OPERATOR_NAME"
        CmbUserName.ValueMember = "OPERATOR_CODE"
        CmbUserName.DataSource = DASet.Tables(1)

        ' Each 'MENU' row becomes one grid row with its checkbox in column 0 unticked. The rows
        ' follow MODULE, then AUTHORITY order.
        For Each DR As DataRow In DASet.Tables(0).Rows
            DGVAuthoritySetting.Rows.Add(False, DR("AUTHORITY"), DR("MODULE"))
        Next
        DGVAuthoritySetting.Refresh()

        CmbAdmissionCounter.DataSource = DASet.Tables(2)
        CmbAdmissionCounter.DisplayMember = "COUNTER_NAME"
        CmbAdmissionCounter.ValueMember = "COUNTER_ID"
        CmbRegistrationCategory.DataSource = DASet.Tables(3)
        CmbRegistrationCategory.ValueMember = "CATEGORY_CODE"
        CmbRegistrationCategory.DisplayMember = "CATEGORY_DESCRIPTION"

        DASet = Nothing : DACo = Nothing

    End Sub

    Private Sub BtnSubmit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnSubmit.Click
        UserAuthority()
    End Sub
    ''' <summary>
    ''' Takes its input through the shared SQL variable: each query is assigned to SQL just before
    ''' DSGlobalRowsLoad or ReturnQueryValue runs, and the first result is then read from
    ''' DSGlobal.Tables(0).
    ''' </summary>
    Sub UserAuthority()
        DGVAuthoritySetting.Enabled = True
        ChkAll.Enabled = True
        ChkAll.Checked = False
        CmbAdmissionCounter.Enabled = True
        CmbRegistrationCategory.Enabled = True
        BtnApply.Enabled = True
        SQL = "SELECT AUTHORITY,MODULE FROM AUTHORITY_SETTING_EHMS WHERE USER_CODE='" & CmbUserName.SelectedValue & "' ORDER BY MODULE,AUTHORITY"
        DSGlobalRowsLoad(ConSNC)
        ' Clears the ticks first so marks from the previously shown operator do not carry over.
        For Each DGVRow As DataGridViewRow In DGVAuthoritySetting.Rows
            DGVRow.Cells(0).Value = False
        Next
        ' Ticks a grid row only when both authority and module match a saved row. For example,
        ' saved (PRINT, BILLING) ticks only that pair, not PRINT under another module.
        For Each DR As DataRow In DSGlobal.Tables(0).Rows
            For Each DGVRow As DataGridViewRow In DGVAuthoritySetting.Rows
                If DGVRow.Cells("ColAuthority").Value = DR("Authority") And DGVRow.Cells("ColModule").Value = DR("Module") Then
                    DGVRow.Cells(0).Value = True
                End If
            Next
        Next
        ' These two single values drive the combo boxes rather than the grid.
        SQL = "SELECT AUTHORITY FROM AUTHORITY_SETTING_EHMS WHERE USER_CODE='" & CmbUserName.SelectedValue & "' AND MODULE='ADM COUNTER'"
        CmbAdmissionCounter.SelectedValue = ReturnQueryValue(ConSNC)
        SQL = "SELECT AUTHORITY FROM AUTHORITY_SETTING_EHMS WHERE USER_CODE='" & CmbUserName.SelectedValue & "' AND MODULE='REG CATEGORY'"
        CmbRegistrationCategory.SelectedValue = ReturnQueryValue(ConSNC)
    End Sub


    Private Sub CmbUserName_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles CmbUserName.KeyPress
        ' Pressing a key whose hash code equals this fixed value loads the operator just as Submit
        ' does.
        If e.KeyChar.GetHashCode = 851981 Then UserAuthority()
    End Sub

    Private Sub BtnApply_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnApply.Click
        If MessageBox.Show("You are sure to Apply Authority Setting in " & CmbUserName.Text & " ?", "?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        Dim cmd As New SqlCommand
        cmd.Parameters.AddWithValue("@UserCode", If(CmbUserName.SelectedValue, ""))
        ' One batched statement deletes the operator's rows, except those under MODULE 'SOFTWARE
        ' MODULE', and then adds the INSERTs built below.
        SQL = "DELETE FROM AUTHORITY_SETTING_EHMS WHERE MODULE<>'SOFTWARE MODULE' AND USER_CODE=@UserCode "
        Dim ParamIndex As Integer = 0
        For Each DGVRow As DataGridViewRow In DGVAuthoritySetting.Rows
            If DGVRow.Cells(0).Value Then
                ' Each ticked row gets its own indexed parameter names. For example, two ticked
                ' rows use @Authority0/@Module0 and @Authority1/@Module1, and all of them share
                ' @UserCode.
                SQL += "INSERT INTO AUTHORITY_SETTING_EHMS(USER_CODE,AUTHORITY,MODULE) VALUES(@UserCode,@Authority" & ParamIndex & ",@Module" & ParamIndex & ") "
                cmd.Parameters.AddWithValue("@Authority" & ParamIndex, If(DGVRow.Cells("ColAuthority").Value, ""))
                cmd.Parameters.AddWithValue("@Module" & ParamIndex, If(DGVRow.Cells("ColModule").Value, ""))
                ParamIndex += 1
            End If
        Next

        ' An empty value, such as the '--ALL--' entry, adds no counter row. The category check
        ' below works the same way.
        If CmbAdmissionCounter.SelectedValue <> "" Then
            SQL += "INSERT INTO AUTHORITY_SETTING_EHMS(USER_CODE,AUTHORITY,MODULE) VALUES(@UserCode,@AdmissionCounter,'ADM COUNTER') "
            cmd.Parameters.AddWithValue("@AdmissionCounter", CmbAdmissionCounter.SelectedValue)
        End If
        If CmbRegistrationCategory.SelectedValue <> "" Then
            SQL += "INSERT INTO AUTHORITY_SETTING_EHMS(USER_CODE,AUTHORITY,MODULE) VALUES(@UserCode,@RegistrationCategory,'REG CATEGORY') "
            cmd.Parameters.AddWithValue("@RegistrationCategory", CmbRegistrationCategory.SelectedValue)
        End If
        cmd.Connection = ConSNC
        cmd.CommandText = SQL
        ' The Finally block closes the connection even if the batch fails. In that case the
        ' success message and the lock-down below are skipped.
        ConSNC.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            ConSNC.Close()
        End Try
        cmd = Nothing
        MessageBox.Show("Setting Successfully Apply in " & CmbUserName.Text & " !", "Saved", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' Editing stays locked until Submit reloads an operator.
        DGVAuthoritySetting.Enabled = False
        ChkAll.Checked = False
        ChkAll.Enabled = False
        CmbAdmissionCounter.Enabled = False
        CmbRegistrationCategory.Enabled = False
        BtnApply.Enabled = False

    End Sub

    Private Sub CmbUserName_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CmbUserName.SelectedIndexChanged
        ' Changing the operator locks the grid and Apply, so ticks loaded for one operator cannot
        ' be saved under another.
        DGVAuthoritySetting.Enabled = False
        ChkAll.Checked = False
        ChkAll.Enabled = False
        BtnApply.Enabled = False
    End Sub

    Private Sub MenuAuthoritySetting_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Shown
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub ChkAll_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ChkAll.CheckedChanged
        ' Copies ChkAll's state into every row's checkbox. UserAuthority unticks ChkAll before it
        ' loads an operator's rows.
        For Each DGVRow As DataGridViewRow In DGVAuthoritySetting.Rows
            If ChkAll.Checked Then
                DGVRow.Cells(0).Value = True
            Else
                DGVRow.Cells(0).Value = False
            End If
        Next
    End Sub

    Private Sub DGVAuthoritySetting_CellContentClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DGVAuthoritySetting.CellContentClick

    End Sub
End Class
