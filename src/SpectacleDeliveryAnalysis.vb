' Reports, for each optical shop, how many orders were booked in a date range and how long they
' took to be delivered. On load, the shop combo is filled with the active shops plus an "--- All
' Shop ---" entry. The Execute button builds a two-statement SQL batch and fills both result
' tables into one DataSet. It then writes a summary row, a pending row and one row per delay for
' each shop into the grid, and ends with a highlighted grand-total row.
Imports System.Data.SqlClient
Public Class SpectacleDeliveryAnalysis

    Private Sub TSExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSExit.Click
        Me.Close()
    End Sub

    Private Sub BtnExecute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExecute.Click
        Dim SDA As SqlDataAdapter
        Dim DSet As DataSet
        Dim PDStr As String
        Dim OAmt As String

        LblProcess.Visible = True
        LblProcess.Refresh()
        DataGridView1.Rows.Clear()
        ' The first statement counts bookings per shop, taking rows whose OD is ORDER or DELIVERY,
        ' with both picker dates embedded as MM/dd/yyyy literals.
        SQL = "SELECT OPTICALSHOP,COUNT(*) AS BOOKING FROM OPTICAL_SHOP" + _
            " WHERE ORDER_DATE BETWEEN '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND '" & DTP2.Value.Date.ToString("MM/dd/yyyy") & "' AND OD IN ('ORDER','DELIVERY') "

        If CmbArticleType.Text = "Fitted" Then
            SQL = SQL + "AND FITTED='YES' "
        ElseIf CmbArticleType.Text = "None Fitted" Then
            SQL = SQL + "AND FITTED='NO' "
        End If
        If CmbShopName.Text <> "--- All Shop ---" Then
            SQL = SQL + "AND OPTICALSHOP=@SHOP "
        End If
        SQL = SQL + "GROUP BY OPTICALSHOP ORDER BY OPTICALSHOP "

        ' A second SELECT is appended to the same batch, with the same date, fitted and shop
        ' filters, so each shop in the booking table can be matched to its own delivery buckets.
        ' Day mode groups by day difference between the order and delivery dates; otherwise it
        ' groups by hour difference between the order and delivery times.
        If RdbDaywise.Checked Then
            SQL = SQL & "SELECT OPTICALSHOP,DATEDIFF(DAY,ORDER_DATE,DELIVERY_DATE) AS AFTER,COUNT(*) AS DELIVERY" + _
            " FROM OPTICAL_SHOP WHERE ORDER_DATE BETWEEN '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND '" & DTP2.Value.Date.ToString("MM/dd/yyyy") & "' AND OD='DELIVERY' "
            If CmbArticleType.Text = "Fitted" Then
                SQL = SQL + "AND FITTED='YES' "
            ElseIf CmbArticleType.Text = "None Fitted" Then
                SQL = SQL + "AND FITTED='NO' "
            End If
            If CmbShopName.Text <> "--- All Shop ---" Then
                SQL = SQL + "AND OPTICALSHOP=@SHOP "
            End If
            SQL = SQL + "GROUP BY OPTICALSHOP,DATEDIFF(DAY,ORDER_DATE,DELIVERY_DATE) ORDER BY OPTICALSHOP,AFTER"
        Else
            SQL = SQL & "SELECT OPTICALSHOP,DATEDIFF(HOUR,ORDER_TIME,DELIVERY_TIME) AS AFTER,COUNT(*) AS DELIVERY" + _
            " FROM OPTICAL_SHOP WHERE ORDER_DATE BETWEEN '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND '" & DTP2.Value.Date.ToString("MM/dd/yyyy") & "' AND OD='DELIVERY' "
            If CmbArticleType.Text = "Fitted" Then
                SQL = SQL + "AND FITTED='YES' "
            ElseIf CmbArticleType.Text = "None Fitted" Then
                SQL = SQL + "AND FITTED='NO' "
            End If
            If CmbShopName.Text <> "--- All Shop ---" Then
                SQL = SQL + "AND OPTICALSHOP=@SHOP "
            End If
            SQL = SQL + "GROUP BY OPTICALSHOP,DATEDIFF(HOUR,ORDER_TIME,DELIVERY_TIME) ORDER BY OPTICALSHOP,AFTER"
        End If

        SDA = New SqlDataAdapter(SQL, ConOptical)
        ' The parameter is added in every case; when all shops are chosen, no statement refers to
        ' it.
        SDA.SelectCommand.Parameters.AddWithValue("@SHOP", CmbShopName.Text)
        DSet = New DataSet
        ' Because the batch holds two SELECTs, Fill creates Tables(0) with bookings and Tables(1)
        ' with deliveries.
        SDA.Fill(DSet, "REPORT")
        Dim TvOrder As String = 0
        Dim TvDelivery As String = 0
        For Each DR As DataRow In DSet.Tables(0).Rows
            ' Adds up one shop's deliveries over all its delay buckets, doubling any apostrophe in
            ' the shop name for the Compute filter; a shop with no deliveries yields an empty
            ' string, which becomes 0.
            OAmt = DSet.Tables(1).Compute("SUM(DELIVERY)", "OPTICALSHOP='" & DR("OPTICALSHOP").ToString.Replace("'", "''") & "'").ToString.Trim
            If OAmt = "" Then
                PDStr = 0
            Else
                PDStr = OAmt
            End If
            ' These running totals over all shops feed the grand-total row.
            TvOrder = TvOrder + DR("BOOKING")
            TvDelivery = TvDelivery + CInt(PDStr)
            DataGridView1.Rows.Add(DR("OPTICALSHOP"), "Total order Booking: " & DR("BOOKING"), _
                     PDStr, Math.Round((PDStr * 100) / DR("BOOKING"), 2).ToString & " %")

            ' Example: 10 bookings and 7 deliveries give a summary of 70 %, then this row shows 3
            ' and 30 %; the row is skipped when every booking was delivered.
            If DR("BOOKING") <> PDStr Then
                DataGridView1.Rows.Add("", "Order in Booking", DR("BOOKING") - PDStr, _
                Math.Round(((DR("BOOKING") - PDStr) * 100) / DR("BOOKING"), 2).ToString & " %")
            End If

            ' Every delivery row is scanned, and only the current shop's buckets are listed; a
            ' delay of 0 is shown as "at booking".
            For Each DR1 As DataRow In DSet.Tables(1).Rows
                If DR("OPTICALSHOP") = DR1("OPTICALSHOP") Then
                    DataGridView1.Rows.Add("", "Delivery " & If(DR1("AFTER") = "0", "at booking", "After " & DR1("AFTER")) & If(RdbDaywise.Checked, " days", " hours"), DR1("DELIVERY"), _
                    Math.Round((DR1("DELIVERY") * 100) / DR("BOOKING"), 2).ToString & " %")
                End If
            Next

        Next

        ' The overall delivery percentage is all deliveries over all bookings and, unlike the
        ' per-shop rows, carries no % suffix.
        DataGridView1.Rows.Add("", "Grand total booking: " & TvOrder, TvDelivery, _
        Math.Round((TvDelivery * 100) / TvOrder, 2))

        OAmt = Nothing
        PDStr = Nothing
        ' The row just added is the grand total, so the last grid row is the one highlighted.
        DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Silver
        DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Blue

        DSet = Nothing
        SDA = Nothing
        LblProcess.Visible = False
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub RegistrationCashDetail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim SDA As SqlDataAdapter
        Dim DS As DataSet
        ':::::::::::::::::::::::Show shop name in combo box::::::::::::::::::::
        SQL = "SELECT SHOP_NAME FROM SHOP_MASTER WHERE ACTIVE='Y' UNION ALL SELECT '--- All Shop ---' ORDER BY SHOP_NAME"
        SDA = New SqlDataAdapter(SQL, ConOptical)
        DS = New DataSet
        SDA.Fill(DS, "RECORD")
        CmbShopName.DataSource = DS.Tables(0)
        CmbShopName.DisplayMember = "SHOP_NAME"
        DS = Nothing
        SDA = Nothing
        ' Starts with the non-fitted filter, so FITTED='NO' applies until the user changes it.
        CmbArticleType.Text = "None Fitted"
    End Sub
End Class
