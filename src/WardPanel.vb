' Lets the user view and edit room records in CURRENT_ROOM_STATUS on a two-tab form. Load fills
' the filter combos and the grid's combo columns from one batched query. Choosing a room type
' reloads the room-number list. Submit loads the filtered rooms into the grid on the second tab,
' and Save writes every grid row back, keyed on room type and number. Every handler reuses the
' shared SQL string and the ConSNC connection, and Submit depends on Load having bound CmbFloor
' and CmbToiletType first.
Imports System.Data.SqlClient
Public Class WardPanel
    Private Sub ChangePatientStatus_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The batch returns five result sets, and the Tables(0) to Tables(4) indexes below depend
        ' on this statement order. Sets 1 and 2 have no ALL row because they feed grid columns.
        ' Sets 3 and 4 add a row with code 'ALL' for the filter combos. Each ORDER BY sorts the
        ' whole union, so the ALL row is placed among the real entries by its text.
        SQL = "SELECT ROOM_TYPE FROM ROOM_MASTER WHERE ACTIVE='Y' UNION ALL SELECT '--ALL--' ORDER BY ROOM_TYPE " & _
              "SELECT FLOOR_CODE,FLOOR_DESCRIPTION FROM FLOOR_MASTER " & _
            "SELECT TOILET_TYPE_CODE,TOILET_DESCRIPTION FROM TOILET_TYPE_MASTER " & _
            "SELECT FLOOR_CODE,FLOOR_DESCRIPTION FROM FLOOR_MASTER UNION ALL " & _
            "SELECT 'ALL','--ALL--' ORDER BY FLOOR_DESCRIPTION " & _
            "SELECT TOILET_TYPE_CODE,TOILET_DESCRIPTION FROM TOILET_TYPE_MASTER UNION ALL " & _
            "SELECT 'ALL','--ALL' ORDER BY TOILET_DESCRIPTION"
        Dim Da As New SqlDataAdapter(SQL, ConSNC)
        Dim Ds As New DataSet
        ' Fill names the batch's tables Table, Table1 and so on, so the code below reads them by
        ' position rather than by name.
        Da.Fill(Ds)
        'Table no. 0

        CmbRoomType.DataSource = Ds.Tables(0)
        CmbRoomType.DisplayMember = "ROOM_TYPE"

        'Table No. 1

        ColFloor.DataSource = Ds.Tables(1)
        ColFloor.DisplayMember = "FLOOR_DESCRIPTION"
        ColFloor.ValueMember = "FLOOR_CODE"

        'Table No.  2
        ColToiletType.DataSource = Ds.Tables(2)
        ColToiletType.DisplayMember = "TOILET_DESCRIPTION"
        ColToiletType.ValueMember = "TOILET_TYPE_CODE"

        'Table No. 3
        CmbFloor.DataSource = Ds.Tables(3)
        CmbFloor.DisplayMember = "FLOOR_DESCRIPTION"
        CmbFloor.ValueMember = "FLOOR_CODE"
        'Table No.4
        CmbToiletType.DataSource = Ds.Tables(4)
        CmbToiletType.DisplayMember = "TOILET_DESCRIPTION"
        CmbToiletType.ValueMember = "TOILET_TYPE_CODE"

        Ds = Nothing : Da = Nothing
    End Sub
    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    Private Sub BtnSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSubmit.Click
        LblProcess.Visible = True : LblProcess.Refresh()
        DGVWardDetail.Rows.Clear()
        SQL = "SELECT ROOM_TYPE,ROOM_NO,FLOOR_CODE,TOILET_TYPE_CODE,PATIENT_TYPE,PACKAGE,WARD_TYPE,ACTIVE FROM CURRENT_ROOM_STATUS WHERE ACTIVE IN ('Y','N') "
        ' Room type and room number are filtered by display text against '--ALL--', while floor
        ' and toilet type are filtered by SelectedValue against 'ALL'. These four conditions must
        ' stay identical to those at 58 to 61, so that each placeholder in the SQL gets exactly
        ' one parameter.
        If CmbRoomType.Text.Trim <> "--ALL--" Then SQL = SQL & "AND ROOM_TYPE=@ROOM_TYPE "
        If CmbRoomNo.Text.Trim <> "--ALL--" Then SQL = SQL & "AND ROOM_NO=@ROOM_NO "
        If CmbFloor.SelectedValue.ToString() <> "ALL" Then SQL = SQL & "AND FLOOR_CODE=@FLOOR_CODE "
        If CmbToiletType.SelectedValue.ToString() <> "ALL" Then SQL = SQL & "AND TOILET_TYPE_CODE=@TOILET_TYPE_CODE "
        SQL = SQL & "ORDER BY ROOM_TYPE,ROOM_NO"
        Dim Da As New SqlClient.SqlDataAdapter(SQL, ConSNC)
        If CmbRoomType.Text.Trim <> "--ALL--" Then Da.SelectCommand.Parameters.AddWithValue("@ROOM_TYPE", CmbRoomType.Text)
        If CmbRoomNo.Text.Trim <> "--ALL--" Then Da.SelectCommand.Parameters.AddWithValue("@ROOM_NO", CmbRoomNo.Text.Trim)
        If CmbFloor.SelectedValue.ToString() <> "ALL" Then Da.SelectCommand.Parameters.AddWithValue("@FLOOR_CODE", CmbFloor.SelectedValue.ToString())
        If CmbToiletType.SelectedValue.ToString() <> "ALL" Then Da.SelectCommand.Parameters.AddWithValue("@TOILET_TYPE_CODE", CmbToiletType.SelectedValue.ToString())
        Dim Dt As New DataTable
        Da.Fill(Dt)
        ' Save stays disabled when no room matches, which prevents writing an empty grid.
        If Dt.Rows.Count = 0 Then
            BtnSave.Enabled = False
        Else
            BtnSave.Enabled = True
        End If
        LblTotalRoom.Text = "Total Room: " & Dt.Rows.Count
        For Each dr As DataRow In Dt.Rows
            ' The last value becomes the checkbox state. ACTIVE 'Y' gives True, and 'N' gives
            ' False; the WHERE clause admits only those two values.
            DGVWardDetail.Rows.Add(dr("ROOM_TYPE").ToString.Trim, dr("ROOM_NO").ToString.Trim, dr("FLOOR_CODE").ToString.Trim, dr("TOILET_TYPE_CODE").ToString.Trim, dr("PATIENT_TYPE").ToString().Trim, dr("PACKAGE").ToString().Trim, dr("WARD_TYPE").ToString.Trim, dr("ACTIVE").ToString.Trim = "Y")
        Next
        Dt = Nothing : Da = Nothing
        ' Moves to the results tab and makes Esc close the form. BtnBack reverses both at 80.
        DGVWardDetail.Focus() : TabControl1.SelectedIndex = 1
        Me.CancelButton = BtnClose
        LblProcess.Visible = False
    End Sub
    Private Sub BtnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBack.Click
        TabControl1.SelectedIndex = 0
        Me.CancelButton = BtnExit : CmbRoomType.Focus()
    End Sub
    Private Sub ChangePatientStatus_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        CmbRoomType.Focus()
    End Sub
    Private Sub CmbRoomType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbRoomType.SelectedIndexChanged
        ' Rebuilds the room-number list for the chosen type, or for all types when '--ALL--' is
        ' selected. The '--ALL--' row is sorted in with the room numbers.
        SQL = "SELECT ROOM_NO FROM CURRENT_ROOM_STATUS "
        If CmbRoomType.Text.Trim <> "--ALL--" Then SQL = SQL & "WHERE ROOM_TYPE=@ROOM_TYPE "
        SQL = SQL & "UNION ALL SELECT '--ALL--' ORDER BY ROOM_NO"
        Dim Da As New SqlClient.SqlDataAdapter(SQL, ConSNC)
        If CmbRoomType.Text.Trim <> "--ALL--" Then Da.SelectCommand.Parameters.AddWithValue("@ROOM_TYPE", CmbRoomType.Text.Trim)
        Dim Ds As New DataSet
        ' Only one result set comes back, so Tables(0) is the table named ROOM_NO.
        Da.Fill(Ds, "ROOM_NO")
        CmbRoomNo.DataSource = Ds.Tables(0)
        CmbRoomNo.DisplayMember = "ROOM_NO"
        Ds = Nothing : Da = Nothing
    End Sub
    Private Sub BtnRelease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        ' Choosing No leaves the database untouched.
        If MessageBox.Show("You are sure to Update Record ?", "?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
        LblMessage.Text = "Record Updating, Please wait ..." : LblMessage.ForeColor = Color.Red : LblMessage.Refresh()
        SQL = "UPDATE CURRENT_ROOM_STATUS SET " & _
            "FLOOR_CODE=@FLOOR_CODE," & _
            "TOILET_TYPE_CODE=@TOILET_TYPE_CODE," & _
            "PATIENT_TYPE=@PATIENT_TYPE," & _
            "PACKAGE=@PACKAGE," & _
            "WARD_TYPE=@WARD_TYPE," & _
            "ACTIVE=@ACTIVE " & _
            "WHERE ROOM_TYPE=@ROOM_TYPE AND ROOM_NO=@ROOM_NO"
        Dim Da As New SqlDataAdapter(SQL, ConSNC)
        ' The adapter's SelectCommand serves only as a holder for the UPDATE text and connection.
        ' The connection is opened here only if it was closed, and the Finally block returns it to
        ' that same state.
        Dim Cmd As SqlCommand = Da.SelectCommand
        Dim WasClosed As Boolean = (Cmd.Connection.State = ConnectionState.Closed)
        If WasClosed Then Cmd.Connection.Open()
        Try
            ' Every grid row is written whether or not it changed, as one statement per row with
            ' no transaction. If a row fails, earlier rows stay updated, and the exception skips
            ' the success message below.
            For Each DR As DataGridViewRow In DGVWardDetail.Rows
                ' AddWithValue appends to the collection, so it is cleared for each row to prevent
                ' duplicate parameter names.
                Cmd.Parameters.Clear()
                Cmd.Parameters.AddWithValue("@FLOOR_CODE", DR.Cells("ColFloor").Value.ToString.Trim)
                Cmd.Parameters.AddWithValue("@TOILET_TYPE_CODE", DR.Cells("ColToiletType").Value.ToString.Trim)
                Cmd.Parameters.AddWithValue("@PATIENT_TYPE", DR.Cells("ColPatientType").Value.ToString.Trim)
                Cmd.Parameters.AddWithValue("@PACKAGE", DR.Cells("ColPackage").Value.ToString.Trim)
                Cmd.Parameters.AddWithValue("@WARD_TYPE", DR.Cells("ColWardType").Value.ToString.Trim)
                ' The cell holds the True/False loaded from ACTIVE, or the user's checkbox state.
                Cmd.Parameters.AddWithValue("@ACTIVE", If(CBool(DR.Cells("ColActive").Value), "Y", "N"))
                ' Room type and room number are the key and are not updated. A row whose key no
                ' longer exists updates nothing and raises no error.
                Cmd.Parameters.AddWithValue("@ROOM_TYPE", DR.Cells("ColRoomType").Value.ToString.Trim)
                Cmd.Parameters.AddWithValue("@ROOM_NO", DR.Cells("ColRoomNo").Value.ToString.Trim)
                Cmd.ExecuteNonQuery()
            Next
        Finally
            If WasClosed Then Cmd.Connection.Close()
        End Try
        Da = Nothing
        ' The label is restored only after all rows were written without an exception.
        LblMessage.Text = "WARD PANEL" : LblMessage.ForeColor = Color.Blue : LblMessage.Refresh()
        MessageBox.Show("Record Successfully Updated !", "Save !", MessageBoxButtons.OK, MessageBoxIcon.Information)
        BtnBack.Focus()
    End Sub
End Class
