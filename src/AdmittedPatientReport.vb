' A Windows form that lists patients who are still admitted, optionally narrowed to one speciality
' group and an admission date range. On load it fills the speciality combo box. Generating the
' report runs the main admission query, then a second batch that totals receipts and refunds for
' the returned admission numbers, and writes each net figure into the AMOUNT column before binding
' the grid. Every query is built in the shared SQL variable, so each step overwrites the text of
' the one before it. A final count of all admitted patients and the row count of the grid fill the
' two summary labels.
Imports System.Data.SqlClient

Public Class AdmittedPatientReport
    Dim strformat As StringFormat
    Dim strformatAmount As StringFormat
    Dim arrColumnlefts As New ArrayList()
    Dim arrColumnWidths As New ArrayList()
    Dim iCellHeight As Integer = 0
    Dim iTotalWidth As Integer = 0
    Dim iRow As Integer = 0
    Dim bFirstPage As Boolean = False
    Dim bNewPage As Boolean = False
    Dim iHeaderHeight As Integer = 0

    Private Sub CategorywiseAdmissionReport_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Me.WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' The UNION ALL adds a synthetic 'ALL' entry, which the report click treats as "no speciality
    ''' filter". Because the list is ordered by description, '--- ALL ---' sorts ahead of the real
    ''' groups.
    ''' </summary>
    Private Sub CategorywiseAdmissionReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SQL = "SELECT ICD_CODE_SPECIALITY_GROUP_CODE,ICD_CODE_SPECIALITY_GROUP_DESC FROM ICD_CODE_SPEC_GROUP_CODE_MASTER UNION ALL SELECT 'ALL','--- ALL ---' ORDER BY ICD_CODE_SPECIALITY_GROUP_DESC"
        Dim da As New SqlDataAdapter(SQL, ConSNC)
        Dim ds As New DataSet
        da.Fill(ds, "Speciality")
        CmbSpeciality.DataSource = ds.Tables(0)
        CmbSpeciality.DisplayMember = "ICD_CODE_SPECIALITY_GROUP_DESC"
        CmbSpeciality.ValueMember = "ICD_CODE_SPECIALITY_GROUP_CODE"
        ds = Nothing
        da = Nothing
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' AMOUNT comes back from the query as the literal '0' and is replaced by net paid amounts in a
    ''' second pass. Rows stay '0' when an admission has neither receipts nor refunds.
    ''' </summary>
    Private Sub BtnGenerateReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGenerateReport.Click
        LblProcess.Visible = True
        LblProcess.Refresh()
        GrpbBottom.Visible = True
        SQL = "SELECT DISTINCT I.MR_NO,I.IPA_NO,P.PATIENT_NAME,IP.IOL_POWER,I.EYE,IC.ICD_DESCRIPTION AS ADMITTED_FOR,'0' AS AMOUNT,I.ROOM_NO AS Bed_No," & _
                "CM.COUNTER_NAME AS ADM_TYPE,IP.PATIENT_STATUS AS PtsStatus FROM IP_ADMISSION I,PATIENT_REGISTRATION_MASTER P,ICD_CODE_MASTER IC," & _
                "IN_PATIENT_DETAIL IP,CLINICAL_DETAIL CD,COUNTER_MASTER CM WHERE " & _
                "I.MR_NO=P.MR_NO AND IC.ICD_TYPE_CODE IN ('T','O') AND I.IPA_NO=IP.IPA_NO AND " & _
                "CD.IPA_NO=I.IPA_NO  AND CM.COUNTER_ID=CD.COUNTER AND " & _
                "I.SURGERY_CODE=IC.ICD_CODE AND I.DISCHARGE_STATUS='ADM' "
        ' The same 'ALL' test is repeated before the fill, so @SpecCode is added as a parameter
        ' only when the SQL actually refers to it.
        If CmbSpeciality.SelectedValue.ToString.Trim <> "ALL" Then
            SQL &= "AND IC.ICD_CODE_SPECIALITY_GROUP_CODE=@SpecCode "
        End If
        If ChkDateFilter.Checked = True Then
            ' The upper bound is DTP2 plus one day, so admissions at any time on the last chosen
            ' day are included. Example: 01/05 to 01/07 queries from '01/05/yyyy' up to, but not
            ' including, '01/08/yyyy'.
            SQL &= "AND I.ADMISSION_DATE >= '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND I.ADMISSION_DATE < '" & DTP2.Value.Date.AddDays(1).ToString("MM/dd/yyyy") & "' "
        End If
        SQL &= "ORDER BY IC.ICD_DESCRIPTION"
        Dim da As New SqlDataAdapter(SQL, ConSNC)
        Dim ds As New DataSet
        If CmbSpeciality.SelectedValue.ToString.Trim <> "ALL" Then
            da.SelectCommand.Parameters.AddWithValue("@SpecCode", CmbSpeciality.SelectedValue.ToString)
        End If
        da.SelectCommand.CommandTimeout = 300
        da.Fill(ds, "RECORD")
        ' The amount lookup runs only when there are rows, because the IN list is built from them
        ' and would otherwise be empty.
        If ds.Tables("RECORD").Rows.Count <> 0 Then
            SQL = "SELECT IPA_NO,SUM(FEES_PAID) AS TOTAL_AMOUNT FROM CASH_PAID WHERE MODULE_CODE='MOD4' AND TRANSACTION_CODE='RECPT' AND IPA_NO IN ("
            Dim SqlForRefund As String = "SELECT IPA_NO,SUM(FEES_PAID) AS REFUND_AMOUNT FROM CASH_PAID WHERE MODULE_CODE='MOD4' AND TRANSACTION_CODE='REFND' AND IPA_NO IN ("
            For Each dr As DataRow In ds.Tables("RECORD").Rows
                ' Single quotes inside an IPA number are doubled so that each value stays one SQL
                ' string literal.
                SQL &= "'" & dr("IPA_NO").ToString.Trim.Replace("'", "''") & "',"
                SqlForRefund &= "'" & dr("IPA_NO").ToString.Trim.Replace("'", "''") & "',"
            Next
            ' The trailing comma left by the loop is removed before the list is closed. For
            ' example, "'A1','A2'," becomes "'A1','A2') GROUP BY IPA_NO ".
            SQL = SQL.Remove(SQL.Length - 1, 1) & ") GROUP BY IPA_NO "
            SqlForRefund = SqlForRefund.Remove(SqlForRefund.Length - 1, 1) & ") GROUP BY IPA_NO"
            ' Both SELECTs go to the server in one batch, so Fill creates two tables: Tables(0)
            ' holds the receipt totals and Tables(1) holds the refund totals.
            SQL &= SqlForRefund
            Dim daAmount As New SqlDataAdapter(SQL, ConSNC)
            Dim dsAmount As New DataSet
            daAmount.SelectCommand.CommandTimeout = 300
            daAmount.Fill(dsAmount, "PACKAGE_AMOUNT")
            Dim PackageAmount, RefundAmount As String
            PackageAmount = String.Empty
            RefundAmount = String.Empty
            For Each dr As DataRow In ds.Tables("RECORD").Rows
                ' Compute returns DBNull when no row matches, and that converts to an empty
                ' string, so the If tests below skip admissions with no payments. For example,
                ' receipts of 5000 and refunds of 500 leave AMOUNT at 4500.
                PackageAmount = dsAmount.Tables(0).Compute("SUM(TOTAL_AMOUNT)", "IPA_NO='" & dr("IPA_NO").ToString.Trim.Replace("'", "''") & "'").ToString.Trim
                RefundAmount = dsAmount.Tables(1).Compute("SUM(REFUND_AMOUNT)", "IPA_NO='" & dr("IPA_NO").ToString.Trim.Replace("'", "''") & "'").ToString.Trim
                If PackageAmount <> "" Then
                    dr("AMOUNT") = CInt(PackageAmount)
                End If
                If RefundAmount <> "" Then
                    dr("AMOUNT") -= CInt(RefundAmount)
                End If
            Next
            RefundAmount = Nothing
            PackageAmount = Nothing
            dsAmount = Nothing
            daAmount = Nothing
            SqlForRefund = Nothing
        End If
        DataGridView1.DataSource = ds.Tables(0)
        DataGridView1.Columns("AMOUNT").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' This count filters only on discharge status and dates, not on speciality. So LblMessage
        ' can show more patients than LblMessage1, which counts the grid rows.
        SQL = "SELECT COUNT(*) AS TOTAL FROM IP_ADMISSION WHERE DISCHARGE_STATUS='ADM' "
        If ChkDateFilter.Checked = True Then
            SQL &= "AND ADMISSION_DATE >= '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND ADMISSION_DATE < '" & DTP2.Value.Date.AddDays(1).ToString("MM/dd/yyyy") & "'"
        End If
        LblMessage.Text = "Total no. of Admitted Patient is " & ReturnQueryValue(ConSNC)
        If CmbSpeciality.SelectedValue.ToString = "ALL" Then
            LblMessage1.Text = "Total no. of Admitted Patient in All Speciality is " & ds.Tables(0).Rows.Count
        Else
            LblMessage1.Text = "Total no. of Admitted Patient in " & CmbSpeciality.Text.Trim & " Speciality is " & ds.Tables(0).Rows.Count
        End If
        ds = Nothing
        da = Nothing
        LblProcess.Visible = False
    End Sub

    Private Sub BtnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExport.Click
        FormName = "AdmittedPatientReport"
        Export("Admitted Patient Report during : " & DTP1.Value.Date & " To : " & DTP2.Value.Date)
    End Sub

    Private Sub ChkDateFilter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkDateFilter.CheckedChanged
        ' The date panel is enabled only while the date filter is ticked, which matches whether
        ' the date conditions are appended to the queries.
        If ChkDateFilter.Checked = True Then
            PnlDate.Enabled = True
        Else
            PnlDate.Enabled = False
        End If
    End Sub
End Class
