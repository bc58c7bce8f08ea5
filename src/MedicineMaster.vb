Imports System.Data.SqlClient
''' <summary>
''' Master of the medicines (EYE_DROPS) that DesignDischargeMedicineTemplate offers by name: add a
''' name, or double-click a row to rename it or change whether it is active.
''' </summary>
Public Class MedicineMaster
    ''' <summary>
    ''' OldName holds the trimmed name of the double-clicked row; an empty string means the form is
    ''' adding a new medicine.
    ''' </summary>
    Dim OldName As String = ""

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Dispose()
    End Sub

    Private Sub MedicineMaster_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        CmbActive.SelectedIndex = 0
        MedicineDetail()
    End Sub

    Sub MedicineDetail()
        ' DNAME is aliased to MEDICINE_NAME, and the double-click handler reads the cell by that
        ' alias, so changing one means changing the other.
        Dim Da As New SqlDataAdapter("SELECT DNAME AS MEDICINE_NAME,ACTIVE FROM EYE_DROPS ORDER BY DNAME", ConSNC)
        Dim Dt As New DataTable
        Da.Fill(Dt)
        DGVMedicineDetail.DataSource = Dt
        Da = Nothing
    End Sub

    Private Sub BtnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReset.Click
        TxtMedicineName.Clear()
        OldName = ""
        ' Reset returns the form to add mode: Add is on, Edit is off and the grid is reloaded.
        BtnAdd.Enabled = True
        BtnEdit.Enabled = False
        MedicineDetail()
        TxtMedicineName.Focus()
    End Sub

    Private Sub DGVMedicineDetail_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVMedicineDetail.CellDoubleClick
        If DGVMedicineDetail.CurrentRow Is Nothing Then Exit Sub
        ' This name becomes @OLD_NAME, which is both the key of the UPDATE and the row left out of
        ' the duplicate check.
        OldName = DGVMedicineDetail.CurrentRow.Cells("MEDICINE_NAME").Value.ToString.Trim
        TxtMedicineName.Text = OldName
        CmbActive.Text = DGVMedicineDetail.CurrentRow.Cells("ACTIVE").Value.ToString.Trim
        BtnAdd.Enabled = False
        BtnEdit.Enabled = True
        TxtMedicineName.Focus()
    End Sub

    Private Sub BtnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdd.Click
        SaveMedicine("INSERT INTO EYE_DROPS(DNAME,ACTIVE) VALUES(@DNAME,@ACTIVE)", "Added")
    End Sub

    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        SaveMedicine("UPDATE EYE_DROPS SET DNAME=@DNAME,ACTIVE=@ACTIVE WHERE DNAME=@OLD_NAME", "Updated")
    End Sub

    Private Sub SaveMedicine(ByVal SaveSQL As String, ByVal Done As String)
        If TxtMedicineName.Text.Trim = "" Then
            MessageBox.Show("Blank Medicine Name is not allowed !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtMedicineName.Focus()
            Exit Sub
        End If
        ' The duplicate check leaves out the row being edited. Renaming "A" to "A" counts 0 and
        ' saves, while adding "X" with OldName empty counts the existing "X" and is refused.
        Dim Cmd As New SqlCommand("SELECT COUNT(*) FROM EYE_DROPS WHERE DNAME=@DNAME AND DNAME<>@OLD_NAME", ConSNC)
        Cmd.Parameters.AddWithValue("@DNAME", TxtMedicineName.Text.Trim)
        Cmd.Parameters.AddWithValue("@OLD_NAME", OldName)
        ' @ACTIVE is added now, although the count ignores it, so the same command and parameters
        ' serve the INSERT or UPDATE below.
        Cmd.Parameters.AddWithValue("@ACTIVE", CmbActive.Text)
        ConSNC.Open()
        If CInt(Cmd.ExecuteScalar) <> 0 Then
            ' The connection is closed before the message on this path as well as after the save.
            ConSNC.Close()
            MessageBox.Show("This Medicine already Exists !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtMedicineName.Focus()
            Exit Sub
        End If
        ' The command is reused on the still-open connection with the parameters already set.
        Cmd.CommandText = SaveSQL
        Cmd.ExecuteNonQuery()
        ConSNC.Close()
        MessageBox.Show("Medicine Successfully " & Done & " !", "Save !", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' Reset reloads the grid, so the saved name appears, and the form goes back to add mode.
        BtnReset_Click(New Object, New System.EventArgs)
    End Sub

End Class
