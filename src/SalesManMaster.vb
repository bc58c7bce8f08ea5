Imports System.Data.SqlClient
''' <summary>
''' Master of the sales men (SALESMAN_MASTER): the active rows are the sales man list of
''' Patient_Registration and FeedbackEntry, and SalesManwiseReport joins orders and feedback to it by
''' CODE. A new sales man gets the next number as his code; a clicked grid row loads into the boxes,
''' and Update rewrites that code's row.
''' </summary>
Public Class SalesManMaster
    Dim OldCode As String = ""

    Private Sub SalesManMaster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CmbActive.SelectedIndex = 0
        GridData()
    End Sub

    Private Sub GridData()
        SQL = "SELECT CODE,SALESMAN_NAME,ACTIVE FROM SALESMAN_MASTER ORDER BY SALESMAN_NAME"
        Dim Da As New SqlDataAdapter(SQL, ConOptical)
        Dim Dt As New DataTable
        Da.Fill(Dt)
        DataGridView1.DataSource = Dt
    End Sub

    Private Sub DataGridView1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        OldCode = Trim(DataGridView1.CurrentRow.Cells(0).Value.ToString)
        TxtName.Text = Trim(DataGridView1.CurrentRow.Cells(1).Value.ToString)
        CmbActive.Text = Trim(DataGridView1.CurrentRow.Cells(2).Value.ToString)
        BtnUpdate.Enabled = True
    End Sub

    Private Sub BtnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdd.Click
        SaveRow("INSERT INTO SALESMAN_MASTER(CODE,SALESMAN_NAME,ACTIVE) SELECT COALESCE(MAX(CAST(CODE AS INTEGER)),0)+1,@NAME,@ACTIVE FROM SALESMAN_MASTER")
    End Sub

    Private Sub BtnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUpdate.Click
        SaveRow("UPDATE SALESMAN_MASTER SET SALESMAN_NAME=@NAME,ACTIVE=@ACTIVE WHERE CODE=@OLD_CODE")
    End Sub

    ''' <summary>
    ''' An error of the database is shown and nothing is saved.
    ''' </summary>
    Private Sub SaveRow(ByVal Query As String)
        If Trim(TxtName.Text) = "" Then
            MessageBox.Show("Please Enter Sales Man Name", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtName.Focus()
            Exit Sub
        End If
        Dim Cmd As New SqlCommand(Query, ConOptical)
        Cmd.Parameters.AddWithValue("@NAME", Trim(TxtName.Text))
        Cmd.Parameters.AddWithValue("@ACTIVE", CmbActive.Text)
        If Query.Contains("@OLD_CODE") Then Cmd.Parameters.AddWithValue("@OLD_CODE", OldCode)
        If Not SaveRecord(Cmd, "Sales Man Name") Then Exit Sub
        BtnClear_Click(Nothing, Nothing)
    End Sub

    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        TxtName.Clear()
        OldCode = ""
        BtnUpdate.Enabled = False
        GridData()
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
