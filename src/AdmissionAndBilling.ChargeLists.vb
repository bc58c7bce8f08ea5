' Fills and maintains the charge side of the admission and billing form: charge-type and
' charge-head lists read from the master tables and filtered by the admission, OPD or all-charges
' radio buttons, a picked facility rate added to the charge grid, and discount, payment-type,
' room-availability and associated-condition handling. The charge-list queries add one column for
' each ROOM row in DSRoomTypeSurgeryDescription, so that dataset must be loaded before either list
' loader runs. Most queries are built in the shared SQL field and run on ConSNC; ReturnQueryValue
' reads whatever SQL holds when it is called. Adding or removing charge-grid rows updates the Save
' button.
Imports System.Data.SqlClient

Partial Public Class AdmissionAndBilling
    Inherits System.Windows.Forms.Form

    'Variable Declaration For Charge List

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        ClearData()
    End Sub

    ''' <summary>
    ''' Builds the charge-type query with one column per ROOM row, then UNION ALLs a placeholder row
    ''' with code 0 and one 0 per room column, so both halves have the same column count. Example:
    ''' ROOM rows A and B give "SELECT CODE,CHARGE_TYPE,A,B,CHARGE_NATURE,..." and "SELECT
    ''' 0,'---SELECT CHARGE---',0,0,'','','',''".
    ''' </summary>
    Public Sub LoadChargeList()
        SQL = "SELECT CODE,CHARGE_TYPE,"
        For Each ROW As DataRow In DSRoomTypeSurgeryDescription.Tables(0).Rows
            If ROW("COLUMN_TYPE") = "ROOM" Then SQL = SQL & ROW("COLUMN_NAME") & ","
        Next
        SQL = SQL & "CHARGE_NATURE,DESCRIPTION_AVAILABLE,MULTIPLY,MULTIPLY_UNIT FROM CHARGE_TYPE_MASTER WHERE ACTIVE='Y' "
        ' Admission limits the list to MOD4 charges and OPD to MOD2; the all-charges button adds
        ' no nature filter.
        If RdbAdmissionCharge.Checked = True Then
            SQL = SQL & "AND CHARGE_NATURE='MOD4' "
        ElseIf RdbOPDCharge.Checked = True Then
            SQL = SQL & "AND CHARGE_NATURE='MOD2' "
        End If
        SQL = SQL & "UNION ALL SELECT 0,'---SELECT CHARGE---',"
        For Each ROW As DataRow In DSRoomTypeSurgeryDescription.Tables(0).Rows
            If ROW("COLUMN_TYPE") = "ROOM" Then SQL = SQL & "0,"
        Next
        SQL = SQL & "'','','','' ORDER BY CHARGE_TYPE"
        ADPChargeList = New SqlDataAdapter(SQL, ConSNC)
        DSChargeList = New DataSet
        DSChargeList.Clear()
        ADPChargeList.Fill(DSChargeList, "ChargeDetail")
        CmbChargeType.DisplayMember = "CHARGE_TYPE"
        CmbChargeType.ValueMember = "CODE"
        CmbChargeType.DataSource = DSChargeList.Tables(0)
        ' Reloads the head list with the same nature filter, so heads and charges stay in step.
        ChargeHead()
    End Sub

    ''' <summary>
    ''' Lists only the heads used by active charges of the chosen nature, plus a '---All---' row
    ''' with code 0 that LoadChargeListByChargeHead reads as no head filter.
    ''' </summary>
    Public Sub ChargeHead()
        SQL = "SELECT DISTINCT H.CODE,H.CHARGE_HEAD FROM CHARGE_TYPE_MASTER C,CHARGE_HEAD_MASTER H WHERE C.ACTIVE='Y'  AND C.CHARGE_HEAD_CODE=H.CODE "
        If RdbAdmissionCharge.Checked = True Then
            SQL = SQL & "AND C.CHARGE_NATURE='MOD4' "
        ElseIf RdbOPDCharge.Checked = True Then
            SQL = SQL & "AND C.CHARGE_NATURE='MOD2' "
        End If
        SQL = SQL & "UNION ALL SELECT 0,'---All---' ORDER BY H.CHARGE_HEAD"
        ADPChargeHead = New SqlDataAdapter(SQL, ConSNC)
        DSChargeHead = New DataSet
        DSChargeHead.Clear()
        ADPChargeHead.Fill(DSChargeHead, "ChargeHead")
        CmbChargeHead.DataSource = DSChargeHead.Tables(0)
        CmbChargeHead.DisplayMember = "CHARGE_HEAD"
        CmbChargeHead.ValueMember = "CODE"
    End Sub

    ''' <summary>
    ''' Each of the three radio buttons reloads both lists, so they always match the checked nature.
    ''' </summary>
    Private Sub RdbAllCharge_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdbAllCharge.CheckedChanged
        LoadChargeList()
    End Sub

    Private Sub RdbAdmissionCharge_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdbAdmissionCharge.CheckedChanged
        LoadChargeList()
    End Sub

    Private Sub RdbOPDCharge_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdbOPDCharge.CheckedChanged
        LoadChargeList()
    End Sub

    ''' <summary>
    ''' Both the eye and the condition must be chosen. A BE entry clashes with any RE, LE or BE row
    ''' for the same condition, and an RE or LE entry clashes with the same eye or BE. Example: with
    ''' "RE / X" in the grid, "BE / X" is refused but "LE / X" is added.
    ''' </summary>
    Private Sub BtnAssociatedCondition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAssociatedCondition.Click
        If CmbEyeAssociatedCondition.Text = "" Then
            MessageBox.Show("Plz. Select Associated Eye !", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CmbEyeAssociatedCondition.Focus()
            Exit Sub
        ElseIf CmbAssociatedCondition.Text = "" Then
            MessageBox.Show("Plz. Select Associated Condition !", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CmbAssociatedCondition.Focus()
            Exit Sub
        End If

        For I = 0 To DGVAssociatedCondition.Rows.Count - 1
            If CmbEyeAssociatedCondition.Text = "BE" Then
                If ((DGVAssociatedCondition.Rows(I).Cells("ColEye").Value = CmbEyeAssociatedCondition.Text Or DGVAssociatedCondition.Rows(I).Cells("ColEye").Value = "RE" Or DGVAssociatedCondition.Rows(I).Cells("ColEye").Value = "LE") And DGVAssociatedCondition.Rows(I).Cells("ColCondition").Value = CmbAssociatedCondition.Text) Then
                    MessageBox.Show("Associated Condition '" & CmbAssociatedCondition.Text & "' in '" & CmbEyeAssociatedCondition.Text & "' already added !", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    CmbEyeAssociatedCondition.Focus()
                    Exit Sub
                End If
            Else
                If ((DGVAssociatedCondition.Rows(I).Cells("ColEye").Value = CmbEyeAssociatedCondition.Text Or DGVAssociatedCondition.Rows(I).Cells("ColEye").Value = "BE") And DGVAssociatedCondition.Rows(I).Cells("ColCondition").Value = CmbAssociatedCondition.Text) Then
                    MessageBox.Show("Associated Condition '" & CmbAssociatedCondition.Text & "' in '" & CmbEyeAssociatedCondition.Text & "' already added !", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    CmbEyeAssociatedCondition.Focus()
                    Exit Sub
                End If
            End If
        Next

        ' The row stores the condition's selected value, then the eye text and the condition text.
        DGVAssociatedCondition.Rows.Add(CmbAssociatedCondition.SelectedValue, CmbEyeAssociatedCondition.Text, CmbAssociatedCondition.Text)
    End Sub

    ''' <summary>
    ''' Any exception from the reload is discarded, so the charge list keeps its earlier rows if the
    ''' reload fails.
    ''' </summary>
    Private Sub CmbChargeHead_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbChargeHead.SelectedIndexChanged
        Try
            LoadChargeListByChargeHead()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Same query as LoadChargeList plus an optional head filter. It clears and refills the
    ''' existing DSChargeList, so LoadChargeList must have created it first, and it leaves the head
    ''' list untouched.
    ''' </summary>
    Public Sub LoadChargeListByChargeHead()
        SQL = "SELECT CODE,CHARGE_TYPE,"
        For Each ROW As DataRow In DSRoomTypeSurgeryDescription.Tables(0).Rows
            If ROW("COLUMN_TYPE") = "ROOM" Then SQL = SQL & ROW("COLUMN_NAME") & ","
        Next
        SQL = SQL & "CHARGE_NATURE,DESCRIPTION_AVAILABLE,MULTIPLY,MULTIPLY_UNIT FROM CHARGE_TYPE_MASTER WHERE ACTIVE='Y' "
        If RdbAdmissionCharge.Checked = True Then
            SQL = SQL & "AND CHARGE_NATURE='MOD4' "
        ElseIf RdbOPDCharge.Checked = True Then
            SQL = SQL & "AND CHARGE_NATURE='MOD2' "
        End If
        ' A selected value of 0 is the '---All---' row. Example: head code 5 appends "AND
        ' CHARGE_HEAD_CODE=5 ".
        If CmbChargeHead.SelectedValue <> 0 Then SQL = SQL & "AND CHARGE_HEAD_CODE=" & CmbChargeHead.SelectedValue & " "
        SQL = SQL & "UNION ALL SELECT 0,'---SELECT CHARGE---',"
        For Each ROW As DataRow In DSRoomTypeSurgeryDescription.Tables(0).Rows
            If ROW("COLUMN_TYPE") = "ROOM" Then SQL = SQL & "0,"
        Next
        SQL = SQL & "'','','','' ORDER BY CHARGE_TYPE"
        ADPChargeList = New SqlDataAdapter(SQL, ConSNC)
        DSChargeList.Clear()
        ADPChargeList.Fill(DSChargeList, "ChargeDetail")
        CmbChargeType.DisplayMember = "CHARGE_TYPE"
        CmbChargeType.ValueMember = "CODE"
        CmbChargeType.DataSource = DSChargeList.Tables(0)
    End Sub

    Private Sub CmbAdmittedfor_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbAdmittedfor.KeyDown
        ' Enter runs the same check as leaving the box, without moving focus. Its key press is
        ' suppressed: under Mono a character reaching the box's text drops the picked diagnosis.
        If e.KeyCode = Keys.Enter Then e.SuppressKeyPress = True : CmbAdmittedfor_Leave(New Object, New EventArgs)
    End Sub

    ''' <summary>
    ''' Clicking this label closes the facility panel without adding a charge.
    ''' </summary>
    Private Sub Label7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label7.Click
        GrpbFacilityType.Visible = False
    End Sub

    ''' <summary>
    ''' Adds the current charge at the rate in the second cell of the facility grid's current row.
    ''' The charge is found in DSChargeList by ChargeTypeCode, and ChargeTypeText and ChargeNature
    ''' go into the new grid row.
    ''' </summary>
    Private Sub BtnFacilityOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFacilityOk.Click
        If DGVFacilityType.Rows.Count = 0 Then
            MessageBox.Show("This Package is currently not available !", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CmbChargeType.Focus()
            Exit Sub
        End If

        Dim NewTable As DataTable
        NewTable = DSChargeList.Tables(0).Clone
        Dim ROW1() As DataRow = DSChargeList.Tables(0).Select("CODE='" & ChargeTypeCode & "'", "CODE")

        For Each ROW As DataRow In ROW1
            ' Charges marked MULTIPLY = 'Y' ask for a multiplier. Example: rate 500, input 3 and
            ' unit DAYS give the description "<charge> 500 X 3 DAYS" and an amount of 1500.
            If ROW("MULTIPLY").ToString.Trim = "Y" Then
                NoOfDays = InputBox("Enter Value of Multiply for Charge :", "No of Multiply")
                Try
                    ' Cancelling the prompt or typing non-numeric text makes the conversion fail,
                    ' so nothing is added.
                    NoOfDays = CDbl(NoOfDays)
                Catch ex As Exception
                    Exit Sub
                End Try
                If NoOfDays.Trim = "" Then Exit Sub
                ' A zero multiplier is refused because it would add a zero-amount line.
                If CDbl(NoOfDays.Trim) = 0 Then
                    MessageBox.Show("No. of Multiply value should not be Zero(0) !", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                DGVChargeType.Rows.Add(ChargeTypeText + " " + CStr(CDbl(DGVFacilityType.CurrentRow.Cells(1).Value.ToString.Trim)) + " X " + NoOfDays + " " + ROW("MULTIPLY_UNIT").ToString.Trim, CDbl(DGVFacilityType.CurrentRow.Cells(1).Value.ToString.Trim) * CDbl(NoOfDays), ChargeTypeCode, ChargeNature)
            Else
                ' A charge without a multiplier is added at the facility rate as it stands.
                DGVChargeType.Rows.Add(ChargeTypeText, DGVFacilityType.CurrentRow.Cells(1).Value.ToString.Trim, ChargeTypeCode, ChargeNature)
            End If
        Next
        NewTable = Nothing
        ROW1 = Nothing
        GrpbFacilityType.Visible = False
        ' Totals are recalculated, then focus goes to the charge head if the charge group is
        ' enabled, otherwise to the counter, otherwise to payment type.
        CalculateAmount()
        GrbSurgeryDescription.Visible = False
        If GrpbChargeType.Enabled = True Then
            CmbChargeHead.Focus()
        ElseIf CmbCounter.Enabled = True Then
            CmbCounter.Focus()
        Else
            CmbPaymentType.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Clicking any cell of the facility grid confirms that row just as the OK button does.
    ''' </summary>
    Private Sub DGVFacilityType_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVFacilityType.CellClick
        BtnFacilityOk_Click(New Object, New EventArgs)
    End Sub

    Private Sub DGVFacilityType_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DGVFacilityType.KeyPress
        ' Only a key whose character hash code equals the given constant triggers the OK path.
        If e.KeyChar.GetHashCode = 2097184 Then BtnFacilityOk_Click(New Object, New EventArgs)
    End Sub

    Private Sub TxtDiscountAmount_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtDiscountAmount.GotFocus
        ' Highlights the box only when the discount can be edited.
        If TxtDiscountAmount.ReadOnly = False Then TxtDiscountAmount.BackColor = Color.Gainsboro
    End Sub

    ''' <summary>
    ''' Enter is ignored here. Numeric text first recalculates totals, then a nonzero discount at or
    ''' above total minus admission fees is reported. Example: total 2000 and fees 200 reject 1800
    ''' but allow 1799. The entered text is left in place.
    ''' </summary>
    Private Sub TxtDiscountAmount_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtDiscountAmount.KeyUp
        If e.KeyCode = Keys.Enter Then
            Exit Sub
        ElseIf TxtDiscountAmount.Text.Trim <> "" AndAlso IsNumeric(TxtDiscountAmount.Text.Trim) Then
            CalculateAmount()
            If CDbl(TxtDiscountAmount.Text.Trim) >= (CDbl(TxtTotalAmount.Text.Trim) - CDbl(TxtAdmissionFees.Text)) And CDbl(TxtDiscountAmount.Text.Trim) <> 0 Then
                MessageBox.Show("Discount Amount >= Total Amount-Admission Fees is not valid !", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
            End If
        Else
        End If
    End Sub

    ''' <summary>
    ''' Restores the normal colour and recalculates on leaving. For SUBSIDY, focus moves on to the
    ''' authority box.
    ''' </summary>
    Private Sub TxtDiscountAmount_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtDiscountAmount.Leave
        TxtDiscountAmount.BackColor = Color.LightGoldenrodYellow
        CalculateAmount()

        If CmbPaymentType.Text = "SUBSIDY" Then CmbAuthority.Focus()
    End Sub

    ''' <summary>
    ''' Order matters: PaymentTypeSetting locks the discount and recalculates, SUBSIDY then loads
    ''' discount heads from the current charge rows, and grid editing is set last from the payment
    ''' mode.
    ''' </summary>
    Private Sub CmbPaymentType_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbPaymentType.Leave
        PaymentTypeSetting()
        If CmbPaymentType.Text.Trim = "SUBSIDY" Then DiscountHead()
        BillingChargeEditing(CmbPaymentMode.SelectedValue)
    End Sub

    ''' <summary>
    ''' The grid becomes read-only first, so every path that fails a check leaves it locked. It
    ''' becomes editable only for mode PC006 with type CATC001 or CATC003 and when the current user
    ''' has a BILLING CHARGE EDITING row for ADMISSION. Even then the charge-type column stays
    ''' read-only.
    ''' </summary>
    Public Sub BillingChargeEditing(ByVal PaymentMode As String)
        DGVChargeType.ReadOnly = True
        If PaymentMode = "PC006" Then
            If CmbPaymentType.SelectedValue = "CATC001" Or CmbPaymentType.SelectedValue = "CATC003" Then
                SQL = "SELECT USER_CODE FROM AUTHORITY_SETTING_EHMS WHERE MODULE='ADMISSION' AND AUTHORITY='BILLING CHARGE EDITING' AND USER_CODE='" & USERCODE & "'"
                If ReturnQueryValue(ConSNC) <> "" Then
                    DGVChargeType.ReadOnly = False
                    DGVChargeType.Columns("ColChargeType").ReadOnly = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Unbinding first makes sure an empty charge grid leaves no stale heads in the list.
    ''' </summary>
    Public Sub DiscountHead()
        CmbDiscountHead.DataSource = Nothing
        If DGVChargeType.Rows.Count = 0 Then Exit Sub
        SQL = "SELECT DISTINCT H.CODE,H.CHARGE_HEAD FROM CHARGE_TYPE_MASTER C,CHARGE_HEAD_MASTER H WHERE H.CODE=C.CHARGE_HEAD_CODE AND C.CODE IN ("
        Dim Codes As New System.Collections.Generic.List(Of String)
        For Each ROW As DataGridViewRow In DGVChargeType.Rows
            ' Each grid row gets its own parameter name, so codes are passed as values rather than
            ' joined into the SQL. Example: two rows give "IN (@CODE0,@CODE1)" once the trailing
            ' comma is removed.
            SQL = SQL & "@CODE" & Codes.Count & ","
            Codes.Add(ROW.Cells("ColTypeCode").Value.ToString.Trim)
        Next
        SQL = SQL.Remove(SQL.Length - 1, 1)
        SQL = SQL & ")"
        Dim ADP As New SqlDataAdapter(SQL, ConSNC)
        For J As Integer = 0 To Codes.Count - 1
            ADP.SelectCommand.Parameters.AddWithValue("@CODE" & J, Codes(J))
        Next
        Dim DS As New DataSet
        ADP.Fill(DS, "RECORD")
        CmbDiscountHead.DataSource = DS.Tables(0)
        CmbDiscountHead.DisplayMember = "CHARGE_HEAD"
        CmbDiscountHead.ValueMember = "CODE"
        DS = Nothing
        ADP = Nothing
    End Sub


    ''' <summary>
    ''' Every change of payment type recalculates totals straight away.
    ''' </summary>
    Private Sub CmbPaymentType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbPaymentType.SelectedIndexChanged
        CalculateAmount()
    End Sub

    Public Sub PaymentTypeSetting()
        ' Discount entry is locked whenever the payment-type settings are applied.
        TxtDiscountAmount.ReadOnly = True
        If CmbPaymentType.Text.Trim = "SUBSIDY" Then CmbDiscountHead.Focus()
        CalculateAmount()
    End Sub

    ''' <summary>
    ''' Clears the room number, then fills three counts for the chosen type. The type text has its
    ''' quotes doubled before it goes into the SQL.
    ''' </summary>
    Private Sub CmbRoomType_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbRoomType.Leave
        CmbRoomNo.Text = ""
        SQL = "SELECT COUNT(ROOM_NO) FROM CURRENT_ROOM_STATUS WHERE ACTIVE='Y' AND ROOM_TYPE='" & CmbRoomType.Text.Trim.Replace("'", "''") & "'"
        LblTotalRoom.Text = ReturnQueryValue(ConSNC)
        ' Appends to the total-room query, so available rooms are the active rooms of that type
        ' flagged OFC003 whose vacating time is at least RoomHoldMinutes ago.
        SQL = SQL & " AND OCCUPY_FLAG_CODE='OFC003' AND DATEDIFF(MINUTE,VACATING_TIME,GETDATE())>=" & RoomHoldMinutes
        LblAvailableRoom.Text = ReturnQueryValue(ConSNC)

        SQL = "SELECT COUNT(ROOM_NO) FROM CURRENT_ROOM_STATUS WHERE ACTIVE='Y' AND ROOM_TYPE='" & CmbRoomType.Text.Trim.Replace("'", "''") & "'"
        ' Hold count: rooms of the type flagged OFC002.
        SQL = SQL & " AND OCCUPY_FLAG_CODE='OFC002'"
        LblHoldRoom.Text = ReturnQueryValue(ConSNC)

        ' Room numbers offered use the same filter as the available count.
        SQL = "SELECT ROOM_NO FROM CURRENT_ROOM_STATUS WHERE ACTIVE='Y' AND ROOM_TYPE='" & CmbRoomType.Text.Trim.Replace("'", "''") & "' AND OCCUPY_FLAG_CODE='OFC003' AND DATEDIFF(MINUTE,VACATING_TIME,GETDATE())>=" & RoomHoldMinutes & "ORDER BY ROOM_NO"
        Dim ADP As New SqlDataAdapter(SQL, ConSNC)
        Dim DS As New DataSet
        ADP.Fill(DS, "ROOM_NO")
        CmbRoomNo.DataSource = DS.Tables(0)
        CmbRoomNo.DisplayMember = "ROOM_NO"
        DS = Nothing
        ADP = Nothing
    End Sub

    ''' <summary>
    ''' Adding or removing charge rows re-evaluates whether Save is enabled.
    ''' </summary>
    Private Sub DGVChargeType_RowsAdded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles DGVChargeType.RowsAdded
        BtnSaveEnableDisable()
    End Sub

    Private Sub DGVChargeType_RowsRemoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles DGVChargeType.RowsRemoved
        BtnSaveEnableDisable()
    End Sub

End Class
