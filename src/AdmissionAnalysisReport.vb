' Builds one of three SQL Server admission reports for a chosen date range and patient type, and
' shows it in DataGridView1. On load, the first entry of each combo box is preselected. When
' Generate is clicked, the handler reads CmbReportType.Text to pick a query and appends the same
' camp filter to every sub-query. It then fills a DataSet and either adds grid columns and rows by
' hand with running totals (the category and paymode summaries) or binds the result table directly
' (the detail report). The MDI parent's working label stays visible from before the query until
' the grid is laid out.
Imports System.Data.SqlClient

Public Class AdmissionAnalysisReport

    ''' <summary>
    ''' Runs once the form is first displayed, so the report screen opens maximized whatever size it
    ''' was designed at.
    ''' </summary>
    Private Sub CategorywiseAdmissionReport_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub CategorywiseAdmissionReport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Index 0 makes the first item of each list the default, so the Text comparisons in the
        ' Generate handler have a value before the user picks anything. Both lists must hold at
        ' least one item, or setting the index throws.
        CmbPatientType.SelectedIndex = 0
        CmbReportType.SelectedIndex = 0
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs the whole report synchronously on the UI thread: build the SQL, fill, then lay out the
    ''' grid. Branches are chosen by exact combo text, so the list items must match these literals
    ''' character for character, including the lowercase "detail".
    ''' </summary>
    Private Sub BtnGenerateReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGenerateReport.Click
        '========================================================================================================
        'REPORT TYPE 1
        '--------------------------------------------------------------------------------------------------------
        'Report Name: Category Wise Admission Report
        'BTN       1: BtnGenerateReport
        '--------------------------------------------------------------------------------------------------------
        'DT[0]: 1.Admission Type,2.No of Admission,3.Total Admission Amount 
        'DT[1]: 1.Operator Name,2.No of Admission,3.Total Collection
        '========================================================================================================
        '         Sub Total:
        'Operator Name   ,No. Of Admission , Total Amount
        '<Operator>       , 2               , Rs.10000
        'Total:                             , Rs.25000
        '========================================================================================================
        'REPORT TYPE 2
        '--------------------------------------------------------------------------------------------------------
        'Report Name: Paymodewise Admission Summary
        'BTN       1: BtnGenerateReport
        '--------------------------------------------------------------------------------------------------------
        'DT[0]: 1.Admission Type,2.Payment Mode,3.No of Admission,4.Total Admission Amount 
        '========================================================================================================
        'Admission Type    Sub Total:
        'FHT               Bank Card, 2               , Rs.10000
        '                  Cash     , 5               , Rs.25000
        '========================================================================================================
        '           REPORT - 3
        '--------------------------------------------------------------------------------------------------------
        'Report Name: Paymodewise Admission Detail
        'BTN        : BtnGenerateReport 
        '--------------------------------------------------------------------------------------------------------
        'Dt[0]: 1.SNO, 2.MR_NO 3.IPA_NO 4.PATIENT_NAME,5.DATE 6.ADM_TYPE 7.PAYMENT_MODE 8.AMOUNT 9.CASHIER_NAME
        '=========================================================================================

        'BEGIN PROCESS
        '-----------------------------------------------------------------------------------------
        MDIEHMS.TSSLblWorking.Visible = True
        ' The query runs on the UI thread, so the status strip is repainted now. Without Refresh
        ' the working label would not appear until the handler had returned.
        MDIEHMS.StatusStrip.Refresh()
        
        'INITIALIZE CONTROLS AND VARIABLES
        '-----------------------------------------------------------------------------------------
        DataGridView1.Columns.Clear()
        ' The detail report binds a table while the other two add unbound columns, so both the old
        ' columns and any old binding are removed first. A leftover of either would clash with the
        ' next layout.
        DataGridView1.DataSource = Nothing
        ' None lets the fixed widths set below hold; the detail branch switches to AllCells after
        ' binding.
        DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        
        'CREATE SQL STRING AND FILLING DATASET ACCORDING REPORT TYPE
        '-----------------------------------------------------------------------------------------
        If CmbReportType.Text = "Categorywise Admission Report" Then

            ' Three statements go in one batch: adult counts per counter, then UNION ALL pediatric
            ' counts labelled 'Pediatric | ' plus the counter name, then per-operator totals.
            ' Counts are of joined rows, so an admission with several CLINICAL_DETAIL rows is
            ' counted once per row. Admissions without a PATIENT_REGISTRATION_MASTER match drop
            ' out of both age parts.
            SQL = "SELECT C.COUNTER_NAME AS AdmissionType," & _
                  "COUNT(*) AS TotalAmdmission," & _
                  "SUM(I.C_AMT) AS TotalAdmissionAmount " & _
                  "FROM IP_ADMISSION I,CLINICAL_DETAIL D,COUNTER_MASTER C,PATIENT_REGISTRATION_MASTER P " & _
                  " WHERE I.IPA_NO = D.IPA_NO " & _
                  "And D.COUNTER = C.COUNTER_ID "

            ' Camp means a non-empty CAMP_CODE and Base Hospital an empty one; any other text adds
            ' no condition. A NULL CAMP_CODE satisfies neither comparison in SQL, so such rows
            ' drop out of both filtered choices. The filter is repeated in every sub-query so all
            ' parts of a report cover the same patients.
            If CmbPatientType.Text = "Camp" Then
                SQL = SQL & "AND I.CAMP_CODE<>'' "
            ElseIf CmbPatientType.Text = "Base Hospital" Then
                SQL = SQL & "AND I.CAMP_CODE='' "
            End If

            ' AddDays(1) lets admissions at any time on the last picked day fall inside the range.
            ' The upper bound is exclusive, so a row stamped exactly at midnight of the following
            ' day belongs to that day only. The dates are sent as MM/dd/yyyy literals, so the
            ' server must read them month first.
            SQL = SQL & "AND I.ADMISSION_DATE >= '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND I.ADMISSION_DATE < '" & DTP2.Value.Date.AddDays(1).ToString("MM/dd/yyyy") & "' AND P.MR_NO=I.MR_NO AND (DATEDIFF(YEAR,P.DATE_OF_BIRTH,I.ADMISSION_DATE)-CASE WHEN MONTH(P.DATE_OF_BIRTH)*100+DAY(P.DATE_OF_BIRTH)>MONTH(I.ADMISSION_DATE)*100+DAY(I.ADMISSION_DATE) THEN 1 ELSE 0 END)>18 GROUP BY C.COUNTER_NAME " & _
                  "UNION ALL SELECT 'Pediatric | '+C.COUNTER_NAME AS AdmissionType," & _
                  "COUNT(*) AS TotalAmdmission," & _
                  "SUM(I.C_AMT) AS TotalAdmissionAmount " & _
                  "FROM IP_ADMISSION I,CLINICAL_DETAIL D,COUNTER_MASTER C,PATIENT_REGISTRATION_MASTER P " & _
                  " WHERE I.IPA_NO = D.IPA_NO " & _
                  "And D.COUNTER = C.COUNTER_ID "

            ' Worked age example: birth month-day 615 against admission month-day 614, eighteen
            ' calendar years apart, gives DATEDIFF 18 minus 1, that is 17, so pediatric. At
            ' month-day 615 the age is 18, still pediatric; only 19 and above counts as adult.
            If CmbPatientType.Text = "Camp" Then
                SQL = SQL & "AND I.CAMP_CODE<>'' "
            ElseIf CmbPatientType.Text = "Base Hospital" Then
                SQL = SQL & "AND I.CAMP_CODE='' "
            End If

            ' DATEDIFF(YEAR) counts year boundaries crossed, so one is taken off when the birthday
            ' in the admission year falls after the admission date, giving completed years. The
            ' adult (>18) and pediatric (<=18) split follows that age. The
            ' operator SELECT after GROUP BY is a second statement in the same batch, so Fill
            ' produces a second table, read below as DS.Tables(1).
            SQL = SQL & "AND I.ADMISSION_DATE >= '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND I.ADMISSION_DATE < '" & DTP2.Value.Date.AddDays(1).ToString("MM/dd/yyyy") & "' AND P.MR_NO=I.MR_NO AND (DATEDIFF(YEAR,P.DATE_OF_BIRTH,I.ADMISSION_DATE)-CASE WHEN MONTH(P.DATE_OF_BIRTH)*100+DAY(P.DATE_OF_BIRTH)>MONTH(I.ADMISSION_DATE)*100+DAY(I.ADMISSION_DATE) THEN 1 ELSE 0 END)<=18 GROUP BY C.COUNTER_NAME " & _
                  "SELECT O.OPERATOR_NAME,COUNT(*),SUM(I.C_AMT) FROM IP_ADMISSION I,OPERATOR_MASTER O,ENTRY_DETAIL_MASTER E " & _
                  "WHERE I.IPA_NO=E.IPA_NO AND E.MODULE_CODE='ADM' AND E.REMARK='ADMISSION' AND E.USER_CODE=O.OPERATOR_CODE AND I.ADMISSION_DATE >= '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND I.ADMISSION_DATE < '" & DTP2.Value.Date.AddDays(1).ToString("MM/dd/yyyy") & "' "

            ' The operator totals join ENTRY_DETAIL_MASTER entries for module ADM with remark
            ' ADMISSION and have no age split, so their counts cover adult and pediatric
            ' admissions together. Their columns are unnamed and are read by position.
            If CmbPatientType.Text = "Camp" Then
                SQL = SQL & "AND I.CAMP_CODE<>'' "
            ElseIf CmbPatientType.Text = "Base Hospital" Then
                SQL = SQL & "AND I.CAMP_CODE='' "
            End If

            ' This ORDER BY belongs to the operator statement only; the category rows above come
            ' back in whatever order the server returns.
            SQL = SQL & "GROUP BY O.OPERATOR_NAME ORDER BY O.OPERATOR_NAME"

        ElseIf CmbReportType.Text = "Paymodewise Admission Summary" Then

            ' Amounts come from CASH_DETAIL_MASTER rows whose charge type is the code named
            ' ADMISSION CHARGE. The date range applies to the cash date, not the admission date.
            ' The scalar subquery must return a single row, or the server raises an error.
            SQL = "SELECT CM.COUNTER_NAME AS ADMISSION_TYPE," & _
                  "MP.DESCRIPTION AS PAYMENT_MODE," & _
                  "COUNT(*) AS NO_OF_ADMISSION,SUM(C.AMOUNT) AS TOTAL_AMOUNT " & _
                  "FROM CASH_DETAIL_MASTER C,CLINICAL_DETAIL CD,COUNTER_MASTER CM,MODE_OF_PAYMENT MP,IP_ADMISSION I " & _
                  "WHERE C.IPA_NO=CD.IPA_NO AND CD.counter=CM.Counter_ID AND C.PAYMENT_MODE=MP.PAYMODE_CODE " & _
                  "AND I.IPA_NO=C.IPA_NO AND C.CHARGE_TYPE_CODE=(SELECT CODE FROM CHARGE_TYPE_MASTER WHERE CHARGE_TYPE='ADMISSION CHARGE') " & _
                  "AND C.DATE >= '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND C.DATE < '" & DTP2.Value.Date.AddDays(1).ToString("MM/dd/yyyy") & "' "

            If CmbPatientType.Text = "Camp" Then
                SQL = SQL & "AND I.CAMP_CODE<>'' "
            ElseIf CmbPatientType.Text = "Base Hospital" Then
                SQL = SQL & "AND I.CAMP_CODE='' "
            End If

            ' The FREE part counts admissions on counter 0, with amount 0 and an empty payment
            ' mode. Having no GROUP BY, it always returns exactly one row, even when its count is
            ' 0.
            SQL = SQL & _
                  "GROUP BY CM.Counter_name,MP.DESCRIPTION " & _
                  "UNION ALL SELECT 'FREE','',COUNT(I.IPA_NO),0 FROM IP_ADMISSION I,CLINICAL_DETAIL C " & _
                  "WHERE I.IPA_NO=C.IPA_NO AND C.COUNTER=0 AND I.ADMISSION_DATE >= '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND I.ADMISSION_DATE < '" & DTP2.Value.Date.AddDays(1).ToString("MM/dd/yyyy") & "' "

            If CmbPatientType.Text = "Camp" Then
                SQL = SQL & "AND I.CAMP_CODE<>'' "
            ElseIf CmbPatientType.Text = "Base Hospital" Then
                SQL = SQL & "AND I.CAMP_CODE='' "
            End If

            ' Sorting by type and then payment mode keeps each admission type's rows together,
            ' which the subtotal loop below depends on.
            SQL = SQL & "ORDER BY CM.Counter_name,MP.DESCRIPTION "

        ElseIf CmbReportType.Text = "Paymodewise Admission detail" Then
            ' SNo is cast to VARCHAR and DATE converted to text (style 113, day month-name year),
            ' so the total row added later can put empty strings in those columns. ROW_NUMBER and
            ' the outer ORDER BY both use MR_NO, so serial numbers run down the grid in order.
            SQL = "SELECT CAST(ROW_NUMBER() OVER (ORDER BY S.MR_NO) AS VARCHAR) as SNo,S.* " & _
                  "FROM(SELECT C.MR_NO,C.IPA_NO,P.PATIENT_NAME,CONVERT(VARCHAR(11),C.DATE,113) AS DATE,CM.COUNTER_NAME AS ADM_TYPE,MP.DESCRIPTION As PAYMENT_MODE, C.AMOUNT,O.OPERATOR_NAME AS CASHIER_NAME " & _
                  "From CASH_DETAIL_MASTER C, CLINICAL_DETAIL CD, COUNTER_MASTER CM, MODE_OF_PAYMENT MP,IP_ADMISSION I, PATIENT_REGISTRATION_MASTER P, OPERATOR_MASTER O " & _
                  "Where C.IPA_NO = CD.IPA_NO And CD.counter = CM.Counter_ID And C.PAYMENT_MODE = MP.PAYMODE_CODE And I.IPA_NO=C.IPA_NO And C.MR_NO=P.MR_NO And C.USER_CODE=O.OPERATOR_CODE And C.CHARGE_TYPE_CODE=(SELECT CODE FROM CHARGE_TYPE_MASTER WHERE CHARGE_TYPE='ADMISSION CHARGE') " & _
                  "AND C.DATE >= '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND C.DATE < '" & DTP2.Value.Date.AddDays(1).ToString("MM/dd/yyyy") & "' "

            If CmbPatientType.Text = "Camp" Then
                SQL = SQL & "AND I.CAMP_CODE<>'' "
            ElseIf CmbPatientType.Text = "Base Hospital" Then
                SQL = SQL & "AND I.CAMP_CODE='' "
            End If

            ' The second part lists free admissions on counter 0, taking the amount from C_AMT and
            ' the cashier from the ADMISSION entry, with an empty payment mode. Its columns line
            ' up with the first part by position and take the first part's names.
            SQL = SQL & _
                 "UNION ALL SELECT P.MR_NO,I.IPA_NO,P.PATIENT_NAME,CONVERT(VARCHAR(11),I.ADMISSION_DATE,113) AS DATE,CM.COUNTER_NAME,'',I.C_AMT,O.OPERATOR_NAME " & _
                 "FROM IP_ADMISSION I,CLINICAL_DETAIL C,PATIENT_REGISTRATION_MASTER P,ENTRY_DETAIL_MASTER E,OPERATOR_MASTER O,COUNTER_MASTER CM " & _
                 "WHERE I.IPA_NO=C.IPA_NO AND C.MR_NO=P.MR_NO AND I.IPA_NO=E.IPA_NO AND E.USER_CODE=O.OPERATOR_CODE AND E.REMARK='ADMISSION' " & _
                 " AND C.COUNTER=0 AND C.COUNTER=CM.COUNTER_ID AND I.ADMISSION_DATE >= '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND I.ADMISSION_DATE < '" & DTP2.Value.Date.AddDays(1).ToString("MM/dd/yyyy") & "'"

            If CmbPatientType.Text = "Camp" Then
                SQL = SQL & " AND I.CAMP_CODE<>''"
            ElseIf CmbPatientType.Text = "Base Hospital" Then
                SQL = SQL & " AND I.CAMP_CODE=''"
            End If

            ' Closing the derived table S here lets the serial number and the ordering apply to
            ' both parts together.
            SQL = SQL & ")S "

            SQL = SQL & "ORDER BY S.MR_NO"
        End If

        Dim DA As SqlDataAdapter = New SqlDataAdapter(SQL, ConSNC)
        Dim DS As DataSet = New DataSet

        ' 300 seconds replaces the 30-second default so that long date ranges can finish. Fill
        ' names the first result table RECORD and any further ones RECORD1 and so on, but the code
        ' below reads them by index.
        DA.SelectCommand.CommandTimeout = 300
        DA.Fill(DS, "RECORD")

        ' TotalAdmission and TotalAmount are grand totals. TOTAL_ADMISSION and TOTAL_AMOUNT are
        ' per-admission-type subtotals, used only by the paymode summary.
        Dim TotalAdmission As Integer = 0
        Dim TotalAmount As Double = 0
        Dim TOTAL_ADMISSION As Integer = 0
        ' Subtotal amounts are held as Double, like TotalAmount, so fractions are kept.
        Dim TOTAL_AMOUNT As Double = 0

        If CmbReportType.Text = "Categorywise Admission Report" Then
            'FORMATTING %STYLE FOR CMBREPORTTYPE 1
            '------------------------------------------------------------------------------------------
            DataGridView1.Columns.Add("ADMISSION_TYPE", "Admission Type")
            DataGridView1.Columns.Add("NO_OF_ADMISSION", "No. Of Admission")
            DataGridView1.Columns.Add("TOTAL_ADMISSION_AMOUNT", "Total Admission Amount")

            DataGridView1.Columns(0).Width = 350
            DataGridView1.Columns(1).Width = 200
            DataGridView1.Columns(2).Width = 300

            DataGridView1.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DataGridView1.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            'SPECIFIED REPORT RESUALT
            '------------------------------------------------------------------------------------------
            For Each DR As DataRow In DS.Tables(0).Rows
                ' Count and sum are added to the totals through implicit conversion, so each row
                ' must hold non-null values; a NULL sum would fail here.
                DataGridView1.Rows.Add(DR(0), DR(1), DR(2))
                TotalAdmission += DR(1)
                TotalAmount += DR(2)
            Next

            'TOTAL ADMISSION AND TOTAL AMOUNT AT LAST ROW PART 1
            '------------------------------------------------------------------------------------------
            DataGridView1.Rows.Add("           Total :", TotalAdmission, TotalAmount)
            ' Only the first total row is styled here; the final total row is styled by the shared
            ' lines at the end of the handler.
            DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Blue
            DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGray

            ' The grid has a single column set, so the operator section is set apart by two blank
            ' rows and a bold row that acts as its header.
            DataGridView1.Rows.Add()
            DataGridView1.Rows.Add()
            DataGridView1.Rows.Add("Operator Name", "No. of Admission", "Total Collection")
            DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.Font = New Font("Calibri", 11, FontStyle.Bold)
            DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Black
            DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightCyan

            ' Reset so the second total covers operators only.
            TotalAdmission = 0
            TotalAmount = 0

            For Each DR As DataRow In DS.Tables(1).Rows
                DataGridView1.Rows.Add(DR(0), DR(1), DR(2))
                TotalAdmission += DR(1)
                TotalAmount += DR(2)
            Next

            'TOTAL ADMISSION AND TOTAL AMOUNT AT LAST ROW PART 2
            '------------------------------------------------------------------------------------------
            DataGridView1.Rows.Add("           Total :", TotalAdmission, TotalAmount)

        ElseIf CmbReportType.Text = "Paymodewise Admission Summary" Then
            'FORMATTING %STYLE FOR CMBREPORTTYPE 2
            '------------------------------------------------------------------------------------------
            DataGridView1.Columns.Add("ADMISSION_TYPE", "Admission Type")
            DataGridView1.Columns.Add("PAYMENT_MODE", "Payment Mode")
            DataGridView1.Columns.Add("NO_OF_ADMISSION", "No. Of Admission")
            DataGridView1.Columns.Add("TOTAL_ADMISSION_AMOUNT", "Total Amount")

            ' Temp holds the previous row's admission type. Empty means no row has been seen yet,
            ' which keeps a subtotal from appearing before the first group.
            Temp = ""
            ' Example: FHT/Bank Card 2/10000, FHT/Cash 5/25000 and FREE/''/0/0 give an FHT row and
            ' then a Cash row with a blank type. Next come Sub Total 7 and 35000, a blank row and
            ' the FREE row. The run ends with Sub Total 0 and 0, a blank row, and Total 7 and
            ' 35000.
            For Each DR As DataRow In DS.Tables(0).Rows
                If Temp <> DR("ADMISSION_TYPE").ToString And Temp <> "" Then
                    '-----------------------------------------------------------------------------------------------------
                    DataGridView1.Rows.Add("", "Sub Total:", TOTAL_ADMISSION, TOTAL_AMOUNT)
                    ' Alignment and colour mark the subtotal row; the blank row that follows
                    ' separates one group from the next.
                    DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightCyan

                    DataGridView1.Rows.Add()
                    TOTAL_ADMISSION = 0
                    TOTAL_AMOUNT = 0
                End If
                '-----------------------------------------------------------------------------------------------------
                DataGridView1.Rows.Add(IIf(Temp = DR("ADMISSION_TYPE").ToString, "", DR("ADMISSION_TYPE").ToString), DR("PAYMENT_MODE").ToString, DR("NO_OF_ADMISSION").ToString, DR("TOTAL_AMOUNT").ToString)
                ' Grand totals and the current group's subtotals are updated from the same row, so
                ' the Total row always equals the sum of all Sub Total rows.
                TotalAdmission += DR("NO_OF_ADMISSION")
                TotalAmount += DR("TOTAL_AMOUNT")
                TOTAL_ADMISSION += DR("NO_OF_ADMISSION")
                TOTAL_AMOUNT += DR("TOTAL_AMOUNT")
                Temp = DR("ADMISSION_TYPE").ToString
            Next
            ' Skips the trailing subtotal when nothing was added, so an empty result shows only
            ' the grand total.
            If DataGridView1.Rows.Count <> 0 Then
                DataGridView1.Rows.Add("", "Sub Total:", TOTAL_ADMISSION, TOTAL_AMOUNT)
                DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightCyan
                DataGridView1.Rows.Add()
            End If
            TOTAL_ADMISSION = 0
            TOTAL_AMOUNT = 0

            DataGridView1.Rows.Add("", "Total : ", TotalAdmission, TotalAmount)
            ' Widths and right alignment are set after filling; they apply to data, subtotal and
            ' total rows alike.
            DataGridView1.Columns(0).Width = 300
            DataGridView1.Columns(1).Width = 200
            DataGridView1.Columns(2).Width = 150
            DataGridView1.Columns(3).Width = 150
            DataGridView1.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DataGridView1.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        ElseIf CmbReportType.Text = "Paymodewise Admission detail" Then
            ' The sum is taken before the total row is added, so that row is not counted in
            ' itself. A NULL amount would fail the addition.
            For Each DR As DataRow In DS.Tables(0).Rows
                TotalAmount += DR("AMOUNT")
            Next
            ' Nine values match the nine columns SNo through CASHIER_NAME: the label lands under
            ' PAYMENT_MODE and the sum under AMOUNT. The row goes into the table before binding so
            ' that it shows as the last grid row.
            DS.Tables(0).Rows.Add("", "", "", "", "", "", "Total : ", TotalAmount, "")

            ' Binding generates columns named after the query aliases, which the name lookups
            ' below rely on.
            DataGridView1.DataSource = DS.Tables(0)
            DataGridView1.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
            DataGridView1.Columns("AMOUNT").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DataGridView1.Columns("SNo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        End If
        ' Shared styling for the row each branch adds last, which is its grand total.
        DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Blue
        DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGray

        'RELEASE DATASET AND ADAPTER
        '-----------------------------------------------------------------------------------------
        DS = Nothing
        DA = Nothing

        MDIEHMS.TSSLblWorking.Visible = False
    End Sub

   
End Class
