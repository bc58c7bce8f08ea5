Imports System.Data.SqlClient
''' <summary>
''' Discharges per operator in the date range, counted from the ENTRY_DETAIL_MASTER rows
''' (REMARK 'DISCHARGE') that DischargePatient writes, with each operator's share.
''' </summary>
Public Class OperatorWiseDischargeReport

    Private Sub OperatorWiseDischargeReport_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub BtnExecute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExecute.Click
        MDIEHMS.TSSLblWorking.Visible = True
        MDIEHMS.StatusStrip.Refresh()
        ' The inner join drops entries whose USER_CODE has no operator row, and inactive operators
        ' are still counted. Grouping by name merges operators who share a name.
        SQL = "SELECT O.OPERATOR_NAME,COUNT(*) AS DISCHARGED FROM ENTRY_DETAIL_MASTER E,OPERATOR_MASTER O WHERE E.USER_CODE=O.OPERATOR_CODE " & _
              "AND E.MODULE_CODE='DIS' AND E.REMARK='DISCHARGE' AND E.DATE >= @FromDate AND E.DATE < @ToDate GROUP BY O.OPERATOR_NAME ORDER BY O.OPERATOR_NAME"
        Dim Da As New SqlDataAdapter(SQL, ConSNC)
        ' For example, a range of the 1st to the 3rd counts entries from the 1st at 00:00 up to,
        ' but not including, the 4th at 00:00.
        Da.SelectCommand.Parameters.AddWithValue("@FromDate", DTP1.Value.Date)
        ' E.DATE holds the time of discharge, so the range ends before midnight after the last day.
        Da.SelectCommand.Parameters.AddWithValue("@ToDate", DTP2.Value.Date.AddDays(1))
        Dim Dt As New DataTable
        Da.Fill(Dt)
        Dim Total As Integer = 0
        For Each DR As DataRow In Dt.Rows
            Total += CInt(DR("DISCHARGED"))
        Next
        ' The column is added without a type, so it holds the formatted text.
        Dt.Columns.Add("PERCENTAGE")
        For Each DR As DataRow In Dt.Rows
            ' VB's / divides as floating point, so 3 of 8 gives "37.5 %". Total is zero only when
            ' there are no rows, and then this loop never runs.
            DR("PERCENTAGE") = Math.Round(CInt(DR("DISCHARGED")) * 100 / Total, 2) & " %"
        Next
        Dim TotalRow As DataRow = Dt.NewRow
        ' The total row leaves PERCENTAGE blank.
        TotalRow("OPERATOR_NAME") = "Total:"
        TotalRow("DISCHARGED") = Total
        Dt.Rows.Add(TotalRow)
        DataGridView1.DataSource = Dt
        DataGridView1.Columns("DISCHARGED").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Blue
        DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Silver
        Da = Nothing
        MDIEHMS.TSSLblWorking.Visible = False
    End Sub

    Private Sub BtnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExport.Click
        FormName = "OperatorWiseDischargeReport"
        ' The title names only the dates, because this report has no operator choice.
        Export("Operatorwise Discharge Report during : " & DTP1.Value.Date & " To : " & DTP2.Value.Date)
    End Sub

End Class
