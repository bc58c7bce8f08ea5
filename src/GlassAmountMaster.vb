Imports System.Data.SqlClient
Public Class GlassAmountMaster
    Private ADP As New SqlDataAdapter
    Private DT As New DataTable

    Private Sub GlassAmountMaster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Mono's grid, bound to a table, adds the table's new row when its current cell enters the
        ' grid's own new row, then cancels it or adds a second one as the cell moves on (a typed row
        ' was lost or ended the program, an empty one was saved), so new records are typed into an
        ' empty row of the table instead.
        DataGridView1.AllowUserToAddRows = False
        SQL = "SELECT GLASS_NAME FROM GLASS_MASTER WHERE ACTIVE='Y'"
        DSGlobalRowsLoad(ConOptical)
        ' This text must match the literal tested before filtering, or "all" would be sent as a
        ' glass type.
        CmbGlassType.Items.Add("--- ALL ---")
        For Each R As DataRow In DSGlobal.Tables(0).Rows
            CmbGlassType.Items.Add(R("GLASS_NAME").ToString.Trim)
        Next
        ' Setting the index raises SelectedIndexChanged, so the grid first loads with all glass
        ' types.
        CmbGlassType.SelectedIndex = 0
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        If MessageBox.Show("You want to save Records ?", "Sure", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
        Try
            ' The builder derives update commands from the select, which must return a key column.
            Dim cb As New SqlCommandBuilder(ADP)
            ADP.Update(DT)
            ' Marks the rows unchanged, so a second Save does not send them again.
            DT.AcceptChanges()
            MessageBox.Show("Records Successfully Modified", "Ok", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show("Error:" & ex.Message, "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub DataGridView1_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellEndEdit
        ' The empty last row, once typed into, is a new record for Save, and a new empty row follows it.
        If e.RowIndex < DT.DefaultView.Count - 1 Then Exit Sub
        DT.DefaultView(e.RowIndex).Row.AcceptChanges()
        DT.DefaultView(e.RowIndex).Row.SetAdded()
        DT.Rows.Add().AcceptChanges()
    End Sub

    Private Sub GlassAmountMaster_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub CmbGlassType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbGlassType.SelectedIndexChanged
        SQL = "SELECT SNO,GLASS_TYPE,SPH_NO,CYL_NO,SPHCYL_NO,SPH_UNIFOCAL_AMOUNT,CYL_UNIFOCAL_AMOUNT,COMPOUND_UNIFOCAL_AMOUNT,SPH_BIFOCAL_AMOUNT, CYL_BIFOCAL_AMOUNT, COMPOUND_BIFOCAL_AMOUNT,ACTIVE FROM SPHCYL_MASTER "
        If CmbGlassType.Text <> "--- ALL ---" Then SQL &= "WHERE GLASS_TYPE=@GLASS_TYPE "
        SQL &= "ORDER BY GLASS_TYPE,SNO"
        ' Save builds its commands from whichever adapter is current, so edits go back through the
        ' last loaded query.
        ADP = New SqlDataAdapter(SQL, ConOptical)
        ' Added under the same test that added the WHERE clause, so the parameter exists only when
        ' the query uses it.
        If CmbGlassType.Text <> "--- ALL ---" Then ADP.SelectCommand.Parameters.AddWithValue("@GLASS_TYPE", CmbGlassType.Text.Trim)
        ' A new table each time, as Mono's grid keeps stale rows of a cleared bound table; unsaved
        ' edits are lost when the glass type changes.
        DT = New DataTable
        ADP.Fill(DT)
        DataGridView1.DataSource = DT
        LblTotalRecord.Text = "Total Records : " & DT.Rows.Count
        ' The empty row to type a new record into (see Load), unchanged, so Save sends it only once
        ' typed into.
        DT.Rows.Add().AcceptChanges()
        ' These names must match the query's columns, or the lookup fails at run time.
        DataGridView1.Columns("SNO").Width = 40
        DataGridView1.Columns("GLASS_TYPE").Width = 150
        DataGridView1.Columns("SNO").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        DataGridView1.Columns("SPH_NO").Width = 60

        DataGridView1.Columns("CYL_NO").Width = 60

        DataGridView1.Columns("SPHCYL_NO").Width = 80



        DataGridView1.Columns("SPH_UNIFOCAL_AMOUNT").Width = 85
        DataGridView1.Columns("SPH_UNIFOCAL_AMOUNT").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        DataGridView1.Columns("CYL_UNIFOCAL_AMOUNT").Width = 85
        DataGridView1.Columns("CYL_UNIFOCAL_AMOUNT").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        DataGridView1.Columns("COMPOUND_UNIFOCAL_AMOUNT").Width = 85
        DataGridView1.Columns("COMPOUND_UNIFOCAL_AMOUNT").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight


        DataGridView1.Columns("SPH_BIFOCAL_AMOUNT").Width = 85
        DataGridView1.Columns("SPH_BIFOCAL_AMOUNT").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        DataGridView1.Columns("CYL_BIFOCAL_AMOUNT").Width = 85
        DataGridView1.Columns("CYL_BIFOCAL_AMOUNT").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        DataGridView1.Columns("COMPOUND_BIFOCAL_AMOUNT").Width = 85
        DataGridView1.Columns("COMPOUND_BIFOCAL_AMOUNT").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        DataGridView1.Columns("ACTIVE").Width = 50
    End Sub
End Class
