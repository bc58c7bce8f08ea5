''' <summary>
''' Windows form that searches inpatient admissions by the chosen filters, shows the matches in a
''' grid and totals them into summary labels. Load fills the filter combo boxes from one batch
''' query, and choosing a room type reloads the room numbers. Submit builds one UNION ALL query: one
''' branch returns patients not yet received and the other returns received patients with the
''' receiving operator. Both branches share one WHERE fragment and one parameter list. A second
''' query then fills SURGERY_DONE, the labels are tallied, and the form switches to the result tab;
''' Back returns to the filter tab.
''' </summary>
Public Class WardPatientsReport

    Private Sub ChangePatientStatus_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Four SELECTs run as one batch, and each adds an '--ALL--' row with UNION ALL. Fill
        ' creates one table per statement in batch order, so Tables(0) to Tables(3) below must
        ' stay in this order.
        SQL = "SELECT ROOM_TYPE FROM ROOM_MASTER WHERE ACTIVE='Y' UNION ALL SELECT '--ALL--' ORDER BY ROOM_TYPE " & _
                "SELECT PATIENT_STATUS FROM PATIENT_STATUS_MASTER WHERE ACTIVE='Y' UNION ALL SELECT '--ALL--' ORDER BY PATIENT_STATUS " & _
                "SELECT OPERATOR_CODE,OPERATOR_NAME FROM OPERATOR_MASTER WHERE ACTIVE='Y' UNION ALL SELECT 'ALL','--ALL--' ORDER BY OPERATOR_NAME "
        ' The patient-type '--ALL--' row has CODE 0, which BtnSubmit_Click reads through
        ' SelectedValue to mean no patient-type filter.
        SQL += "SELECT CODE,PARTY FROM PROJECT_PARTY_MASTER WHERE ACTIVE='Y'
        UNION ALL
        SELECT 0,'--ALL--'
        ORDER BY PARTY "
        Dim adp As New SqlClient.SqlDataAdapter(SQL, ConCALLALIO)
        Dim dsTemp As New DataSet
        adp.Fill(dsTemp)
        ' CmbRoomNo is not filled here; CmbRoomType_SelectedIndexChanged fills it whenever the
        ' room type selection changes.
        CmbRoomType.DataSource = dsTemp.Tables(0)
        CmbRoomType.DisplayMember = "ROOM_TYPE"

        CmbPatientStatus.DataSource = dsTemp.Tables(1)
        CmbPatientStatus.DisplayMember = "PATIENT_STATUS"

        CmbReceiveBy.DataSource = dsTemp.Tables(2)
        CmbReceiveBy.DisplayMember = "OPERATOR_NAME"
        CmbReceiveBy.ValueMember = "OPERATOR_CODE"

        CmbPatientType.DataSource = dsTemp.Tables(3)
        CmbPatientType.DisplayMember = "PARTY"
        CmbPatientType.ValueMember = "CODE"

        dsTemp = Nothing
        adp = Nothing

        ' Admitted is the default mode; RdbAdmittedPatients_CheckedChanged sets the date filter
        ' for it.
        RdbAdmittedPatients.Checked = True
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub BtnSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSubmit.Click
        ' The range check runs even when ChkAgefilter is off; toggling that box resets both values
        ' to 0, which passes.
        If NudAgeFrom.Value > NudTo.Value Then
            MessageBox.Show("Age from value > to Age To value is not allowed !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        MDIEHMS.TSSLblWorking.Visible = True
        MDIEHMS.StatusStrip.Refresh()
        DGVPatientDetail.DataSource = Nothing
        Dim Where As String = ""
        Dim Params As New List(Of SqlClient.SqlParameter)
        ' The column list depends on the filters: a column is added only when its filter does not
        ' already fix the value, e.g. ROOM_TYPE only for '--ALL--' and CAMP_CODE only when the
        ' camp box is empty. The second SELECT must add the same columns in the same order, or the
        ' UNION ALL fails.
        SQL = "SELECT I.MR_NO,I.IPA_NO,P.PATIENT_NAME,P.NEXT_OF_KIN,DATEDIFF(YEAR,P.DATE_OF_BIRTH,I.ADMISSION_DATE) AS AGE,P.SEX,P.DOOR,D.DISTRICT_NAME,I.ADMISSION_DATE"
        If RdbDischargedPatient.Checked Then
            SQL += ",I.DISCHARGE_DATE AS DIS_DATE"
        End If
        If RdbAdmittedPatients.Checked Then
            ' The admission day counts as day one: a patient admitted yesterday gives DATEDIFF 1,
            ' plus 1, so '2 day'.
            SQL += ",CAST(DATEDIFF(DAY,I.ADMISSION_DATE,GETDATE())+1 AS VARCHAR)+' day' AS ADMIT_FROM"
        End If
        If CmbRoomType.Text.Trim = "--ALL--" Then
            SQL += ",I.ROOM_TYPE"
        End If
        If CmbRoomNo.Text.Trim = "--ALL--" Then
            SQL += ",I.ROOM_NO"
        End If
        ' FEES_PAID is this admission's receipts minus its refunds. COALESCE turns an empty sum
        ' into 0, so 500 received and 100 refunded gives 400, and no payments gives 0, which the
        ' tally later counts as free.
        SQL += ",I.EYE,ICD.ICD_DESCRIPTION AS ADMITTED_FOR,(SELECT COALESCE(SUM(C.FEES_PAID),0) FROM CASH_PAID C WHERE C.MODULE_CODE='MOD4' AND C.TRANSACTION_CODE='RECPT' AND C.IPA_NO=I.IPA_NO)-(SELECT COALESCE(SUM(C.FEES_PAID),0) FROM CASH_PAID C WHERE C.MODULE_CODE='MOD4' AND C.TRANSACTION_CODE='REFND' AND C.IPA_NO=I.IPA_NO) AS FEES_PAID"
        If TxtCampCode.Text.Trim = "" Then
            SQL += ",I.CAMP_CODE"
        End If
        If CmbPatientStatus.Text.Trim = "--ALL--" Then
            SQL += ",IPD.PATIENT_STATUS"
        End If
        If RdbAllPatients.Checked Then
            SQL += ",I.DISCHARGE_STATUS"
        End If
        ' First branch: rows whose IN_PATIENT_DETAIL has no RECEIVE_BY. RECEIVE_DATE and
        ' RECEIVE_BY are empty strings, and SURGERY_DONE is a placeholder filled after the query
        ' runs. Joins are written as WHERE conditions, so every later condition starts with AND.
        SQL += ",I.C_AMT AS ADM_AMOUNT,PP.PARTY AS PATIENT_TYPE,'' AS SURGERY_DONE,'' AS RECEIVE_DATE,'' AS RECEIVE_BY FROM IP_ADMISSION I,IN_PATIENT_DETAIL IPD,PATIENT_REGISTRATION_MASTER P,ICD_CODE_MASTER ICD,DISTRICT_MASTER D,PROJECT_PARTY_MASTER PP WHERE I.IPA_NO = IPD.IPA_NO And IPD.RECEIVE_BY IS NULL AND PP.CODE=I.PATIENT_TYPE AND I.MR_NO=P.MR_NO AND I.SURGERY_CODE=ICD.ICD_CODE AND ICD.ICD_TYPE_CODE=I.SURGERY_TYPE_CODE AND D.DISTRICT_CODE=P.DISTRICT "

        ' Where holds the conditions shared by both branches. All patients adds no
        ' discharge-status condition.
        If RdbAdmittedPatients.Checked Then
            Where += "AND I.DISCHARGE_STATUS='ADM' "
        ElseIf RdbDischargedPatient.Checked Then
            Where += "AND I.DISCHARGE_STATUS='DIS' "
        End If
        ' The upper bound is DTP2 plus one day, taken as exclusive, so times on the last chosen day
        ' fall inside the range. For example, 05 to 10 becomes >= 05 AND < 11.
        If ChkDateFilter.Checked Then
            Where += "AND I." & If(RdbDischargedPatient.Checked, "DISCHARGE_DATE", "ADMISSION_DATE") & " >= '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' "
            Where += "AND I." & If(RdbDischargedPatient.Checked, "DISCHARGE_DATE", "ADMISSION_DATE") & " < '" & DTP2.Value.Date.AddDays(1).ToString("MM/dd/yyyy") & "' "
        End If

        ' Text filters are passed as parameters. Each name appears in both branches but is added
        ' to Params only once.
        If TxtCampCode.Text.Trim <> "" Then
            Where += "AND I.CAMP_CODE=@CAMP_CODE "
            Params.Add(New SqlClient.SqlParameter("@CAMP_CODE", TxtCampCode.Text.Trim))
        End If

        If TxtIPANo.Text.Trim <> "" Then
            Where += "AND I.IPA_NO=@IPA_NO "
            Params.Add(New SqlClient.SqlParameter("@IPA_NO", TxtIPANo.Text.Trim))
        End If

        If CmbRoomType.Text.Trim <> "--ALL--" Then
            Where += "AND I.ROOM_TYPE=@ROOM_TYPE "
            Params.Add(New SqlClient.SqlParameter("@ROOM_TYPE", CmbRoomType.Text.Trim))
        End If

        If CmbRoomNo.Text.Trim <> "--ALL--" Then
            Where += "AND I.ROOM_NO=@ROOM_NO "
            Params.Add(New SqlClient.SqlParameter("@ROOM_NO", CmbRoomNo.Text.Trim))
        End If

        If CmbPatientStatus.Text.Trim <> "--ALL--" Then
            Where += "AND IPD.PATIENT_STATUS=@PATIENT_STATUS "
            Params.Add(New SqlClient.SqlParameter("@PATIENT_STATUS", CmbPatientStatus.Text.Trim))
        End If

        ' Uses the same DATEDIFF(YEAR...) expression as the AGE column, so the filter matches the
        ' displayed age. BETWEEN includes both bounds.
        If ChkAgefilter.Checked Then
            Where += "AND DATEDIFF(YEAR,P.DATE_OF_BIRTH,I.ADMISSION_DATE) BETWEEN " & NudAgeFrom.Value & " AND " & NudTo.Value & " "
        End If


        ' SelectedValue holds the party CODE, and 0 is the '--ALL--' row.
        If CmbPatientType.SelectedValue <> 0 Then
            Where += "AND I.PATIENT_TYPE=@PATIENT_TYPE "
            Params.Add(New SqlClient.SqlParameter("@PATIENT_TYPE", CmbPatientType.SelectedValue.ToString))
        End If


        ' Closes the first branch's WHERE.
        SQL += Where

        SQL += "UNION ALL SELECT I.MR_NO,I.IPA_NO,P.PATIENT_NAME,P.NEXT_OF_KIN,DATEDIFF(YEAR,P.DATE_OF_BIRTH,I.ADMISSION_DATE) AS AGE,P.SEX,P.DOOR,D.DISTRICT_NAME,I.ADMISSION_DATE"
        If RdbDischargedPatient.Checked Then
            SQL += ",I.DISCHARGE_DATE AS DIS_DATE"
        End If
        If RdbAdmittedPatients.Checked Then
            SQL += ",CAST(DATEDIFF(DAY,I.ADMISSION_DATE,GETDATE())+1 AS VARCHAR)+' day' AS ADMIT_FROM"
        End If
        If CmbRoomType.Text.Trim = "--ALL--" Then
            SQL += ",I.ROOM_TYPE"
        End If
        If CmbRoomNo.Text.Trim = "--ALL--" Then
            SQL += ",I.ROOM_NO"
        End If
        SQL += ",I.EYE,ICD.ICD_DESCRIPTION AS ADMITTED_FOR,(SELECT COALESCE(SUM(C.FEES_PAID),0) FROM CASH_PAID C WHERE C.MODULE_CODE='MOD4' AND C.TRANSACTION_CODE='RECPT' AND C.IPA_NO=I.IPA_NO)-(SELECT COALESCE(SUM(C.FEES_PAID),0) FROM CASH_PAID C WHERE C.MODULE_CODE='MOD4' AND C.TRANSACTION_CODE='REFND' AND C.IPA_NO=I.IPA_NO) AS FEES_PAID"
        If TxtCampCode.Text.Trim = "" Then
            SQL += ",I.CAMP_CODE"
        End If
        If CmbPatientStatus.Text.Trim = "--ALL--" Then
            SQL += ",IPD.PATIENT_STATUS"
        End If
        If RdbAllPatients.Checked Then
            SQL += ",I.DISCHARGE_STATUS"
        End If
        ' Second branch: received patients, inner-joined to OPERATOR_MASTER on RECEIVE_BY, so only
        ' receivers with an operator row appear. RECEIVE_DATE is converted to text to line up with
        ' the '' in the first branch.
        SQL += ",I.C_AMT AS ADM_AMOUNT,PP.PARTY AS PATIENT_TYPE,'' AS SURGERY_DONE,CONVERT(VARCHAR(25),IPD.RECEIVE_DATE) AS RECEIVE_DATE,O.OPERATOR_NAME AS RECEIVE_BY FROM IP_ADMISSION I,IN_PATIENT_DETAIL IPD,PATIENT_REGISTRATION_MASTER P,ICD_CODE_MASTER ICD,OPERATOR_MASTER O,DISTRICT_MASTER D,PROJECT_PARTY_MASTER PP WHERE I.IPA_NO=IPD.IPA_NO AND O.OPERATOR_CODE=IPD.RECEIVE_BY AND PP.CODE=I.PATIENT_TYPE AND I.MR_NO=P.MR_NO AND I.SURGERY_CODE=ICD.ICD_CODE AND ICD.ICD_TYPE_CODE=I.SURGERY_TYPE_CODE AND D.DISTRICT_CODE=P.DISTRICT "

        ' The receiver filter goes only into this branch, because first-branch rows have no
        ' receiver. So choosing an operator still keeps every unreceived patient.
        If CmbReceiveBy.Text.Trim <> "--ALL--" Then
            SQL += "AND IPD.RECEIVE_BY=@RECEIVE_BY "
            Params.Add(New SqlClient.SqlParameter("@RECEIVE_BY", CmbReceiveBy.SelectedValue.ToString.Trim))
        End If

        SQL += Where

        SQL += "ORDER BY P.PATIENT_NAME"
        Dim adp As New SqlClient.SqlDataAdapter(SQL, ConCALLALIO)
        adp.SelectCommand.Parameters.AddRange(Params.ToArray)
        Dim ds As New DataTable
        Dim dsTemp As New DataTable

        ' The timeout is 300 seconds.
        adp.SelectCommand.CommandTimeout = 300
        adp.Fill(ds)

        ' Skipped on an empty result, because an empty IN () list is invalid SQL.
        If ds.Rows.Count <> 0 Then
            ' Finds which listed admissions have a MEDICAL_RECORD_DTL row with ICD_TYPE_CODE 'T'.
            ' Each IPA_NO is quoted and followed by a comma, and Substring removes the last comma.
            SQL = "SELECT DISTINCT IPA_NO FROM MEDICAL_RECORD_DTL WHERE ICD_TYPE_CODE='T' AND IPA_NO IN ("
            For Each dr As DataRow In ds.Rows
                SQL += "'" & dr.Item("IPA_NO").ToString.Trim & "',"
            Next
            SQL = SQL.Substring(0, SQL.Length - 1)
            SQL += ")"
            adp = New SqlClient.SqlDataAdapter(SQL, ConCALLALIO)
            adp.SelectCommand.CommandTimeout = 300
            adp.Fill(dsTemp)

            For Each dr As DataRow In ds.Rows
                ' Where is reused to hold the count text. Compute counts dsTemp rows for this
                ' IPA_NO: "0" gives NO, and any other count, such as "1", gives YES.
                Where = dsTemp.Compute("COUNT(IPA_NO)", "IPA_NO='" & dr.Item("IPA_NO").ToString.Trim & "'").ToString.Trim
                If Where.Trim = "0" Then
                    dr.Item("SURGERY_DONE") = "NO"
                Else
                    dr.Item("SURGERY_DONE") = "YES"
                End If
            Next
        End If

        DGVPatientDetail.DataSource = ds
        ds = Nothing
        dsTemp = Nothing
        adp = Nothing
        Where = Nothing

        ' The labels are used as numbers through VB's implicit string conversion. For example, +=
        ' 1 on "3" gives 4, which is stored back as "4".
        LblTotalPatient.Text = DGVPatientDetail.Rows.Count
        LblCampPatients.Text = 0
        LblDirectPatients.Text = 0
        LblSurgeryDone.Text = 0
        LblAdmittedPatients.Text = 0
        LblPaidPatients.Text = 0
        LblFreePatients.Text = 0
        LblReceivedPatients.Text = 0
        LblWaitingPatients.Text = 0

        ' Cells are read by name, so each lookup must run only when the query added that column.
        ' CAMP_CODE is read only when the camp box is empty, and DISCHARGE_STATUS only in All
        ' mode. In Discharged mode the admitted count stays 0.
        For Each dr As DataGridViewRow In DGVPatientDetail.Rows
            If TxtCampCode.Text.Trim = "" Then
                If dr.Cells("CAMP_CODE").Value.ToString.Trim <> "" Then LblCampPatients.Text += 1
            Else
                LblCampPatients.Text = LblTotalPatient.Text
            End If
            If RdbAdmittedPatients.Checked Then
                LblAdmittedPatients.Text = LblTotalPatient.Text
            ElseIf RdbAllPatients.Checked Then
                If dr.Cells("DISCHARGE_STATUS").Value.ToString.Trim = "ADM" Then LblAdmittedPatients.Text += 1
            End If
            If dr.Cells("SURGERY_DONE").Value.ToString.Trim = "YES" Then LblSurgeryDone.Text += 1
            ' Free means net fees of exactly zero. Waiting means an empty RECEIVE_BY, which marks
            ' the first-branch rows.
            If dr.Cells("FEES_PAID").Value.ToString.Trim = "0" Then LblFreePatients.Text += 1
            If dr.Cells("RECEIVE_BY").Value.ToString.Trim = "" Then LblWaitingPatients.Text += 1
        Next

        ' Direct, paid and received counts are the complements of camp, free and waiting. For
        ' example, 10 total with 4 camp gives 6 direct.
        LblDirectPatients.Text = LblTotalPatient.Text - LblCampPatients.Text
        LblPaidPatients.Text = LblTotalPatient.Text - LblFreePatients.Text
        LblReceivedPatients.Text = LblTotalPatient.Text - LblWaitingPatients.Text

        DGVPatientDetail.Columns("ADM_AMOUNT").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DGVPatientDetail.Columns("FEES_PAID").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' Shows the result tab and maps Esc to BtnClose. Focusing BtnBack raises BtnBack_Enter,
        ' which colors the unreceived rows.
        TabControl1.SelectedIndex = 1
        Me.CancelButton = BtnClose
        BtnBack.Focus()
        MDIEHMS.TSSLblWorking.Visible = False
    End Sub

    ''' <summary>
    ''' Returns to the filter tab, and Esc maps to BtnExit again.
    ''' </summary>
    Private Sub BtnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBack.Click
        TabControl1.SelectedIndex = 0
        Me.CancelButton = BtnExit
        BtnSubmit.Focus()
    End Sub

    Private Sub ChangePatientStatus_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Me.WindowState = FormWindowState.Maximized
        RdbAdmittedPatients.Focus()
    End Sub

    ''' <summary>
    ''' Loads room numbers of active rooms in active room types, plus '--ALL--'. The parameter is
    ''' always added but appears in the SQL only when a specific type is chosen.
    ''' </summary>
    Private Sub CmbRoomType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbRoomType.SelectedIndexChanged
        SQL = "SELECT C.ROOM_NO FROM ROOM_MASTER R,CURRENT_ROOM_STATUS C WHERE R.ACTIVE='Y' AND C.ACTIVE='Y' AND C.ROOM_TYPE=R.ROOM_TYPE "
        If CmbRoomType.Text.Trim <> "--ALL--" Then
            SQL += "AND R.ROOM_TYPE=@ROOM_TYPE "
        End If
        SQL += "UNION ALL SELECT '--ALL--' ORDER BY C.ROOM_NO"
        Dim adp As New SqlClient.SqlDataAdapter(SQL, ConCALLALIO)
        adp.SelectCommand.Parameters.AddWithValue("@ROOM_TYPE", CmbRoomType.Text.Trim)
        Dim ds As New DataSet
        adp.Fill(ds, "ROOM_NO")
        CmbRoomNo.DataSource = ds.Tables(0)
        CmbRoomNo.DisplayMember = "ROOM_NO"
        ds = Nothing
        adp = Nothing
    End Sub

    ''' <summary>
    ''' Shared by both date-mode radios. In Admitted mode the date filter is optional and starts
    ''' off; in Discharged and All modes it is forced on and locked. The label names the date column
    ''' being filtered.
    ''' </summary>
    Private Sub RdbAdmittedPatients_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdbAdmittedPatients.CheckedChanged
        LblDateFrom.Text = "Admission Date from:"
        If RdbAdmittedPatients.Checked Then
            ChkDateFilter.Enabled = True
            ChkDateFilter.Checked = False
        ElseIf RdbDischargedPatient.Checked Then
            ChkDateFilter.Enabled = False
            ChkDateFilter.Checked = True
            LblDateFrom.Text = "Discharge Date from:"
        Else
            ChkDateFilter.Enabled = False
            ChkDateFilter.Checked = True
        End If
    End Sub

    Private Sub ChkDateFilter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkDateFilter.CheckedChanged
        If ChkDateFilter.Checked Then
            DTP1.Enabled = True
            DTP2.Enabled = True
        Else
            DTP1.Enabled = False
            DTP2.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Colors unreceived rows blue. It runs after each sort and, through BtnBack_Enter, after each
    ''' submit.
    ''' </summary>
    Private Sub DGVPatientDetail_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGVPatientDetail.Sorted
        For Each dr As DataGridViewRow In DGVPatientDetail.Rows
            If dr.Cells("RECEIVE_BY").Value.ToString.Trim = "" Then
                DGVPatientDetail.Rows(dr.Index).DefaultCellStyle.ForeColor = Color.Blue
            End If
        Next
    End Sub

    Private Sub BtnBack_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnBack.Enter
        DGVPatientDetail_Sorted(New Object, New EventArgs) : Exit Sub
    End Sub

    ''' <summary>
    ''' The export title includes the date range only when the date filter is on.
    ''' </summary>
    Private Sub BtnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExport.Click
        FormName = "WardPatientReport"
        If ChkDateFilter.Checked Then
            Export("Ward Patients Report, Date During : " & DTP1.Value.Date & " To : " & DTP2.Value.Date)
        Else
            Export("Ward Patients Report")
        End If
    End Sub

    Private Sub RdbDischargedPatient_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdbDischargedPatient.CheckedChanged
        RdbAdmittedPatients_CheckedChanged(New Object, New EventArgs) : Exit Sub
    End Sub

    ''' <summary>
    ''' Each toggle resets both ages to 0, so the range starts at 0 to 0 and passes the submit
    ''' check.
    ''' </summary>
    Private Sub ChkAgefilter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkAgefilter.CheckedChanged
        NudAgeFrom.Value = 0
        NudTo.Value = 0
        If ChkAgefilter.Checked Then
            NudAgeFrom.Enabled = True
            NudTo.Enabled = True
        Else
            NudAgeFrom.Enabled = False
            NudTo.Enabled = False
        End If

    End Sub
End Class
