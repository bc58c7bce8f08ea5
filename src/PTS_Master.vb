Imports System.Data.SqlClient
''' <summary>
''' Master of the patient types (PTS_MASTER): the active rows are the patient type lists of
''' Patient_Registration, UpdateOrder, FeedbackEntry and the reports. GROUP_CODE "1" marks a type whose
''' patients have no registration number: Patient_Registration then takes their details by hand. The
''' type is the key: a clicked grid row loads into the boxes, and Update renames that row.
''' </summary>
Public Class PTS_Master
    Dim OldName As String = ""

    Private Sub PTS_Master_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CmbActive.SelectedIndex = 0
        GridData()
    End Sub

    Private Sub GridData()
        SQL = "SELECT PTS_TYPE,GROUP_CODE,ACTIVE FROM PTS_MASTER ORDER BY PTS_TYPE"
        Dim Da As New SqlDataAdapter(SQL, ConOptical)
        Dim Dt As New DataTable
        Da.Fill(Dt)
        DataGridView1.DataSource = Dt
    End Sub

    Private Sub DataGridView1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        OldName = DataGridView1.CurrentRow.Cells(0).Value.ToString
        TxtName.Text = Trim(OldName)
        TxtExtra.Text = Trim(DataGridView1.CurrentRow.Cells(1).Value.ToString)
        CmbActive.Text = Trim(DataGridView1.CurrentRow.Cells(2).Value.ToString)
        BtnUpdate.Enabled = True
    End Sub

    Private Sub BtnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdd.Click
        SaveRow("INSERT INTO PTS_MASTER(PTS_TYPE,GROUP_CODE,ACTIVE) VALUES(@NAME,@EXTRA,@ACTIVE)")
    End Sub

    Private Sub BtnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUpdate.Click
        SaveRow("UPDATE PTS_MASTER SET PTS_TYPE=@NAME,GROUP_CODE=@EXTRA,ACTIVE=@ACTIVE WHERE PTS_TYPE=@OLD_NAME")
    End Sub

    ''' <summary>
    ''' A type already in the list breaks the table's key: the error is shown and nothing is saved.
    ''' </summary>
    Private Sub SaveRow(ByVal Query As String)
        If Trim(TxtName.Text) = "" Then
            MessageBox.Show("Please Enter Patient Type", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtName.Focus()
            Exit Sub
        End If
        Dim Cmd As New SqlCommand(Query, ConOptical)
        Cmd.Parameters.AddWithValue("@NAME", Trim(TxtName.Text))
        Cmd.Parameters.AddWithValue("@EXTRA", Trim(TxtExtra.Text))
        Cmd.Parameters.AddWithValue("@ACTIVE", CmbActive.Text)
        If Query.Contains("@OLD_NAME") Then Cmd.Parameters.AddWithValue("@OLD_NAME", OldName)
        If Not SaveRecord(Cmd, "Patient Type") Then Exit Sub
        BtnClear_Click(Nothing, Nothing)
    End Sub

    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        TxtName.Clear()
        TxtExtra.Clear()
        OldName = ""
        BtnUpdate.Enabled = False
        GridData()
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
