Imports System.Data.SqlClient
''' <summary>
''' Master of Donation Remark (IMPORTANT_DONATION_DATE_REMARK): the active rows are the list that Sydara (important donation date remark) offer.
''' A clicked grid row loads into the boxes for Update.
''' </summary>
Public Class SydaraRemarkMaster

    Private Sub SydaraRemarkMaster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CmbActive.SelectedIndex = 0
        GridData()
    End Sub

    Private Sub GridData()
        SQL = "SELECT DATE_REMARK_CODE,DATE_REMARK,ACTIVE FROM IMPORTANT_DONATION_DATE_REMARK ORDER BY DATE_REMARK"
        Dim Da As New SqlDataAdapter(SQL, ConSydaraBen)
        Dim Dt As New DataTable
        Da.Fill(Dt)
        DataGridView1.DataSource = Dt
    End Sub

    Private Sub DataGridView1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        TxtCode.Text = DataGridView1.CurrentRow.Cells(0).Value.ToString
        TxtName.Text = Trim(DataGridView1.CurrentRow.Cells(1).Value.ToString)
        CmbActive.Text = Trim(DataGridView1.CurrentRow.Cells(2).Value.ToString)
        BtnUpdate.Enabled = True
    End Sub

    ''' <summary>
    ''' The new code is one past the highest, 1 for an empty table.
    ''' </summary>
    Private Sub BtnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdd.Click
        SaveRow("INSERT INTO IMPORTANT_DONATION_DATE_REMARK(DATE_REMARK_CODE,DATE_REMARK,ACTIVE) SELECT COALESCE(MAX(DATE_REMARK_CODE),0)+1,@NAME,@ACTIVE FROM IMPORTANT_DONATION_DATE_REMARK")
    End Sub

    Private Sub BtnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUpdate.Click
        SaveRow("UPDATE IMPORTANT_DONATION_DATE_REMARK SET DATE_REMARK=@NAME,ACTIVE=@ACTIVE WHERE DATE_REMARK_CODE=@CODE")
    End Sub

    Private Sub SaveRow(ByVal Query As String)
        If Trim(TxtName.Text) = "" Then
            MessageBox.Show("Please Enter Donation Remark", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtName.Focus()
            Exit Sub
        End If
        Dim Cmd As New SqlCommand(Query, ConSydaraBen)
        Cmd.Parameters.AddWithValue("@NAME", Trim(TxtName.Text))
        Cmd.Parameters.AddWithValue("@ACTIVE", CmbActive.Text)
        If Query.Contains("@CODE") Then Cmd.Parameters.AddWithValue("@CODE", CInt(TxtCode.Text))
        ConSydaraBen.Open()
        Cmd.ExecuteNonQuery()
        ConSydaraBen.Close()
        BtnClear_Click(Nothing, Nothing)
    End Sub

    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        TxtCode.Clear()
        TxtName.Clear()
        BtnUpdate.Enabled = False
        GridData()
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
