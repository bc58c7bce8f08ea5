Imports System.Data.SqlClient
''' <summary>
''' Master of the company title (COMPANY_MASTER): the active row gives OpticalMDI's caption and the
''' heading of the printed reports and slips. A clicked grid row loads into the boxes, and Update
''' rewrites the row of that name.
''' </summary>
Public Class CompanyName_Master
    ''' <summary>
    ''' The name as read from the grid, untrimmed; Update finds the row by it, so the name can be
    ''' changed. It stays empty until a row is clicked, and only then is Update enabled.
    ''' </summary>
    Dim OldName As String = ""

    Private Sub CompanyName_Master_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Starts on the first Active entry, so a new row always gets a value.
        CmbActive.SelectedIndex = 0
        GridData()
    End Sub

    Private Sub GridData()
        SQL = "SELECT COMPANY_NAME,ADDRESS,ACTIVE FROM COMPANY_MASTER ORDER BY COMPANY_NAME"
        Dim Da As New SqlDataAdapter(SQL, ConOptical)
        Dim Dt As New DataTable
        Da.Fill(Dt)
        DataGridView1.DataSource = Dt
    End Sub

    Private Sub DataGridView1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        ' The boxes get trimmed text, but OldName keeps the stored value for the WHERE of Update.
        OldName = DataGridView1.CurrentRow.Cells(0).Value.ToString
        TxtName.Text = Trim(OldName)
        ' Cells are read by position, matching the SELECT order: 0 name, 1 address, 2 active.
        TxtExtra.Text = Trim(DataGridView1.CurrentRow.Cells(1).Value.ToString)
        CmbActive.Text = Trim(DataGridView1.CurrentRow.Cells(2).Value.ToString)
        BtnUpdate.Enabled = True
    End Sub

    Private Sub BtnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdd.Click
        ' Insert ignores OldName; the address box becomes the ADDRESS column through @EXTRA.
        SaveRow("INSERT INTO COMPANY_MASTER(COMPANY_NAME,ADDRESS,ACTIVE) VALUES(@NAME,@EXTRA,@ACTIVE)")
    End Sub

    Private Sub BtnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUpdate.Click
        ' The new name goes in SET and the old one in WHERE, so one statement renames and edits
        ' the row.
        SaveRow("UPDATE COMPANY_MASTER SET COMPANY_NAME=@NAME,ADDRESS=@EXTRA,ACTIVE=@ACTIVE WHERE COMPANY_NAME=@OLD_NAME")
    End Sub

    ''' <summary>
    ''' An error of the database is shown and nothing is saved.
    ''' </summary>
    Private Sub SaveRow(ByVal Query As String)
        If Trim(TxtName.Text) = "" Then
            MessageBox.Show("Please Enter Company Name", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtName.Focus()
            Exit Sub
        End If
        Dim Cmd As New SqlCommand(Query, ConOptical)
        Cmd.Parameters.AddWithValue("@NAME", Trim(TxtName.Text))
        Cmd.Parameters.AddWithValue("@EXTRA", Trim(TxtExtra.Text))
        Cmd.Parameters.AddWithValue("@ACTIVE", CmbActive.Text)
        ' Only the update text names @OLD_NAME, so the insert gets no unused parameter.
        If Query.Contains("@OLD_NAME") Then Cmd.Parameters.AddWithValue("@OLD_NAME", OldName)
        If Not SaveRecord(Cmd, "Company Name") Then Exit Sub
        ' The form is cleared only after a successful save; on failure the typed values stay for
        ' correction.
        BtnClear_Click(Nothing, Nothing)
    End Sub

    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        TxtName.Clear()
        TxtExtra.Clear()
        OldName = ""
        ' Disables Update again so it cannot run with the empty OldName; CmbActive keeps its last
        ' choice.
        BtnUpdate.Enabled = False
        GridData()
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
