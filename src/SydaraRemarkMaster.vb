Imports System.Data.SqlClient
''' <summary>
''' Master of Donation Remark (IMPORTANT_DONATION_DATE_REMARK): the active rows are the list offered by Sydara (important donation date remark).
''' The name is the key: a clicked grid row loads into the boxes, and Update renames that row.
''' </summary>
Public Class SydaraRemarkMaster
    Dim OldName As String = ""

    Private Sub SydaraRemarkMaster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CmbActive.SelectedIndex = 0
        GridData()
    End Sub

    Private Sub GridData()
        SQL = "SELECT DATE_REMARK,ACTIVE FROM IMPORTANT_DONATION_DATE_REMARK ORDER BY DATE_REMARK"
        Dim Da As New SqlDataAdapter(SQL, ConSydaraBen)
        Dim Dt As New DataTable
        Da.Fill(Dt)
        DataGridView1.DataSource = Dt
    End Sub

    Private Sub DataGridView1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        OldName = DataGridView1.CurrentRow.Cells(0).Value.ToString
        TxtName.Text = Trim(OldName)
        CmbActive.Text = Trim(DataGridView1.CurrentRow.Cells(1).Value.ToString)
        BtnUpdate.Enabled = True
    End Sub

    Private Sub BtnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdd.Click
        SaveRow("INSERT INTO IMPORTANT_DONATION_DATE_REMARK(DATE_REMARK,ACTIVE) VALUES(@NAME,@ACTIVE)")
    End Sub

    Private Sub BtnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUpdate.Click
        SaveRow("UPDATE IMPORTANT_DONATION_DATE_REMARK SET DATE_REMARK=@NAME,ACTIVE=@ACTIVE WHERE DATE_REMARK=@OLD_NAME")
    End Sub

    ''' <summary>
    ''' A name already in the list breaks the table's key: the error is shown and nothing is saved.
    ''' </summary>
    Private Sub SaveRow(ByVal Query As String)
        If Trim(TxtName.Text) = "" Then
            MessageBox.Show("Please Enter Donation Remark", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtName.Focus()
            Exit Sub
        End If
        Dim Cmd As New SqlCommand(Query, ConSydaraBen)
        Cmd.Parameters.AddWithValue("@NAME", Trim(TxtName.Text))
        Cmd.Parameters.AddWithValue("@ACTIVE", CmbActive.Text)
        If Query.Contains("@OLD_NAME") Then Cmd.Parameters.AddWithValue("@OLD_NAME", OldName)
        If Not SaveRecord(Cmd, "Donation Remark") Then Exit Sub
        BtnClear_Click(Nothing, Nothing)
    End Sub

    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        TxtName.Clear()
        OldName = ""
        BtnUpdate.Enabled = False
        GridData()
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
