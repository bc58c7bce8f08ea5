Imports System.Data.SqlClient
''' <summary>
''' Master of the optical shops (SHOP_MASTER): the active rows are the shop lists of the order, stock
''' and report forms, and Delevary and Patient_Registration print the owner on the slip. The name is
''' the key: a clicked grid row loads into the boxes, and Update renames that row.
''' </summary>
Public Class ShopNameMaster
    Dim OldName As String = ""

    Private Sub ShopNameMaster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CmbActive.SelectedIndex = 0
        GridData()
    End Sub

    Private Sub GridData()
        SQL = "SELECT SHOP_NAME,SHOP_OWNER,ACTIVE FROM SHOP_MASTER ORDER BY SHOP_NAME"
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
        SaveRow("INSERT INTO SHOP_MASTER(SHOP_NAME,SHOP_OWNER,ACTIVE) VALUES(@NAME,@EXTRA,@ACTIVE)")
    End Sub

    Private Sub BtnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUpdate.Click
        SaveRow("UPDATE SHOP_MASTER SET SHOP_NAME=@NAME,SHOP_OWNER=@EXTRA,ACTIVE=@ACTIVE WHERE SHOP_NAME=@OLD_NAME")
    End Sub

    ''' <summary>
    ''' A name already in the list breaks the table's key: the error is shown and nothing is saved.
    ''' </summary>
    Private Sub SaveRow(ByVal Query As String)
        If Trim(TxtName.Text) = "" Then
            MessageBox.Show("Please Enter Shop Name", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtName.Focus()
            Exit Sub
        End If
        Dim Cmd As New SqlCommand(Query, ConOptical)
        Cmd.Parameters.AddWithValue("@NAME", Trim(TxtName.Text))
        Cmd.Parameters.AddWithValue("@EXTRA", Trim(TxtExtra.Text))
        Cmd.Parameters.AddWithValue("@ACTIVE", CmbActive.Text)
        If Query.Contains("@OLD_NAME") Then Cmd.Parameters.AddWithValue("@OLD_NAME", OldName)
        If Not SaveRecord(Cmd, "Shop Name") Then Exit Sub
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
