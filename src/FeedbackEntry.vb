Imports System.Data.SqlClient
''' <summary>
''' Feedback taking: records why a patient sent to the optical shop did not buy spectacles. Each
''' FEEDBACK row carries the sales man and the reasons as 'True'/'False' (MONEY, TIME, QUALITY,
''' COSTLY, OTHER with its text), which SalesManwiseReport and FEEDBACK_REPORT count. When the
''' patient books an order later, Patient_Registration removes his feedback of that day and the day
''' before.
''' </summary>
Public Class FeedbackEntry

    ''' <summary>Shop, patient type and sales man lists, and the operator's shop right, as in StockEntry.</summary>
    Private Sub FeedbackEntry_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The bindings below take DSGlobal.Tables(0), (1) and (2) in the order of these three
        ' SELECTs, so reordering the SELECTs swaps the shop, patient type and sales man lists.
        SQL = "SELECT SHOP_NAME FROM SHOP_MASTER WHERE ACTIVE='Y' ORDER BY SHOP_NAME SELECT PTS_TYPE FROM PTS_MASTER WHERE ACTIVE='Y' ORDER BY PTS_TYPE SELECT CODE,SALESMAN_NAME FROM SALESMAN_MASTER WHERE ACTIVE='Y' ORDER BY SALESMAN_NAME"
        DSGlobalRowsLoad(ConOptical)
        CmbShop.DisplayMember = "SHOP_NAME"
        CmbShop.DataSource = DSGlobal.Tables(0)
        CmbPatientType.DisplayMember = "PTS_TYPE"
        CmbPatientType.DataSource = DSGlobal.Tables(1)
        CmbSalesMan.DisplayMember = "SALESMAN_NAME"
        ' With CODE as the value member, the box shows the name while SelectedValue gives the code
        ' that the save stores as SALESMAN_CODE.
        CmbSalesMan.ValueMember = "CODE"
        CmbSalesMan.DataSource = DSGlobal.Tables(2)
        ' This runs after the shop list is bound, so it works on the loaded shops.
        ApplyShopRight(Me, CmbShop)
    End Sub

    ''' <summary>
    ''' Enter in Reg. No. fetches the registered patient from the hospital's records (SNC); an
    ''' unknown number leaves the details to be typed.
    ''' </summary>
    Private Sub TxtRegNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtRegNo.KeyPress
        ' Only the Enter key (character 13) with a non-blank number starts the lookup; every other
        ' key returns at once and is typed as usual.
        If e.KeyChar <> ChrW(13) Or TxtRegNo.Text.Trim = "" Then Exit Sub
        SQL = "SELECT P.PATIENT_NAME,P.DATE_OF_BIRTH,P.SEX,P.DOOR,D.DISTRICT_NAME FROM PATIENT_REGISTRATION_MASTER P LEFT JOIN DISTRICT_MASTER D ON P.DISTRICT=D.DISTRICT_CODE WHERE P.MR_NO=@MrNo"
        ' The patient master is read through ConSNC, while the feedback itself is saved through
        ' ConOptical.
        Dim Da As New SqlDataAdapter(SQL, ConSNC)
        Da.SelectCommand.Parameters.AddWithValue("@MrNo", TxtRegNo.Text.Trim)
        Dim Dt As New DataTable
        Da.Fill(Dt)
        ' The boxes are not cleared on a miss, so details from an earlier lookup stay on screen.
        If Dt.Rows.Count = 0 Then
            MessageBox.Show("Reg. No. not found", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        TxtName.Text = Dt.Rows(0)("PATIENT_NAME").ToString.Trim
        ' As Patient_Registration counts it: the difference of the calendar years.
        If Not IsDBNull(Dt.Rows(0)("DATE_OF_BIRTH")) Then TxtAge.Text = Date.Today.Year - CDate(Dt.Rows(0)("DATE_OF_BIRTH")).Year
        TxtSex.Text = Dt.Rows(0)("SEX").ToString.Trim
        TxtAddress.Text = Dt.Rows(0)("DOOR").ToString.Trim
        ' Because of the LEFT JOIN, a patient without a matching district comes back with a DBNull
        ' DISTRICT_NAME, which ToString turns into an empty box.
        TxtDistrict.Text = Dt.Rows(0)("DISTRICT_NAME").ToString.Trim
        CmbSalesMan.Focus()
    End Sub

    Private Sub ChkOther_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkOther.CheckedChanged
        ' Unticking Other empties the reason, so a row saved without Other always has an empty
        ' REASON.
        TxtReason.Enabled = ChkOther.Checked
        If Not ChkOther.Checked Then TxtReason.Clear()
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        ' Reg. No. is not required, so a patient whose details were typed by hand is saved with an
        ' empty REG_NO.
        If CmbShop.Text = "" Or CmbPatientType.Text = "" Or CmbSalesMan.Text = "" Or TxtName.Text.Trim = "" Then
            MessageBox.Show("Please Fill Optical Shop, Patient Type, Patient Name and Sales Man", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        ElseIf Not (ChkMoney.Checked Or ChkTime.Checked Or ChkQuality.Checked Or ChkCostly.Checked Or ChkOther.Checked) Then
            MessageBox.Show("Please Select The Reason", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        ElseIf ChkOther.Checked And TxtReason.Text.Trim = "" Then
            MessageBox.Show("Please Fill The Other Reason", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtReason.Focus()
            Exit Sub
        End If
        SQL = "INSERT INTO FEEDBACK(REG_NO,OPTICAL_SHOP,PATIENT_TYPE,PATIENT_NAME,AGE,SEX,VILLEGE_POST,DISTRICT,DATE,SALESMAN_CODE,MONEY,TIME,QUALITY,COSTLY,OTHER,REASON) " &
              "VALUES(@REG_NO,@OPTICAL_SHOP,@PATIENT_TYPE,@PATIENT_NAME,@AGE,@SEX,@VILLEGE_POST,@DISTRICT,@DATE,@SALESMAN_CODE,@MONEY,@TIME,@QUALITY,@COSTLY,@OTHER,@REASON)"
        Dim Cmd As New SqlCommand(SQL, ConOptical)
        Cmd.Parameters.AddWithValue("@REG_NO", TxtRegNo.Text.Trim)
        Cmd.Parameters.AddWithValue("@OPTICAL_SHOP", CmbShop.Text)
        Cmd.Parameters.AddWithValue("@PATIENT_TYPE", CmbPatientType.Text)
        Cmd.Parameters.AddWithValue("@PATIENT_NAME", TxtName.Text.Trim)
        ' Age goes in as the text of the box and may be empty for a typed patient without a birth
        ' date.
        Cmd.Parameters.AddWithValue("@AGE", TxtAge.Text.Trim)
        Cmd.Parameters.AddWithValue("@SEX", TxtSex.Text.Trim)
        Cmd.Parameters.AddWithValue("@VILLEGE_POST", TxtAddress.Text.Trim)
        Cmd.Parameters.AddWithValue("@DISTRICT", TxtDistrict.Text.Trim)
        ' Only the date part of the picker is stored, so all feedback of one day has the same
        ' DATE.
        Cmd.Parameters.AddWithValue("@DATE", DTP1.Value.Date)
        Cmd.Parameters.AddWithValue("@SALESMAN_CODE", CmbSalesMan.SelectedValue.ToString)
        ' The five flags are independent, so one row can hold several reasons as 'True' at once.
        Cmd.Parameters.AddWithValue("@MONEY", ChkMoney.Checked.ToString)
        Cmd.Parameters.AddWithValue("@TIME", ChkTime.Checked.ToString)
        Cmd.Parameters.AddWithValue("@QUALITY", ChkQuality.Checked.ToString)
        Cmd.Parameters.AddWithValue("@COSTLY", ChkCostly.Checked.ToString)
        Cmd.Parameters.AddWithValue("@OTHER", ChkOther.Checked.ToString)
        Cmd.Parameters.AddWithValue("@REASON", TxtReason.Text.Trim)
        ' When SaveRecord returns False, the entries stay on the form so the save can be tried
        ' again.
        If Not SaveRecord(Cmd, "Feedback") Then Exit Sub
        MessageBox.Show("Feedback Successfully Saved", "Ok", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' Clearing reuses the Clear button's handler; the shop, patient type, sales man and date
        ' keep their values for the next entry.
        BtnClear_Click(Nothing, Nothing)
    End Sub

    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        For Each T As TextBox In {TxtRegNo, TxtName, TxtAge, TxtSex, TxtAddress, TxtDistrict, TxtReason}
            T.Clear()
        Next
        ' Unticking ChkOther also fires its CheckedChanged handler, which disables the reason box
        ' again.
        For Each C As CheckBox In {ChkMoney, ChkTime, ChkQuality, ChkCostly, ChkOther}
            C.Checked = False
        Next
        TxtRegNo.Focus()
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
