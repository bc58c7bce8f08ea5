' Lets an operator list the unfitted orders for a chosen date and mark one order as prepared by a
' selected fitter. Load reads the operator's permission and the active fitters into one data set,
' enabling the prepare group and filling the fitter combo. The show button fills the main grid and
' then calls the counter routine for the prepared and unprepared totals. Typing an order number
' previews it in a second grid, and the prepare button checks that order before updating it. Each
' query matches ORDER_DATE by rebuilding the picker's date as a year-month-day string converted
' with style 120.
Imports System.Data.SqlClient
Public Class OrderStatus
    Public var_timer As Integer = 0
    Private Sub BtnPrepare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrepare.Click
        If Trim(TxtOrderNoPrepare.Text) = "" Then
            MessageBox.Show("Blank Order No. not allowed !", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtOrderNoPrepare.Focus()
            Exit Sub
        End If
        If CmbFitterName.Text.Trim = "" Then
            MessageBox.Show("Plz. Select fitter Name !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CmbFitterName.Focus()
            Exit Sub
        End If
        ' The date text is built the same way here as in the UPDATE below, so both statements
        ' match the same order row.
        SQL = "SELECT PRD_COMPLETE FROM OPTICAL_SHOP WHERE ORDER_NO=@ORDER_NO AND ORDER_DATE=CONVERT(DATETIME,'" & Me.DTPOrderDatePrepare.Value.Date.Year & "-" & Me.DTPOrderDatePrepare.Value.Date.Month & "-" & Me.DTPOrderDatePrepare.Value.Date.Day & " 12:00:00 AM',120)"
        Dim Da As New SqlDataAdapter(SQL, ConOptical)
        Da.SelectCommand.Parameters.AddWithValue("@ORDER_NO", Trim(TxtOrderNoPrepare.Text))
        Dim Ds As New DataSet
        ' Fill opens and closes the connection by itself when it is closed, so no explicit Open is
        ' needed for this read.
        Da.Fill(Ds, "OPTICAL_SHOP")
        If Ds.Tables("OPTICAL_SHOP").Rows.Count = 0 Then
            MessageBox.Show("Order Preparing Failed, Record Not Found", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtOrderNoPrepare.Focus()
            Da = Nothing
            Ds = Nothing
            Exit Sub
        End If
        ' Only a value that trims to "YES" blocks preparing; any other value, including an empty
        ' one, lets the update go ahead.
        If Trim(Ds.Tables("OPTICAL_SHOP").Rows(0)("PRD_COMPLETE").ToString) = "YES" Then
            MessageBox.Show("Product Already Prepared", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Da = Nothing
            Ds = Nothing
            TxtOrderNoPrepare.Focus()
            Exit Sub
        End If
        Da = Nothing
        Ds = Nothing
        SQL = "UPDATE OPTICAL_SHOP SET PRD_COMPLETE='YES',FITTER_CODE=@FITTER_CODE WHERE ORDER_NO=@ORDER_NO AND ORDER_DATE=CONVERT(DATETIME,'" & Me.DTPOrderDatePrepare.Value.Date.Year & "-" & Me.DTPOrderDatePrepare.Value.Date.Month & "-" & Me.DTPOrderDatePrepare.Value.Date.Day & " 12:00:00 AM',120)"
        Dim cmd As New SqlCommand
        cmd.Connection = ConOptical
        cmd.CommandText = SQL
        ' SelectedValue is the FITTER_CODE column, because Load set it as the combo's ValueMember.
        cmd.Parameters.AddWithValue("@FITTER_CODE", Me.CmbFitterName.SelectedValue.ToString.Trim)
        cmd.Parameters.AddWithValue("@ORDER_NO", Trim(TxtOrderNoPrepare.Text))
        ' ExecuteNonQuery needs an open connection, unlike Fill. The Finally closes it even when
        ' the update throws, but the exception still leaves the method, so the success message is
        ' skipped.
        ConOptical.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            ConOptical.Close()
        End Try
        MessageBox.Show("Order Successfully Prepared !", "Prepare", MessageBoxButtons.OK, MessageBoxIcon.Information)
        TxtOrderNoPrepare.Clear()
        TxtOrderNoPrepare.Focus()

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnShow.Click
        Try
            ' Clearing DataMember first unbinds the grid before the new data set is attached.
            Me.DataGridView1.DataMember = Nothing
            If Trim(TxtOrderNo.Text) = "" Then
                ' With no order number typed, every order of that date that is still not fitted is
                ' listed, sorted by DELIVERY_TIME.
                SQL = "SELECT DELIVERY_TIME,OPTICALSHOP,PATIENT_TYPE,ORDER_NO,PRD_COMPLETE,REG_NO,PATIENT_NAME,GLASS_TYPE,FRAME_TYPE,RE_D_SPH,RE_N_SPH,RE_CYL,RE_AXIS,RE_D_VISION,RE_N_VISION,LE_D_SPH,LE_N_SPH,LE_CYL,LE_AXIS,LE_D_VISION,LE_N_VISION,ORDER_DATE FROM OPTICAL_SHOP WHERE FITTED='No' AND OD='ORDER' AND ORDER_DATE=CONVERT(DATETIME,'" & Me.DTPOrderDate.Value.Date.Year & "-" & Me.DTPOrderDate.Value.Date.Month & "-" & Me.DTPOrderDate.Value.Date.Day & " 12:00:00 AM',120)ORDER BY DELIVERY_TIME"
            Else
                SQL = "SELECT DELIVERY_TIME,OPTICALSHOP,PATIENT_TYPE,ORDER_NO,PRD_COMPLETE,REG_NO,PATIENT_NAME,GLASS_TYPE,FRAME_TYPE,RE_D_SPH,RE_N_SPH,RE_CYL,RE_AXIS,RE_D_VISION,RE_N_VISION,LE_D_SPH,LE_N_SPH,LE_CYL,LE_AXIS,LE_D_VISION,LE_N_VISION,ORDER_DATE FROM OPTICAL_SHOP WHERE FITTED='No' AND OD='ORDER' AND ORDER_NO=@ORDER_NO AND ORDER_DATE=CONVERT(DATETIME,'" & Me.DTPOrderDate.Value.Date.Year & "-" & Me.DTPOrderDate.Value.Date.Month & "-" & Me.DTPOrderDate.Value.Date.Day & " 12:00:00 AM',120)"
            End If
            Dim da As New SqlDataAdapter(SQL, ConOptical)
            If Trim(TxtOrderNo.Text) <> "" Then
                ' The parameter is added only in the branch whose SQL contains @ORDER_NO.
                da.SelectCommand.Parameters.AddWithValue("@ORDER_NO", Me.TxtOrderNo.Text)
            End If
            Dim ds As New DataSet
            ds.Clear()
            da.Fill(ds, "OPTICAL_SHOP")
            Me.DataGridView1.DataSource = ds
            Me.DataGridView1.DataMember = "OPTICAL_SHOP"
            Me.Lbl_Total.Text = ds.Tables("OPTICAL_SHOP").Rows.Count
            ' These header and width changes look columns up by name, so each name must stay in
            ' both SELECT lists above.
            Me.DataGridView1.Columns("PRD_COMPLETE").HeaderText = "PREPARE"
            Me.DataGridView1.Columns("GLASS_TYPE").HeaderText = "GLASS"
            Me.DataGridView1.Columns("FRAME_TYPE").HeaderText = "FRAME"
            Me.DataGridView1.Columns("FRAME_TYPE").Width = 200
            Me.DataGridView1.Columns("DELIVERY_TIME").Width = 120
            Me.DataGridView1.Columns("ORDER_NO").Width = 70
            Me.DataGridView1.Columns("PATIENT_NAME").Width = 200
            ' This runs after binding because the counts are read from the grid rows, not from the
            ' data set.
            get_prepared_unprepared()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Counts grid rows by their PRD_COMPLETE text. For rows holding "YES", "NO" and an empty
    ''' value, the result is Prepared 1 and Unprepared 1, because values that are neither are not
    ''' counted.
    ''' </summary>
    Private Sub get_prepared_unprepared()
        LblPrepared.Text = 0
        LblUnprepared.Text = 0
        For i As Int16 = 0 To Me.DataGridView1.RowCount - 1
            ' The grid's blank new-entry row, if present, has no data and is skipped.
            If Me.DataGridView1.Rows(i).IsNewRow Then Continue For
            If Trim(Convert.ToString(Me.DataGridView1.Rows(i).Cells("PRD_COMPLETE").Value)) = "YES" Then
                ' The label text is converted to a number, incremented and written back, so the
                ' label doubles as the counter.
                Me.LblPrepared.Text = Me.LblPrepared.Text + 1
            ElseIf Trim(Convert.ToString(Me.DataGridView1.Rows(i).Cells("PRD_COMPLETE").Value)) = "NO" Then
                Me.LblUnprepared.Text = Me.LblUnprepared.Text + 1
            End If
        Next
    End Sub
    Private Sub OrderStatus_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The batch returns two result sets. Fill names the first OPTICAL_AUTHORITY_MASTER and
        ' names the second by appending 1, which is why the fitter list is read below as
        ' Tables(1).
        SQL = "SELECT ORDER_STATUS FROM OPTICAL_AUTHORITY_MASTER WHERE OPERATOR_CODE=@OPERATOR_CODE 
        SELECT FITTER_CODE,FITTER_NAME FROM FITTER_MASTER WHERE ACTIVE='Y'
        ORDER BY FITTER_NAME"
        Dim DA As New SqlDataAdapter(SQL, ConOptical)
        DA.SelectCommand.Parameters.AddWithValue("@OPERATOR_CODE", CStr(USERCODE))
        Dim DS As New DataSet
        DA.Fill(DS, "OPTICAL_AUTHORITY_MASTER")
        If DS.Tables("OPTICAL_AUTHORITY_MASTER").Rows.Count <> 0 Then
            ' The prepare group is enabled only when the flag trims to "True". Otherwise its
            ' Enabled state is left unchanged.
            If Trim(DS.Tables("OPTICAL_AUTHORITY_MASTER").Rows(0)("ORDER_STATUS")) = "True" Then
                GrbPrepare.Enabled = True
            End If
        End If
        CmbFitterName.DataSource = DS.Tables(1)
        CmbFitterName.ValueMember = "FITTER_CODE"
        CmbFitterName.DisplayMember = "FITTER_NAME"
        DS = Nothing
        DA = Nothing
    End Sub

    Private Sub TextBox1_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtOrderNoPrepare.KeyUp
        ' Clearing the box empties the preview grid instead of querying with a blank order number.
        If Trim(TxtOrderNoPrepare.Text) = "" Then
            Me.DataGridView3.DataSource = Nothing
            Exit Sub
        End If
        Try
            ' This runs on every key release, so the preview follows the text as it is typed. It
            ' uses the prepare section's own date picker.
            SQL = "SELECT OPTICALSHOP,PATIENT_TYPE,REG_NO,PATIENT_NAME,GLASS_TYPE,FRAME_TYPE,RE_D_SPH,RE_N_SPH,RE_CYL,RE_AXIS,RE_D_VISION,RE_N_VISION,LE_D_SPH,LE_N_SPH,LE_CYL,LE_AXIS,LE_D_VISION,LE_N_VISION FROM OPTICAL_SHOP WHERE OD='ORDER' AND ORDER_NO=@ORDER_NO AND ORDER_DATE=CONVERT(DATETIME,'" & Me.DTPOrderDatePrepare.Value.Date.Year & "-" & Me.DTPOrderDatePrepare.Value.Date.Month & "-" & Me.DTPOrderDatePrepare.Value.Date.Day & " 12:00:00 AM',120)"
            Dim Da As New SqlDataAdapter(SQL, ConOptical)
            Da.SelectCommand.Parameters.AddWithValue("@ORDER_NO", TxtOrderNoPrepare.Text)
            Dim Ds As New DataSet

            Da.Fill(Ds, "OPTICAL_SHOP")
            Me.DataGridView3.DataSource = Ds.Tables("OPTICAL_SHOP")
            Da = Nothing
            Ds = Nothing
            ' The columns exist only after the table is bound, so widths are set after DataSource.
            Me.DataGridView3.Columns("PATIENT_NAME").Width = 200
            Me.DataGridView3.Columns("FRAME_TYPE").Width = 200
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub OrderStatus_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub CmbFitterName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbFitterName.SelectedIndexChanged
        ' Shows the code of the chosen fitter, which is the value later saved by the prepare
        ' update.
        Me.LblFitterCode.Text = CmbFitterName.SelectedValue.ToString
    End Sub
End Class
