Imports System.Data.SqlClient
''' <summary>
''' Master of the companies (COMPANY_NAME_MASTER) that donations are booked under: CompanyTitle
''' offers the active ones, the reports and receipts print the name, and SendMessage signs its SMS
''' with the short name and message title. The code is typed, as for donation centres, and stays
''' fixed once a row is picked for Update.
''' </summary>
Public Class Company_Name_Master

    Private Sub Company_Name_Master_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CmbActive.SelectedIndex = 0
        GridData()
    End Sub

    Private Sub GridData()
        ' Rows are ordered by code, the key that Update matches on.
        SQL = "SELECT COMPANY_CODE,COMPANY_NAME,COMPANY_SHORTCUT,MESSAGE_TITLE,ACTIVE FROM COMPANY_NAME_MASTER ORDER BY COMPANY_CODE"
        Dim Da As New SqlDataAdapter(SQL, ConSydaraBen)
        Dim Dt As New DataTable
        Da.Fill(Dt)
        DataGridView1.DataSource = Dt
    End Sub

    Private Sub DataGridView1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        ' Cells are read by column name, so the grid's column order does not matter here.
        TxtCode.Text = Trim(DataGridView1.CurrentRow.Cells("COMPANY_CODE").Value.ToString)
        TxtName.Text = Trim(DataGridView1.CurrentRow.Cells("COMPANY_NAME").Value.ToString)
        TxtShortcut.Text = Trim(DataGridView1.CurrentRow.Cells("COMPANY_SHORTCUT").Value.ToString)
        TxtMessageTitle.Text = Trim(DataGridView1.CurrentRow.Cells("MESSAGE_TITLE").Value.ToString)
        CmbActive.Text = Trim(DataGridView1.CurrentRow.Cells("ACTIVE").Value.ToString)
        ' The code box is locked once a row is picked, because the code is the WHERE key of Update
        ' and is never in its SET.
        TxtCode.Enabled = False
        BtnUpdate.Enabled = True
    End Sub

    Private Sub BtnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdd.Click
        ' Add takes the code typed in the box, so each new company needs a code not already in the
        ' table.
        SaveRow("INSERT INTO COMPANY_NAME_MASTER(COMPANY_CODE,COMPANY_NAME,COMPANY_SHORTCUT,MESSAGE_TITLE,ACTIVE) VALUES(@CODE,@NAME,@SHORTCUT,@MESSAGE_TITLE,@ACTIVE)")
    End Sub

    Private Sub BtnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUpdate.Click
        ' Rows are found by code rather than by a remembered old value, so the name can change
        ' freely while the code stays.
        SaveRow("UPDATE COMPANY_NAME_MASTER SET COMPANY_NAME=@NAME,COMPANY_SHORTCUT=@SHORTCUT,MESSAGE_TITLE=@MESSAGE_TITLE,ACTIVE=@ACTIVE WHERE COMPANY_CODE=@CODE")
    End Sub

    Private Sub SaveRow(ByVal Query As String)
        ' Both fields are required; unlike the other masters no box is focused, since either may
        ' be the empty one.
        If Trim(TxtCode.Text) = "" Or Trim(TxtName.Text) = "" Then
            MessageBox.Show("Please Enter Company Code and Name", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim Cmd As New SqlCommand(Query, ConSydaraBen)
        ' Each of the five parameters is used by both the insert and the update text, so all are
        ' always added.
        Cmd.Parameters.AddWithValue("@CODE", Trim(TxtCode.Text))
        Cmd.Parameters.AddWithValue("@NAME", Trim(TxtName.Text))
        Cmd.Parameters.AddWithValue("@SHORTCUT", Trim(TxtShortcut.Text))
        Cmd.Parameters.AddWithValue("@MESSAGE_TITLE", Trim(TxtMessageTitle.Text))
        Cmd.Parameters.AddWithValue("@ACTIVE", CmbActive.Text)
        If Not SaveRecord(Cmd, "Company") Then Exit Sub
        ' Clearing happens only after SaveRecord reports success, leaving the entries in place
        ' otherwise.
        BtnClear_Click(Nothing, Nothing)
    End Sub

    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        TxtCode.Clear()
        TxtName.Clear()
        TxtShortcut.Clear()
        TxtMessageTitle.Clear()
        ' Unlocks the code box so the next Add can take a new code; CmbActive keeps its last
        ' choice.
        TxtCode.Enabled = True
        BtnUpdate.Enabled = False
        GridData()
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
