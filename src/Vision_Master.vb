Imports System.Data.SqlClient
''' <summary>
''' Master of the vision values (VISION_MASTER): its rows are the distance and near vision lists of
''' GlassPrescription, Patient_Registration and UpdateOrder. The value is the key: a clicked grid row
''' loads into the box, and Update renames that row.
''' </summary>
Public Class Vision_Master
    Dim OldName As String = ""

    Private Sub Vision_Master_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GridData()
    End Sub

    Private Sub GridData()
        SQL = "SELECT VISION FROM VISION_MASTER ORDER BY VISION"
        Dim Da As New SqlDataAdapter(SQL, ConOptical)
        Dim Dt As New DataTable
        Da.Fill(Dt)
        DataGridView1.DataSource = Dt
    End Sub

    Private Sub DataGridView1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        OldName = DataGridView1.CurrentRow.Cells(0).Value.ToString
        TxtName.Text = Trim(OldName)
        BtnUpdate.Enabled = True
    End Sub

    Private Sub BtnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdd.Click
        SaveRow("INSERT INTO VISION_MASTER(VISION) VALUES(@NAME)")
    End Sub

    Private Sub BtnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUpdate.Click
        SaveRow("UPDATE VISION_MASTER SET VISION=@NAME WHERE VISION=@OLD_NAME")
    End Sub

    ''' <summary>
    ''' A value already in the list breaks the table's key: the error is shown and nothing is saved.
    ''' </summary>
    Private Sub SaveRow(ByVal Query As String)
        If Trim(TxtName.Text) = "" Then
            MessageBox.Show("Please Enter Vision", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtName.Focus()
            Exit Sub
        End If
        Dim Cmd As New SqlCommand(Query, ConOptical)
        Cmd.Parameters.AddWithValue("@NAME", Trim(TxtName.Text))
        If Query.Contains("@OLD_NAME") Then Cmd.Parameters.AddWithValue("@OLD_NAME", OldName)
        If Not SaveRecord(Cmd, "Vision") Then Exit Sub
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
