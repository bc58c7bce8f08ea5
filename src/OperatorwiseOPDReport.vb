' Builds an operator-wise OPD summary for a chosen date range and operator. When the form is
' shown, the operator combo is filled with active operators plus an 'ALL' entry, and the report
' handler compares against that code. The execute handler builds one SQL batch of three SELECTs
' and loads it through DSGlobalRowsLoad. It then reads DSGlobal tables 0 to 2 in that order: the
' per-operator counts fill the grid and a total row, and the two single counts fill the labels.
Imports System.Data.SqlClient

Public Class OperatorwiseOPDReport

    Private Sub TSExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Visit counts come from MOD1 rows of ENTRY_DETAIL_MASTER. The end date is moved one day later
    ''' and compared with &lt;, so the whole last day is counted: 03/01 to 03/05 becomes &gt;=
    ''' '03/01' and &lt; '03/06'.
    ''' </summary>
    Private Sub BtnExecute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExecute.Click
        Dim TotalNewOPD As Integer = 0
        Dim GrandTotalOPD As Integer = 0
        '-----------
        MDIEHMS.TSSLblWorking.Visible = True
        MDIEHMS.StatusStrip.Refresh()
        DataGridView1.Rows.Clear()
        DataGridView1.Refresh()
        '----------------
        SQL = "SELECT S.OPERATOR_NAME,SUM(S.NEW_OPD) AS NEW_OPD,SUM(S.FOLLOW_UP) AS FOLLOW_UP," & vbCrLf _
            & "        SUM(S.NEW_OPD)+SUM(S.FOLLOW_UP) AS TOTAL_OPD" & vbCrLf _
            & "        FROM(" _
            & "SELECT O.OPERATOR_NAME,COUNT(*) AS NEW_OPD,'' AS FOLLOW_UP" & vbCrLf _
            & "        FROM ENTRY_DETAIL_MASTER E,OPERATOR_MASTER O" & vbCrLf _
            & "        WHERE E.USER_CODE=O.OPERATOR_CODE" & vbCrLf _
            & "        AND E.REMARK='NEW REGISTRATION' AND E.MODULE_CODE='MOD1'" & vbCrLf _
            & "        AND E.DATE >= '" & DTP1.Value.Date.ToString("MM/dd/yyyy") _
            & "' AND E.DATE < '" & DTP2.Value.AddDays(1).Date.ToString("MM/dd/yyyy") & "' "
        '----------
        If CmbOperatorName.SelectedValue <> "ALL" Then
            ' The operator filter is repeated in both union branches because each branch reads
            ' ENTRY_DETAIL_MASTER on its own.
            SQL = SQL & "AND E.USER_CODE='" & CmbOperatorName.SelectedValue.ToString & "' "
        End If
        ' Each branch puts an empty literal in the other count column so both sides of UNION ALL
        ' have the same columns. The outer query then sums an operator's new and follow-up rows
        ' into one row.
        SQL = SQL & "GROUP BY O.OPERATOR_NAME "
        '------------
        SQL = SQL & "UNION ALL" & vbCrLf _
            & "        SELECT O.OPERATOR_NAME,'',COUNT(*) AS FOLLOW_UP" & vbCrLf _
            & "        From ENTRY_DETAIL_MASTER E, OPERATOR_MASTER O" & vbCrLf _
            & "        WHERE E.USER_CODE = O.OPERATOR_CODE" & vbCrLf _
            & "        AND E.REMARK='FOLLOWUP' AND E.MODULE_CODE='MOD1'" & vbCrLf _
            & "        AND E.DATE >= '" & DTP1.Value.Date.ToString("MM/dd/yyyy") _
            & "' AND E.DATE < '" & DTP2.Value.AddDays(1).Date.ToString("MM/dd/yyyy") & "' "
        '----------
        If CmbOperatorName.SelectedValue <> "ALL" Then
            SQL = SQL & "AND E.USER_CODE='" & CmbOperatorName.SelectedValue.ToString & "' "
        End If
        ' Closes the derived table S. The SELECTs appended after this are separate statements in
        ' the same batch, and each returns its own result table.
        SQL = SQL & "GROUP BY O.OPERATOR_NAME)S" & vbCrLf _
            & "        GROUP BY S.OPERATOR_NAME" & vbCrLf _
            & "        ORDER BY TOTAL_OPD "
        '-----------------
        SQL = SQL & "SELECT COUNT(P.MR_NO) AS CELL_NO FROM PATIENT_REGISTRATION_MASTER P"
        '----------------
        If CmbOperatorName.SelectedValue <> "ALL" Then
            ' With 'ALL', every registration in the range is counted. With one operator, the query
            ' joins to that operator's new-registration entries by MR_NO. These registration dates
            ' use BETWEEN on plain dates, unlike the visit range above.
            SQL = SQL & ",ENTRY_DETAIL_MASTER E"
        End If
        '-------------
        SQL = SQL & " WHERE P.REGISTERED_DATE BETWEEN '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND '" _
            & DTP2.Value.Date.ToString("MM/dd/yyyy") & "' AND P.POLICE_STATION<>'' "
        '-------------
        If CmbOperatorName.SelectedValue <> "ALL" Then
            SQL = SQL & "AND E.REMARK='NEW REGISTRATION' AND E.MODULE_CODE='MOD1' AND E.MR_NO=P.MR_NO AND E.USER_CODE='" & CmbOperatorName.SelectedValue.ToString & "' "
        End If
        '-----------------
        SQL = SQL & "SELECT COUNT(P.MR_NO) AS EMAIL_ID FROM PATIENT_REGISTRATION_MASTER P"
        '----------------
        If CmbOperatorName.SelectedValue <> "ALL" Then
            SQL = SQL & ",ENTRY_DETAIL_MASTER E"
        End If
        '-------------
        SQL = SQL & " WHERE P.REGISTERED_DATE BETWEEN '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND '" _
            & DTP2.Value.Date.ToString("MM/dd/yyyy") & "' AND P.EMAIL_ID<>'' "
        '-------------
        If CmbOperatorName.SelectedValue <> "ALL" Then
            SQL = SQL & "AND E.REMARK='NEW REGISTRATION' AND E.MODULE_CODE='MOD1' AND E.MR_NO=P.MR_NO AND E.USER_CODE='" & CmbOperatorName.SelectedValue.ToString & "' "
        End If

        '------------------
        DSGlobalRowsLoad(ConSNC)
        '--------
        For Each DR As DataRow In DSGlobal.Tables(0).Rows
            ' Values are read as strings and added through implicit numeric conversion. The
            ' follow-up total is not summed here; the total row derives it as grand total minus
            ' new.
            TotalNewOPD = TotalNewOPD + DR("NEW_OPD").ToString
            GrandTotalOPD = GrandTotalOPD + DR("TOTAL_OPD").ToString
        Next
        '------
        For Each DR As DataRow In DSGlobal.Tables(0).Rows
            ' The last column is each operator's share of all visits: totals of 5 and 5 give
            ' 5*100/10 = 50 %.
            DataGridView1.Rows.Add( _
                DR("OPERATOR_NAME").ToString, _
                DR("NEW_OPD").ToString, _
                DR("FOLLOW_UP").ToString, _
                DR("TOTAL_OPD").ToString, _
                Math.Round(CDbl((DR("TOTAL_OPD").ToString) * 100) / CDbl(GrandTotalOPD), 2).ToString & " %")
            DataGridView1.Refresh()
        Next
        '-----
        DataGridView1.Rows.Add("Total:", TotalNewOPD, (GrandTotalOPD - TotalNewOPD), GrandTotalOPD, "")
        ' Styles the total row just added. With new counts of 3 and 1 and totals of 5 and 5, that
        ' row shows 4, 10-4 = 6 and 10.
        DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Blue
        ' The labels below show new registrations as a share of all visits. They also show the
        ' counts from tables 1 and 2 as shares of new registrations, so 3 of 4 gives 75 %.
        DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Silver
        '--------------
        lblTotalNewPatient.Text = TotalNewOPD & Space(5) & "[" & Math.Round((TotalNewOPD * 100) / GrandTotalOPD, 2).ToString & " %]"
        '-------------
        LblGivenMobNo.Text = DSGlobal.Tables(1).Rows(0).Item(0).ToString & Space(5) & "[" & Math.Round((CDbl((DSGlobal.Tables(1).Rows(0).Item(0).ToString) * 100) / CDbl(TotalNewOPD)), 2).ToString & " %]"
        '-------------
        LblGivenEmailID.Text = DSGlobal.Tables(2).Rows(0).Item(0).ToString & Space(5) & "[" & Math.Round((CDbl((DSGlobal.Tables(2).Rows(0).Item(0).ToString) * 100) / CDbl(TotalNewOPD)), 2).ToString & " %]"
        '-------
        TotalNewOPD = 0
        GrandTotalOPD = 0
        '-------
        MDIEHMS.TSSLblWorking.Visible = False
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reloads the operator list each time the form is shown. The 'ALL' code is the value
    ''' BtnExecute_Click checks to leave out every operator filter.
    ''' </summary>
    Private Sub OPDCashReport_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Me.WindowState = FormWindowState.Maximized
        '-----------------
        SQL = "SELECT OPERATOR_CODE,OPERATOR_NAME FROM OPERATOR_MASTER WHERE ACTIVE='Y'" & vbCrLf _
            & "        UNION" & vbCrLf _
            & "        SELECT 'ALL','--- ALL ---'" & vbCrLf _
            & "        ORDER BY OPERATOR_NAME"
        Dim SDAOperatorCode As New SqlDataAdapter(SQL, ConSNC)
        Dim DTOperatorCode As New DataTable
        SDAOperatorCode.Fill(DTOperatorCode)
        CmbOperatorName.DataSource = DTOperatorCode
        CmbOperatorName.DisplayMember = "OPERATOR_NAME"
        CmbOperatorName.ValueMember = "OPERATOR_CODE"
        '----------
        DTOperatorCode = Nothing
        SDAOperatorCode = Nothing
    End Sub

End Class
