' Lists the donations of one centre and company within a date range, optionally limited to
' districts of the chosen state, ends the list with a total row, and exports the grid under a
' matching caption. On load, the active states and their countries are read into DSState, which
' later supplies the country of a selected state. The detail and total queries share one filter
' text, so both cover the same rows.
Imports System.Data.SqlClient
Public Class StateWiseReport
    Dim ADPState As SqlDataAdapter
    ''' <summary>
    ''' Holds the STATE table filled on load. The selection handler searches this table, so it must
    ''' be filled before any state is chosen.
    ''' </summary>
    Dim DSState As New DataSet
    Private Sub BtnExecute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExecute.Click
        Dim strChk As String
        strChk = ""
        SQL = "SELECT * FROM (SELECT N.DONATOR_NAME,CONVERT(VARCHAR,N.DONATION_DATE,105) AS DONATION_DATE,"
        ' Drops the first two characters of the receipt number, so a receipt stored as 251234 is
        ' shown as 1234.
        SQL = SQL & "SUBSTRING(CAST(N.RECIEPT_NO AS VARCHAR),3,LEN(N.RECIEPT_NO)) AS RECEIPT_NO,"
        SQL = SQL & "N.AMOUNT,N.DONATION_HEAD,N.DONATE_TO AS DONATE_FOR "
        SQL = SQL & "FROM DONATION_DB N "
        If CmbState.Text.Trim <> "ALL STATE" Then
            ' The joins are needed only to reach the donor's district, so for all states the query
            ' reads donations alone.
            strChk = "INNER JOIN SYDARA_DB G ON G.ID_NO=N.ID_NO INNER JOIN DISTRICT_MASTER D ON G.DISTRICT=D.DISTRICT_CODE "
        End If

        strChk = strChk & "WHERE N.STATUS IS NULL AND N.DONATION_CENTRE=@CentreCode AND N.COMPANY_CODE=@CompanyCode "
        strChk = strChk & "AND N.DONATION_DATE BETWEEN @FromDate AND @ToDate "
        If CmbState.Text.Trim <> "ALL STATE" Then
            strChk = strChk & "AND G.DISTRICT IN (SELECT DISTRICT_CODE FROM DISTRICT_MASTER WHERE STATE=@State AND ACTIVE='Y') "
        End If
        SQL = SQL & strChk

        SQL = SQL & "UNION ALL "
        ' The total branch reuses the same joins and filters. Its empty name and date columns mark
        ' it as the summary row.
        SQL = SQL & "SELECT '','','Total Amount=',SUM(AMOUNT) AS AMOUNT,'','' FROM DONATION_DB N "
        SQL = SQL & strChk

        ' An empty date converts to the earliest datetime, so this descending sort puts the total
        ' row last.
        SQL = SQL & ") X ORDER BY CONVERT(DATETIME,X.DONATION_DATE,105) DESC"

        Dim ADP As New SqlDataAdapter(SQL, ConSydaraBen)
        ADP.SelectCommand.Parameters.AddWithValue("@CentreCode", If(DonationCentreCode, ""))
        ADP.SelectCommand.Parameters.AddWithValue("@CompanyCode", If(company_code, ""))
        ADP.SelectCommand.Parameters.AddWithValue("@FromDate", DTP1.Value.Date)
        ADP.SelectCommand.Parameters.AddWithValue("@ToDate", DTP2.Value.Date)
        ADP.SelectCommand.Parameters.AddWithValue("@State", CmbState.Text.Trim)
        Dim DS As New DataSet
        ADP.Fill(DS, "Table1")
        DataGridView1.DataSource = DS
        DataGridView1.DataMember = "Table1"

        DataGridView1.Columns("DONATOR_NAME").Width = 250
        DataGridView1.Columns("AMOUNT").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridView1.Columns("DONATION_HEAD").Width = 120
        DataGridView1.Columns("DONATE_FOR").Width = 150

        ' Colours the last grid row, which the sort above makes the total row.
        DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Blue
        DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Gray
        strChk = Nothing
        DS = Nothing
        ADP = Nothing
    End Sub
    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
    Private Sub StateWiseReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SQL = "SELECT STATE,COUNTRY FROM DISTRICT_MASTER WHERE STATE<>'' AND ACTIVE='Y' GROUP BY STATE,COUNTRY ORDER BY STATE"
        ADPState = New SqlDataAdapter(SQL, ConSydaraBen)
        ADPState.Fill(DSState, "STATE")

        For Each DRow As DataRow In DSState.Tables("STATE").Rows
            CmbState.Items.Add(DRow("STATE"))
        Next

        ' Setting the index raises SelectedIndexChanged, so the country label is filled as soon as
        ' the form loads.
        CmbState.SelectedIndex = 0

    End Sub
    Private Sub CmbState_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbState.SelectedIndexChanged
        If CmbState.Text.Trim <> "ALL STATE" Then
            Dim drOrgMasterArr As DataRow()
            ' Single quotes are doubled so that a state name containing one still forms a valid
            ' filter expression. The first matching row supplies the country.
            drOrgMasterArr = DSState.Tables("STATE").Select("STATE='" & CmbState.Text.Replace("'", "''") & "'", "COUNTRY", DataViewRowState.CurrentRows)
            LblCountry.Text = drOrgMasterArr(0)("COUNTRY").ToString.Trim
        End If
    End Sub
    Private Sub TSMBtnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMBtnExport.Click
        Dim msg As String
        FormName = "StateWiseReport"
        msg = "Donation Received"
        If CmbState.Text.Trim <> "ALL STATE" Then
            msg = msg & " from State-" & CmbState.Text.Trim & "," & LblCountry.Text
        End If
        ' The dates are added to the caption in the current culture's default date format.
        msg = msg & " During the Date " & DTP1.Value.Date & " To " & DTP2.Value.Date
        Export(msg)
        msg = Nothing
    End Sub
End Class
