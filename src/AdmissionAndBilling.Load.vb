' Loads the admission and billing form. If either printer setting is missing, it closes the form
' and opens the printer settings dialog. Otherwise it reads control values and builds a
' surgery-charge query from the column names stored in a master table. One batched query then
' fills every lookup combo, each bound by its result index. Focusing the diagnosis combo sets the
' shared AdmittedFor flag, and CataractPatientDetail clears it once the cataract dialog closes.
Imports System.Data.SqlClient
Partial Public Class AdmissionAndBilling
    Inherits System.Windows.Forms.Form

    Private WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Private WithEvents OvalShape4 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Private WithEvents OvalShape3 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Private WithEvents OvalShape2 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Private WithEvents OvalShape1 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Private WithEvents ShapeContainer2 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Private WithEvents OvalShape5 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Private WithEvents OvalShape6 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Private WithEvents OvalShape7 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Private WithEvents OvalShape8 As Microsoft.VisualBasic.PowerPacks.OvalShape

    Public Sub AdmissionAndBilling_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Both printer checks run before any database work, so a form with no printer configured
        ' never loads data.
        AdmissionPaperPrinter = ReturnSoftwareSetting("[EYE PATIENT ADMISSION PRINTER]")
        If AdmissionPaperPrinter = "" Then
            ' Both forms are closed before the settings dialog opens. Disposing the default
            ' PrinterSettingOption instance first means ShowDialog gets a fresh instance rather
            ' than a disposed one. Exit Sub stops all further loading.
            AdmissionMrNoEntering.Close()
            Me.Close()
            PrinterSettingOption.Dispose()
            PrinterSettingOption.ShowDialog()
            Exit Sub
        End If
        BillingReceiptPrinter = ReturnSoftwareSetting("[BILLING RECEIPT PRINTER]")
        If BillingReceiptPrinter = "" Then
            AdmissionMrNoEntering.Close()
            Me.Close()
            PrinterSettingOption.Dispose()
            PrinterSettingOption.ShowDialog()
            Exit Sub
        End If

        ' SQL is assigned just before each ReturnQueryValue call, which receives only the
        ' connection. CInt throws if the RHI value is empty or not numeric.
        SQL = "SELECT CONTROL_VALUE FROM FRONT_END_CONTROL_PARAMETERS WHERE FEPCONTROL_CODE='RHI'"
        RoomHoldMinutes = CInt(ReturnQueryValue(ConCALLALIO))
        SQL = "SELECT COLUMN_NAME,AMOUNT_COLUMN_NAME,COLUMN_TYPE FROM ROOM_TYPE_AND_SURGERY_DESCRIPTION_MASTER WHERE ACTIVE='Y' ORDER BY COLUMN_TYPE,COLUMN_NAME"
        ADPRoomTypeSurgeryDescription = New SqlDataAdapter(SQL, ConCALLALIO)
        ADPRoomTypeSurgeryDescription.Fill(DSRoomTypeSurgeryDescription, "ROOM_DETAIL")
        ' Appends one pair of columns for each active SURGERY DESCRIPTION row. For example, rows
        ' X/X_AMT and Y/Y_AMT give "SELECT CODE,PACKAGE_AMOUNT,X,X_AMT,Y,Y_AMT FROM
        ' CHARGE_DESCRIPTION WHERE ACTIVE='Y'". With no such rows, only CODE and PACKAGE_AMOUNT
        ' are selected.
        SQL = "SELECT CODE,PACKAGE_AMOUNT"
        For Each Row As DataRow In DSRoomTypeSurgeryDescription.Tables(0).Rows
            If Row("COLUMN_TYPE") = "SURGERY DESCRIPTION" Then
                SQL &= "," & Row("COLUMN_NAME") & "," & Row("AMOUNT_COLUMN_NAME")
            End If
        Next
        SQL = SQL & " FROM CHARGE_DESCRIPTION WHERE ACTIVE='Y'"
        ADPSurgeryDescription = New SqlDataAdapter(SQL, ConCALLALIO)
        ADPSurgeryDescription.Fill(DSSurgeryDescription, "CHARGE_DESCRIPTION")

        SQL = "SELECT C.ROOM_TYPE,C.ROOM_NO,F.FLOOR_DESCRIPTION,C.PATIENT_TYPE,C.PACKAGE,C.WARD_TYPE,T.TOILET_DESCRIPTION FROM CURRENT_ROOM_STATUS C,FLOOR_MASTER F,TOILET_TYPE_MASTER T WHERE C.FLOOR_CODE = F.FLOOR_CODE And C.TOILET_TYPE_CODE = T.TOILET_TYPE_CODE AND C.ACTIVE='Y'"
        ADPRoomDetail = New SqlDataAdapter(SQL, ConCALLALIO)
        ADPRoomDetail.Fill(DTRoomDetail)

        ' This one batch returns 24 result sets, and the code below reads them by position
        ' (Tables(0) to Tables(23)). Inserting, removing or reordering a SELECT shifts every later
        ' index. Repeated queries give separately bound combos their own DataTable, so they do not
        ' share one currency position and move together.
        SQL = "SELECT COUNTER_NAME,COUNTER_ID FROM COUNTER_MASTER WHERE ACTIVE='Y' " & _
              "SELECT GETDATE() AS SERVER_DATE " & _
              "SELECT ICD_DESCRIPTION,ICD_CODE FROM ICD_CODE_MASTER WHERE ICD_TYPE_CODE IN ('T','O') UNION ALL SELECT '---SELECT DIAGNOSE---','' ORDER BY ICD_DESCRIPTION " & _
              "SELECT POWER_DESC FROM IOL_POWER_MASTER " & _
              "SELECT ANESTHESIA_CODE,ANESTHESIA_DESCRIPTION FROM ANESTHESIA_TYPE ORDER BY ANESTHESIA_DESCRIPTION " & _
              "SELECT STATUS_CODE,PATIENT_STATUS FROM PATIENT_STATUS_MASTER WHERE ACTIVE='Y' ORDER BY PATIENT_STATUS " & _
              "SELECT DISTINCT C.ROOM_TYPE FROM CURRENT_ROOM_STATUS C,ROOM_MASTER R WHERE C.OCCUPY_FLAG_CODE='OFC003' AND C.ACTIVE='Y' AND R.ACTIVE='Y' AND R.ROOM_TYPE=C.ROOM_TYPE AND DATEDIFF(MINUTE,C.VACATING_TIME,GETDATE())>=" & RoomHoldMinutes & " ORDER BY C.ROOM_TYPE " & _
              "select senile from vision_acuity_master ORDER BY senile " & _
              "select senile from vision_acuity_master ORDER BY senile " & _
              "SELECT CODE,TYPE FROM LENS_STATE_MASTER WHERE ACTIVE='Y' " & _
              "SELECT CODE,TYPE FROM LENS_STATE_MASTER WHERE ACTIVE='Y' " & _
              "select CODE,DESCRIPTION from mr_preop_ass_cond order by description " & _
              "SELECT CATEGORY_CODE,CATEGORY_DESCRIPTION FROM SERVICE_CATEGORY WHERE ADMISSION_ACTIVE='Y' " & _
              "SELECT CODE,AUTHORITY_NAME FROM CASH_AUTHORITY_MASTER WHERE FREE_SUBSIDY='Y' AND ACTIVE='Y' UNION ALL SELECT 0,'' ORDER BY AUTHORITY_NAME " & _
              "SELECT CONTROL_VALUE FROM FRONT_END_CONTROL_PARAMETERS WHERE FEPCONTROL_CODE='ABPSD' " & _
              "SELECT CONTROL_VALUE FROM FRONT_END_CONTROL_PARAMETERS WHERE FEPCONTROL_CODE='APFN' " & _
              "SELECT CONTROL_VALUE FROM FRONT_END_CONTROL_PARAMETERS WHERE FEPCONTROL_CODE='BFN' " & _
              "SELECT ICD_DESCRIPTION,ICD_CODE FROM ICD_CODE_MASTER WHERE ICD_TYPE_CODE IN ('T','O') UNION ALL SELECT '---SELECT DIAGNOSE---','' ORDER BY ICD_DESCRIPTION " & _
              "SELECT CONTROL_VALUE FROM FRONT_END_CONTROL_PARAMETERS WHERE FEPCONTROL_CODE='CQP' AND CONTROL_VALUE='On' " & _
              "SELECT PAYMODE_CODE,DESCRIPTION FROM MODE_OF_PAYMENT WHERE BILL_FLAG='Y' " & _
              "SELECT CODE,PARTY FROM PROJECT_PARTY_MASTER WHERE ACTIVE='Y' " & _
              "SELECT CODE,CHARGE_NATURE FROM CHARGE_TYPE_MASTER WHERE CHARGE_TYPE='ADMISSION CHARGE' "
        SQL = SQL & "SELECT ID_PROOF_CODE,ID_PROOF_TYPE FROM ID_PROOF_MASTER WHERE ACTIVE='Y' "
        SQL = SQL & "SELECT CODE,AUTHORITY_NAME FROM CASH_AUTHORITY_MASTER WHERE WithoutAadhar='Y' AND ACTIVE='Y' UNION ALL SELECT 0,'' ORDER BY AUTHORITY_NAME "
        ' The ICD result set is the same for the single-value combo and the grid column. Each gets
        ' its own copy (tables 2 and 17).
        Dim ADPMaster As New SqlDataAdapter(SQL, ConCALLALIO)
        Dim DSMaster As New DataSet
        ' The timeout is raised to 300 seconds because the whole batch runs as one command.
        ADPMaster.SelectCommand.CommandTimeout = 300
        ADPMaster.Fill(DSMaster, "MasterDetails")

        CmbCounter.DataSource = DSMaster.Tables(0)
        CmbCounter.DisplayMember = "COUNTER_NAME"
        CmbCounter.ValueMember = "COUNTER_ID"

        ' .Date drops the time of day from the server clock.
        ServerDate = CDate(DSMaster.Tables(1).Rows(0)("SERVER_DATE")).Date

        CmbAdmittedfor.DataSource = DSMaster.Tables(2)
        CmbAdmittedfor.DisplayMember = "ICD_DESCRIPTION"
        CmbAdmittedfor.ValueMember = "ICD_CODE"

        ColCmbAdmittedfor.DataSource = DSMaster.Tables(17)
        ColCmbAdmittedfor.DisplayMember = "ICD_DESCRIPTION"
        ColCmbAdmittedfor.ValueMember = "ICD_CODE"

        CmbIOLPower.DataSource = DSMaster.Tables(3)
        CmbIOLPower.DisplayMember = "POWER_DESC"
        CmbIOLPower.Text = ""

        CmbPatientStatus.DataSource = DSMaster.Tables(5)
        CmbPatientStatus.DisplayMember = "PATIENT_STATUS"
        CmbPatientStatus.ValueMember = "STATUS_CODE"
        CmbPatientStatus.Text = "OK"

        CmbRoomType.DataSource = DSMaster.Tables(6)
        CmbRoomType.DisplayMember = "ROOM_TYPE"

        CmbVisionRE.DataSource = DSMaster.Tables(7)
        CmbVisionRE.DisplayMember = "senile"

        CmbVisionLE.DataSource = DSMaster.Tables(8)
        CmbVisionLE.DisplayMember = "senile"

        CmbStatRE.DataSource = DSMaster.Tables(9)
        CmbStatRE.DisplayMember = "TYPE"
        CmbStatRE.ValueMember = "CODE"

        CmbStatLE.DataSource = DSMaster.Tables(10)
        CmbStatLE.DisplayMember = "TYPE"
        CmbStatLE.ValueMember = "CODE"

        CmbAssociatedCondition.DataSource = DSMaster.Tables(11)
        CmbAssociatedCondition.DisplayMember = "DESCRIPTION"
        CmbAssociatedCondition.ValueMember = "CODE"

        CmbPaymentType.DataSource = DSMaster.Tables(12)
        CmbPaymentType.DisplayMember = "CATEGORY_DESCRIPTION"
        CmbPaymentType.ValueMember = "CATEGORY_CODE"

        CmbAuthority.DataSource = DSMaster.Tables(13)
        CmbAuthority.DisplayMember = "AUTHORITY_NAME"
        CmbAuthority.ValueMember = "CODE"

        ' Tables 14 to 16 must each return at least one row. Otherwise Rows(0) throws.
        AdmissionAndBillingFileDirectory = DSMaster.Tables(14).Rows(0)(0).ToString.Trim
        AdmissionSlipFileName = DSMaster.Tables(15).Rows(0)(0).ToString.Trim
        BillingSlipFileName = DSMaster.Tables(16).Rows(0)(0).ToString.Trim
        ' Table 18 has a row only when the CQP value is exactly 'On', so any other value turns the
        ' cataract quality flag off.
        If DSMaster.Tables(18).Rows.Count <> 0 Then CataractQualityProject = True Else CataractQualityProject = False

        CmbPaymentMode.DataSource = DSMaster.Tables(19)
        CmbPaymentMode.ValueMember = "PAYMODE_CODE"
        CmbPaymentMode.DisplayMember = "DESCRIPTION"

        CmbPatientType.DataSource = DSMaster.Tables(20)
        CmbPatientType.DisplayMember = "PARTY"
        CmbPatientType.ValueMember = "CODE"

        ' Needs at least one charge type row for ADMISSION CHARGE. Only the first row is used.
        AdmissionChargeCode = DSMaster.Tables(21).Rows(0)("CODE").ToString.Trim
        AdmissionChargeModuleCode = DSMaster.Tables(21).Rows(0)("CHARGE_NATURE").ToString.Trim

        CmbIDProof.DataSource = DSMaster.Tables(22)
        CmbIDProof.DisplayMember = "ID_PROOF_TYPE"
        CmbIDProof.ValueMember = "ID_PROOF_CODE"

        CmbAadharAuthority.DataSource = DSMaster.Tables(23)
        CmbAadharAuthority.DisplayMember = "AUTHORITY_NAME"
        CmbAadharAuthority.ValueMember = "CODE"

        ' The combos still hold their tables through DataSource, so dropping these references does
        ' not unbind them.
        DSMaster = Nothing
        ADPMaster = Nothing

        SQL = "SELECT CONTROL_VALUE FROM FRONT_END_CONTROL_PARAMETERS WHERE FEPCONTROL_CODE='CCTM'"
        CreditCardTransactionMode = ReturnQueryValue(ConCALLALIO)
        SQL = "SELECT CONTROL_VALUE FROM FRONT_END_CONTROL_PARAMETERS WHERE FEPCONTROL_CODE='CCTP'"
        CreditCardTransactionPercent = ReturnQueryValue(ConCALLALIO)
        SQL = "SELECT CONTROL_VALUE FROM FRONT_END_CONTROL_PARAMETERS WHERE FEPCONTROL_CODE='CCTFC'"
        ' Like the hold minutes, the fixed charge goes through CInt and must be numeric.
        CreditCardTransactionFixCharge = CInt(ReturnQueryValue(ConCALLALIO))

        ' A counter authority row for this user fixes the counter to that value and locks the
        ' combo. With no row, the user may pick any active counter.
        SQL = "SELECT AUTHORITY FROM AUTHORITY_SETTING_EHMS WHERE USER_CODE='" & Replace(USERCODE, "'", "''") & "' AND MODULE='ADM COUNTER'"
        If ReturnQueryValue(ConCALLALIO) <> "" Then
            CmbCounter.SelectedValue = ReturnQueryValue(ConCALLALIO)
            CmbCounter.Enabled = False
        Else
            CmbCounter.Enabled = True
        End If
        CmbAdmissionCategory.SelectedIndex = 0
        ' Runs the counter-change handler once with the selection just set, as if the user had
        ' changed it.
        CmbCounter_SelectedIndexChanged(New Object, New EventArgs)

        ' If the saved setting matches none of the three values, this code checks no radio button.
        If My.Settings.ChargeList = "All" Then
            RdbAllCharge.Checked = True
        ElseIf My.Settings.ChargeList = "Admission" Then
            RdbAdmissionCharge.Checked = True
        ElseIf My.Settings.ChargeList = "OPD Test" Then
            RdbOPDCharge.Checked = True
        End If

        If My.Settings.AccountHeadDisplay = True Then GrpbChargeType.Enabled = True Else GrpbChargeType.Enabled = False
        ' The ID proof handler is likewise run once for the initial selection.
        Call CmbIDProof_SelectedIndexChanged(New Object, New EventArgs)
    End Sub

    ''' <summary>
    ''' Maximizes the form once it is shown. It also repeats the IOL power clearing done in Load, so
    ''' that box is empty when the user first sees it.
    ''' </summary>
    Private Sub AdmissionAndBilling_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.WindowState = Windows.Forms.FormWindowState.Maximized
        CmbIOLPower.Text = ""
    End Sub

    ''' <summary>
    ''' Enlarges the combo to 471 by 450 and brings it to the front so the list can overlap nearby
    ''' controls. The AdmittedFor flag set here stays on until CataractPatientDetail clears it.
    ''' </summary>
    Private Sub CmbAdmittedfor_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbAdmittedfor.GotFocus
        AdmittedFor = True
        CmbAdmittedfor.Size = New Size(471, 450)
        CmbAdmittedfor.BringToFront()
    End Sub

    ''' <summary>
    ''' Passes the chosen diagnosis text to the cataract detail dialog. Because ShowDialog is modal,
    ''' AdmittedFor is reset only after that dialog closes.
    ''' </summary>
    Private Sub CataractPatientDetail()

        CataractDetail.LblSurgery.Text = CmbAdmittedfor.Text.Trim
        CataractDetail.ShowDialog()
        AdmittedFor = False

    End Sub

End Class
