Imports System.Data.SqlClient
''' <summary>
''' Master of the axis values (AXIS_MASTER): its rows are the axis lists of GlassPrescription,
''' Patient_Registration and UpdateOrder. The value is the key: a clicked grid row loads into the
''' box, and Update renames that row.
''' </summary>
Public Class Axis_master
    Dim OldName As String = ""

    Private Sub Axis_master_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GridData()
    End Sub

    Private Sub GridData()
        SQL = "SELECT AXIS FROM AXIS_MASTER ORDER BY AXIS"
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
        SaveRow("INSERT INTO AXIS_MASTER(AXIS) VALUES(@NAME)")
    End Sub

    Private Sub BtnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUpdate.Click
        SaveRow("UPDATE AXIS_MASTER SET AXIS=@NAME WHERE AXIS=@OLD_NAME")
    End Sub

    ''' <summary>
    ''' A value already in the list breaks the table's key: the error is shown and nothing is saved.
    ''' </summary>
    Private Sub SaveRow(ByVal Query As String)
        If Trim(TxtName.Text) = "" Then
            MessageBox.Show("Please Enter Axis", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtName.Focus()
            Exit Sub
        End If
        Dim Cmd As New SqlCommand(Query, ConOptical)
        Cmd.Parameters.AddWithValue("@NAME", Trim(TxtName.Text))
        If Query.Contains("@OLD_NAME") Then Cmd.Parameters.AddWithValue("@OLD_NAME", OldName)
        If Not SaveRecord(Cmd, "Axis") Then Exit Sub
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
