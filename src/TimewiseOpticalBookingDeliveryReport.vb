' Builds an hour-by-hour report of optical orders and deliveries, for all shops together and for
' each shop. On load the shop list is filled with active shops plus an "--- All Shop ---" entry.
' Execute runs one query for the chosen order-date range, then counts the rows in memory with
' DataTable.Compute for each hour. It writes hour rows, totals and a waiting-for-delivery count
' into the grid. TimeDetail turns hour numbers into the AM/PM labels in the time column, and both
' event handlers reuse the shared SQL variable and ConOptical connection.
Imports System.Data.SqlClient

Public Class TimewiseOpticalBookingDeliveryReport
    Private Sub TSExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSExit.Click
        Me.Close()
    End Sub

    Private Sub BtnExecute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExecute.Click

        ' Shows the MDI processing indicator while the report is built; it is hidden again at the
        ' end of this method.
        OpticalMDI.TSSMProcessing.Visible = True
        OpticalMDI.StatusStrip1.Refresh()
        Me.DataGridView1.Rows.Clear()
        Me.DataGridView1.Refresh()

        ' CONVERT style 108 gives hh:mi:ss, so VARCHAR(2) keeps only the hour; for example
        ' 14:35:10 becomes 14. The order-date range is inlined as MM/dd/yyyy text.
        SQL = "SELECT O.OPTICALSHOP,CAST(CONVERT(VARCHAR(2),O.ORDER_TIME,108) AS INTEGER) AS ORDER_TIME," & vbCrLf & _
              "        CAST(CONVERT(VARCHAR(2),O.DELIVERY_TIME,108) AS INTEGER) AS DELIVERY_TIME,O.DELIVERY_DATE,O.OD" & vbCrLf & _
              "        FROM OPTICAL_SHOP O" & vbCrLf & _
              "        WHERE O.ORDER_DATE BETWEEN '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND '" & DTP2.Value.Date.ToString("MM/dd/yyyy") & "'" & vbCrLf & _
              "        AND OD IN ('ORDER','DELIVERY') "

        ' Any other article type adds no FITTED condition, so both kinds are counted.
        If CmbArticleType.Text = "Fitted" Then
            SQL = SQL & "AND O.FITTED='YES' "
        ElseIf CmbArticleType.Text = "None Fitted" Then
            SQL = SQL & "AND O.FITTED='NO' "
        End If

        ' This test and the one before adding @SHOP must use the same text as the entry added by
        ' the Load query.
        If CmbShopName.Text <> "--- All Shop ---" Then
            SQL = SQL & "AND O.OPTICALSHOP=@SHOP "
        End If

        SQL = SQL & "ORDER BY O.OPTICALSHOP,O.ORDER_TIME,O.DELIVERY_TIME "

        Dim SDA As New SqlDataAdapter(SQL, ConOptical)
        Dim RecordSet As New DataTable
        SDA.SelectCommand.CommandTimeout = 300
        If CmbShopName.Text <> "--- All Shop ---" Then
            SDA.SelectCommand.Parameters.AddWithValue("@SHOP", CmbShopName.Text)
        End If
        SDA.Fill(RecordSet)

        Dim ColumnTotal As Integer = 0
        Dim ColumnAll As Integer = 0
        Dim PreviousShop As String = ""
        Dim Count1 As String = ""
        Dim Count2 As String = ""
        Dim RecNos As String = ""

        ' In all-shop mode a combined block is written first, and the per-shop loop below still
        ' runs and appends a block for each shop.
        If CmbShopName.Text = "--- All Shop ---" Then
            Dim Time As Int16 = 0
            ' Runs Time from 0 to 24; query hours are 0 to 23, so the pass for 24 matches nothing
            ' and adds no row.
            While Time <= 24
                ' Count1 counts every row whose order hour falls in the slot, whatever its OD.
                ' Count2 counts only DELIVERY rows whose delivery hour is in the slot and whose
                ' delivery date is in the DTPDelivery range. The counts are kept as strings and
                ' converted back to numbers when compared or summed.
                Count1 = RecordSet.Compute("COUNT(OPTICALSHOP)", "ORDER_TIME>=" & Time & " AND ORDER_TIME<" & Time + 1).ToString.Trim
                Count2 = RecordSet.Compute("COUNT(OPTICALSHOP)", "DELIVERY_TIME>=" & Time & " AND DELIVERY_TIME<" & Time + 1 & _
                                           " AND OD='DELIVERY' AND DELIVERY_DATE>=#" & DTPDeliveryFrom.Value.Date.ToString("MM/dd/yyyy") & _
                                           "# AND DELIVERY_DATE<=#" & DTPDeliveryTo.Value.Date.ToString("MM/dd/yyyy") & "#").ToString.Trim
                If Count1 <> 0 Or Count2 <> 0 Then
                    ' Only the block's first row gets the label; for Time 9 the time cell reads "9
                    ' AM  >= To < 10 AM ".
                    Me.DataGridView1.Rows.Add(IIf(DataGridView1.RowCount = 0, "All Optical Shop", ""), _
                                              TimeDetail(Time.ToString) & " >= To < " & TimeDetail(Time + 1), Count1, Count2)
                    Me.DataGridView1.Refresh()
                    ColumnTotal = ColumnTotal + Count1
                    ColumnAll = ColumnAll + Count2
                End If
                Time = Time + 1
            End While
            Me.DataGridView1.Rows.Add("", "Total :", ColumnTotal, ColumnAll)
            Me.DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Silver
            Me.DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Blue
            Me.DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Me.DataGridView1.Refresh()
            ' The waiting count covers every row still marked ORDER, with no hour or delivery-date
            ' filter.
            RecNos = RecordSet.Compute("COUNT(OPTICALSHOP)", "OD='ORDER'").ToString.Trim
            Me.DataGridView1.Rows.Add("", "waiting for Delivery: " & RecNos, "", "")
            Me.DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Red
            Me.DataGridView1.Refresh()
        End If

        ' Rows arrive sorted by shop, so a shop's block is built when its name first differs from
        ' PreviousShop.
        For Each Row As DataRow In RecordSet.Rows
            If PreviousShop <> Row.Item("OPTICALSHOP").ToString.Trim Then
                ColumnTotal = 0
                ColumnAll = 0
                Dim Time As Int16 = 0
                While Time <= 24
                    ' Apostrophes are doubled so the filter expression stays valid for shop names
                    ' that contain quotes.
                    Count1 = RecordSet.Compute("COUNT(OPTICALSHOP)", "ORDER_TIME>=" & Time & " AND ORDER_TIME<" & Time + 1 & " AND OPTICALSHOP='" & Row.Item("OPTICALSHOP").ToString.Trim.Replace("'", "''") & "'").ToString.Trim
                    Count2 = RecordSet.Compute("COUNT(OPTICALSHOP)", "DELIVERY_TIME>=" & Time & " AND DELIVERY_TIME<" & Time + 1 & _
                                               " AND OD='DELIVERY' AND OPTICALSHOP='" & Row.Item("OPTICALSHOP").ToString.Trim.Replace("'", "''") & "' AND DELIVERY_DATE>=#" & DTPDeliveryFrom.Value.Date.ToString("MM/dd/yyyy") & _
                                               "# AND DELIVERY_DATE<=#" & DTPDeliveryTo.Value.Date.ToString("MM/dd/yyyy") & "#").ToString.Trim
                    If Count1 <> 0 Or Count2 <> 0 Then
                        ' Adds a blank spacer row before a new shop's first hour row, but not at
                        ' the top of an empty grid.
                        If DataGridView1.RowCount <> 0 And PreviousShop <> Row.Item("OPTICALSHOP").ToString.Trim Then
                            Me.DataGridView1.Rows.Add()
                        End If
                        Me.DataGridView1.Rows.Add(IIf(PreviousShop <> Row.Item("OPTICALSHOP").ToString.Trim, Row.Item("OPTICALSHOP").ToString.Trim, ""), _
                                                  TimeDetail(Time.ToString) & " >= To < " & TimeDetail(Time + 1), Count1, Count2)
                        Me.DataGridView1.Refresh()
                        ColumnTotal = ColumnTotal + Count1
                        ColumnAll = ColumnAll + Count2
                        ' Setting PreviousShop here leaves the name cell blank for later hours of
                        ' the same shop and prevents a second spacer.
                        PreviousShop = Row.Item("OPTICALSHOP").ToString.Trim
                    End If
                    Time = Time + 1
                End While
                ' These totals hold only the current shop's counts because they are reset when the
                ' shop changes.
                Me.DataGridView1.Rows.Add("", "Sub Total :", ColumnTotal, ColumnAll)
                Me.DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGray
                Me.DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Blue
                Me.DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                Me.DataGridView1.Refresh()
                RecNos = RecordSet.Compute("COUNT(OPTICALSHOP)", "OD='ORDER' AND OPTICALSHOP='" & Row.Item("OPTICALSHOP").ToString.Trim.Replace("'", "''") & "'").ToString.Trim
                Me.DataGridView1.Rows.Add("", "waiting for Delivery: " & RecNos, "", "")
                Me.DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Red
                Me.DataGridView1.Refresh()
            End If
        Next
        PreviousShop = Nothing
        Count1 = Nothing
        Count2 = Nothing
        RecordSet = Nothing
        SDA = Nothing

        OpticalMDI.TSSMProcessing.Visible = False
    End Sub
    ''' <summary>
    ''' Converts an hour to a label, e.g. 13 gives "1 PM ", 12 gives "12 PM " and 0 gives "12 AM ".
    ''' </summary>
    Public Function TimeDetail(ByVal Time As String) As String
        ' Mod 24 folds 24 back to midnight, so the last slot reads "11 PM  >= To < 12 AM ".
        If CInt(Time) Mod 24 < 12 Then
            TimeDetail = IIf(CInt(Time) Mod 24 = 0, 12, CInt(Time) Mod 24) & " AM "
        Else
            ' This branch receives hours 12 to 23 and subtracts 12 directly, so 23 gives "11 PM ".
            TimeDetail = IIf(CInt(Time) = 12, 12, CInt(Time) - 12) & " PM "
        End If
    End Function

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub TimewiseOpticalBookingDeliveryReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' UNION ALL adds the sentinel entry to the active shops; its text must match the checks in
        ' BtnExecute_Click.
        SQL = "SELECT SHOP_NAME FROM SHOP_MASTER WHERE ACTIVE='Y' UNION ALL " & _
              "SELECT '--- All Shop ---' ORDER BY SHOP_NAME"
        Dim SDA As New SqlDataAdapter(SQL, ConOptical)
        Dim DS As New DataSet
        SDA.Fill(DS, "RECORD")
        CmbShopName.DataSource = DS.Tables(0)
        CmbShopName.DisplayMember = "SHOP_NAME"
        DS = Nothing
        SDA = Nothing
        ' Selects the first article type; only the texts "Fitted" and "None Fitted" add a filter
        ' when the report runs.
        CmbArticleType.SelectedIndex = 0

    End Sub

    Private Sub TimewiseOpticalBookingDeliveryReport_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Maximizes the form on Shown, after it is first displayed.
        Me.WindowState = FormWindowState.Maximized
    End Sub
End Class
