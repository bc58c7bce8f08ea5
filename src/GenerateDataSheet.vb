' Builds a filtered surgical patient data sheet in a grid and exports it. On load, the filter
' combos are given their defaults and the project list is bound. Generating the sheet runs one
' large query filtered by the date range, surgery type, project, camp choice and fee status. It
' then fills in, row by row, whether the other eye was operated and the follow-up date and
' refraction values. Several helpers share the module-level SQL, Temp and DSGlobal values, so each
' SQL text must be set just before the call that uses it.
Imports System.Data.SqlClient

Public Class GenerateDataSheet

    Private Sub CategorywiseAdmissionReport_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub CategorywiseAdmissionReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting the patient type index here also raises its SelectedIndexChanged handler, which
        ' sets whether the camp code box starts out visible.
        Me.CmbSurgeryType.SelectedIndex = 0
        Me.CmbPaidFee.SelectedIndex = 0
        Me.CmbPatientType.SelectedIndex = 0

        ' The extra union row gives CODE 0, which the generate step reads as "no project filter".
        SQL = "SELECT CODE,PARTY FROM PROJECT_PARTY_MASTER WHERE ACTIVE='Y'
        UNION ALL
        SELECT 0,'--- ALL ---'
        ORDER BY PARTY "
        Dim da As New SqlDataAdapter(SQL, ConCALLALIO)
        Dim ds As New DataSet
        da.Fill(ds)
        Me.CmbProjectType.DataSource = ds.Tables(0)
        Me.CmbProjectType.DisplayMember = "PARTY"
        Me.CmbProjectType.ValueMember = "CODE"
        ds = Nothing : da = Nothing

    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub BtnGenerateReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGenerateReport.Click
        ' A single-camp run needs a camp code, because the query compares against @CAMP_CODE.
        If CmbPatientType.Text = "Single Camp" And TxtCampCode.Text.Trim = "" Then
            MessageBox.Show("Sorry: Blank Camp code not allowed !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error) : Exit Sub
        End If
        ' The refresh lets the processing indicator appear before the long query blocks the UI
        ' thread.
        MDINPCB.TSMIProcessing.Visible = True : MDINPCB.ToolStrip.Refresh()

            ' FEES_PAID is the sum of RECPT rows minus the sum of REFND rows for the admission,
            ' with COALESCE making either side 0 when no rows exist. The follow-up, refraction and
            ' ANOTHER_EYE_OPERATED columns start as empty strings so the later passes can fill
            ' them in.
            SQL = "SELECT * FROM(
            SELECT P.MR_NO,M.IPA_NO,P.PATIENT_NAME,P.NEXT_OF_KIN,P.SEX,DATEDIFF(YEAR,P.DATE_OF_BIRTH,M.VISIT_DATE) AS AGE,
            P.POLICE_STATION AS MOB_NO,P.DOOR+','+T.TALUK_NAME+','+D.DISTRICT_NAME+','+S.STATE_NAME AS ADDRESS,
            'General' AS CATEGORY,'Others' AS ID_PROOF_TYPE,'IPA NO.' AS ID_PROOF_NAME,
            LV.DBCS_VA AS VA_LE,RV.DBCS_VA AS VA_RE,'Cataract' AS DIAGNOSE_LE,'Cataract' AS DIAGNOSE_RE,M.EYE,C.TENSIONLE,C.TENSIONRE,C.BP,
            M.VISIT_DATE AS SURGERY_DATE,I.[GROUP] AS TYPE_OF_OPERATION,'CALLALIO'  AS SURGERY_PLACE,
            '' AS FOLLOWUP_DATE,'CALLALIO' AS FOLLOWUP_PLACE,'' AS SPH_RE,'' AS CYL_RE,'' AS	AXIS_RE,'' AS POST_VA_RE,
            '' AS SPH_LE,'' AS CYL_LE,'' AS AXIS_LE,'' AS POST_VA_LE,'Under Scheme' AS OPERATION_EXPENSE,
            'GIA for Cataract - [Amount - Rs.1000] - [Applicable - Cataract]' AS SCHEME,'Treated/Operated' AS ACTION_TAKEN,M.CAMP_CODE,
            '' AS ANOTHER_EYE_OPERATED,
            (SELECT COALESCE(SUM(C.FEES_PAID),0) FROM CASH_PAID C WHERE C.MODULE_CODE='MOD4' 
            AND C.TRANSACTION_CODE='RECPT' AND C.IPA_NO=M.IPA_NO)-
            (SELECT COALESCE(SUM(C.FEES_PAID),0) FROM CASH_PAID C WHERE C.MODULE_CODE='MOD4' 
            AND C.TRANSACTION_CODE='REFND' AND C.IPA_NO=M.IPA_NO) AS FEES_PAID,'N' AS UPLOAD_STATUS 
            FROM PATIENT_REGISTRATION_MASTER P,MEDICAL_RECORD_DTL M,CLINICAL_DETAIL C,
            CLINICAL_DETAIL1 C1,ICD_CODE_MASTER1 I,TALUK_MASTER T,DISTRICT_MASTER D,STATE_MASTER S,
            PATIENT_TYPE_MASTER PM,VISION_ACUITY_MASTER RV,VISION_ACUITY_MASTER LV  
            WHERE P.MR_NO=M.MR_NO AND M.ICD_TYPE_CODE='T' AND M.IPA_NO=C.IPA_NO 
            AND M.ICD_CODE=I.ICD_CODE AND I.ICD_TYPE_CODE='T' AND I.DBCS='Y' AND M.IPA_NO=C1.IPA_NO 
            AND P.DISTRICT=D.DISTRICT_CODE AND P.TALUK=T.TALUK_CODE AND P.STATE=S.STATE_CODE 
            AND PM.IPA_NO=M.IPA_NO AND RV.SENILE=C.PRE_OP AND LV.SENILE=C.PRE_OP1
            AND M.VISIT_DATE BETWEEN '" & Me.DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND '" & Me.DTP2.Value.Date.ToString("MM/dd/yyyy") & "' "
            ' "Cataract" maps to the group code CAT; the other types are used as written.
            SQL &= "AND I.GROUP_CODE='" & IIf(Me.CmbSurgeryType.Text.Trim = "Cataract", "CAT", Me.CmbSurgeryType.Text.Trim) & "' "
            ' SelectedValue is the CODE of the chosen project, so the '--- ALL ---' row (0) skips
            ' this filter.
            If Me.CmbProjectType.SelectedValue <> 0 Then SQL &= "AND PM.PATIENT_TYPE=@PATIENT_TYPE "
            If Me.CmbPatientType.Text = "Base Hospital" Then
                SQL &= "AND M.CAMP_CODE='' "
            ElseIf Me.CmbPatientType.Text = "All Camp" Then
                SQL &= "AND M.CAMP_CODE<>'' "
            ElseIf Me.CmbPatientType.Text = "Single Camp" Then
                SQL &= "AND M.CAMP_CODE=@CAMP_CODE "
            End If
        ' The whole select is wrapped as derived table S, so the paid/free filter can test the
        ' computed FEES_PAID alias.
        SQL &= ")S "
        If Me.CmbPaidFee.Text.Trim = "Paid" Then
            SQL &= "WHERE S.FEES_PAID<>0 "
        ElseIf Me.CmbPaidFee.Text.Trim = "Free" Then
            SQL &= "WHERE S.FEES_PAID=0 "
        End If
        SQL &= "ORDER BY S.SURGERY_DATE,S.PATIENT_NAME "

        Dim da As New SqlDataAdapter(SQL, ConCALLALIO)
        ' The command timeout is 600 seconds, allowing for the correlated fee subqueries.
        Dim ds As New DataSet : da.SelectCommand.CommandTimeout = 600
        ' The patient type parameter is filled from the displayed PARTY text. Both parameters are
        ' added every time, and a parameter with no placeholder in the text goes unused.
        da.SelectCommand.Parameters.AddWithValue("@PATIENT_TYPE", Me.CmbProjectType.Text.Trim)
        da.SelectCommand.Parameters.AddWithValue("@CAMP_CODE", Me.TxtCampCode.Text.Trim)
        da.Fill(ds)

        If ds.Tables(0).Rows.Count <> 0 Then
            ' This step builds an IN list of every returned IPA_NO. The trailing comma is cut off
            ' next, and the rows-exist check ensures the list is never empty.
            SQL = "SELECT DISTINCT IPA_NO,EYE FROM MEDICAL_RECORD_DTL WHERE ICD_TYPE_CODE='T' AND IPA_NO IN ("
            For Each DR As DataRow In ds.Tables(0).Rows
                SQL &= "'" & DR("IPA_NO").ToString.Trim.Replace("'", "''") & "',"
            Next
            SQL = SQL.Substring(0, SQL.Length - 1)
            SQL &= ")"
            DSGlobalRowsLoad(ConCALLALIO)
            For Each DR As DataRow In ds.Tables(0).Rows
                ' Temp counts the treatment records of the same admission whose eye differs from
                ' this row's eye or is 'BE'. For example, a row with EYE 'RE' and a second record
                ' with 'LE' gives 1, which becomes "Y". Only the row's own 'RE' record gives 0,
                ' which becomes "N".
                Temp = DSGlobal.Tables(0).Compute("COUNT(IPA_NO)", "IPA_NO='" & DR("IPA_NO").ToString.Trim.Replace("'", "''") & "' AND (EYE<>'" & DR("EYE").ToString.Trim.Replace("'", "''") & "' OR EYE='BE')").ToString.Trim
                If Temp = "0" Then
                    DR("ANOTHER_EYE_OPERATED") = "N"
                Else
                    DR("ANOTHER_EYE_OPERATED") = "Y"
                End If
            Next
        End If

        Me.DataGridView1.DataSource = ds.Tables(0)
        ' Text += 1 adds numerically here, because VB converts the label's string to a number.
        Me.LblFollowupAttend.Text = 0
        For Each DGR As DataGridViewRow In Me.DataGridView1.Rows
            ' The two SELECTs run as one batch, so DSGlobal gets Tables(0) with the latest later
            ' visit and Tables(1) with the latest follow-up refraction. The query dates use
            ' MM/dd/yyyy, while the grid shows dd/MM/yyyy.
            SQL = "SELECT TOP 1 VISIT_DATE FROM PATIENT_REGISTRATION_DETAIL WHERE INSTANCE_CODE='INSC002' AND VISIT_DATE>'" & CDate(DGR.Cells("SURGERY_DATE").Value.ToString.Trim).Date.ToString("MM/dd/yyyy") & "' AND MR_NO='" & DGR.Cells("MR_NO").Value.ToString.Trim.Replace("'", "''") & "' ORDER BY VISIT_DATE DESC "

            SQL &= "SELECT TOP 1 R_SPH,R_CYL,R_AXIS,R_VISION_UNAIDED,L_SPH,L_CYL,L_AXIS,L_VISION_UNAIDED FROM Mr_followup_hdr WHERE SURGERY_TYPE='T' AND SURGERY_DATE>='" & CDate(DGR.Cells("SURGERY_DATE").Value.ToString.Trim).Date.ToString("MM/dd/yyyy") & "' AND MR_NO='" & DGR.Cells("MR_NO").Value.ToString.Trim.Replace("'", "''") & "' ORDER BY SYSDATE DESC "
            DSGlobalRowsLoad(ConCALLALIO)

            ' Each row with a later visit counts once toward the follow-up attendance total.
            If DSGlobal.Tables(0).Rows.Count <> 0 Then
                DGR.Cells("FOLLOWUP_DATE").Value = CDate(DSGlobal.Tables(0).Rows(0)("VISIT_DATE").ToString).Date.ToString("dd/MM/yyyy")
                LblFollowupAttend.Text += 1
            End If

            If DSGlobal.Tables(1).Rows.Count <> 0 Then
                DGR.Cells("SPH_RE").Value = DSGlobal.Tables(1).Rows(0)("R_SPH").ToString
                DGR.Cells("CYL_RE").Value = DSGlobal.Tables(1).Rows(0)("R_CYL").ToString
                DGR.Cells("AXIS_RE").Value = DSGlobal.Tables(1).Rows(0)("R_AXIS").ToString
                DGR.Cells("POST_VA_RE").Value = DSGlobal.Tables(1).Rows(0)("R_VISION_UNAIDED").ToString
                DGR.Cells("SPH_LE").Value = DSGlobal.Tables(1).Rows(0)("L_SPH").ToString
                DGR.Cells("CYL_LE").Value = DSGlobal.Tables(1).Rows(0)("L_CYL").ToString
                DGR.Cells("AXIS_LE").Value = DSGlobal.Tables(1).Rows(0)("L_AXIS").ToString
                DGR.Cells("POST_VA_LE").Value = DSGlobal.Tables(1).Rows(0)("L_VISION_UNAIDED").ToString
            End If
        Next

        ' The second pass reaches only camp rows that still have no follow-up date. It queries the
        ' ConCAS connection using the row's MR_NO value, and a hit there overwrites all eight
        ' refraction cells and adds one more to the attendance count.
        For Each DGR As DataGridViewRow In Me.DataGridView1.Rows
            If DGR.Cells("CAMP_CODE").Value.ToString.Trim <> "" And DGR.Cells("FOLLOWUP_DATE").Value.ToString.Trim = "" Then
                SQL = "SELECT TOP 1 Visit_Date,RE_Sph,RE_Cyl,RE_Axis,RE_VA,LE_Sph,LE_Cyl,LE_Axis,LE_VA FROM Followup_Record WHERE IPA_NO='" & DGR.Cells("MR_NO").Value.ToString.Trim.Replace("'", "''") & "' AND VISIT_DATE>='" & CDate(DGR.Cells("SURGERY_DATE").Value.ToString).Date.ToString("MM/dd/yyyy") & "' ORDER BY VISIT_DATE DESC "
                DSGlobalRowsLoad(ConCAS)
                If DSGlobal.Tables(0).Rows.Count <> 0 Then
                    DGR.Cells("FOLLOWUP_DATE").Value = CDate(DSGlobal.Tables(0).Rows(0)("VISIT_DATE").ToString).Date.ToString("dd/MM/yyyy")
                    DGR.Cells("SPH_RE").Value = DSGlobal.Tables(0).Rows(0)("RE_SPH").ToString
                    DGR.Cells("CYL_RE").Value = DSGlobal.Tables(0).Rows(0)("RE_CYL").ToString
                    DGR.Cells("AXIS_RE").Value = DSGlobal.Tables(0).Rows(0)("RE_AXIS").ToString
                    DGR.Cells("POST_VA_RE").Value = DSGlobal.Tables(0).Rows(0)("RE_VA").ToString
                    DGR.Cells("SPH_LE").Value = DSGlobal.Tables(0).Rows(0)("LE_SPH").ToString
                    DGR.Cells("CYL_LE").Value = DSGlobal.Tables(0).Rows(0)("LE_CYL").ToString
                    DGR.Cells("AXIS_LE").Value = DSGlobal.Tables(0).Rows(0)("LE_AXIS").ToString
                    DGR.Cells("POST_VA_LE").Value = DSGlobal.Tables(0).Rows(0)("LE_VA").ToString
                    LblFollowupAttend.Text += 1
                End If
            End If
        Next

        Me.LblMessage.Text = "Total no. of records is " & Me.DataGridView1.RowCount
        ' The label becomes "attended/total [percent%]". For example, 3 of 4 rows gives "3/4
        ' [75%]". With zero rows the Double division is 0/0, so the percentage shows NaN.
        Me.LblFollowupAttend.Text += "/" & Me.DataGridView1.RowCount & "  [" & Math.Round(CDbl(Me.LblFollowupAttend.Text) * 100 / Me.DataGridView1.RowCount, 2).ToString & "%]"
        ds = Nothing : da = Nothing
        MDINPCB.TSMIProcessing.Visible = False
    End Sub

    Private Sub BtnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExport.Click
        ' The SQL variable is reused here as the title text passed to Export, along with FormName.
        FormName = "FreeSurgicalPatientDataSheet"
        SQL = "Free Surgical Patient Date sheet, during : " & Me.DTP1.Value.Date & " To : " & Me.DTP2.Value.Date
        Export(SQL)
    End Sub

    Private Sub CmbPatientType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbPatientType.SelectedIndexChanged
        ' The camp code input is shown only for "Single Camp", the one case the generate step
        ' validates and uses.
        If Me.CmbPatientType.Text = "Single Camp" Then
            Me.LblCampCode.Visible = True : Me.TxtCampCode.Visible = True
        Else
            Me.LblCampCode.Visible = False : Me.TxtCampCode.Visible = False
        End If
    End Sub

End Class
