' Builds a count report of optical shop orders between two dates for the chosen item category
' (frame, fitted, glass or all three) and shop. On Execute, the handler builds a batch of one to
' three grouped SELECTs and fills a DataSet whose tables follow the batch order. It then walks
' each table and adds one grid row per type with its FREE, SUBSIDY and PAID counts. The panel
' labels also serve as running totals: they are zeroed first, added to during the loops, and
' finally combined into per-category and grand totals. The Load handler fills the shop list, which
' the Execute handler reads for its shop filter.
Imports System.Data.SqlClient
Public Class Monthly_Optical_PatientDetail
    ''' <summary>
    ''' Runs the report. The steps must stay in this order: the labels are zeroed before the loops
    ''' add into them, and each totals row reads those labels only after the loop for its category
    ''' has finished.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExecute.Click

        ' Shows the parent window's processing indicator. Refresh repaints the status strip at
        ' once, because the query below runs on the UI thread and would otherwise hold back the
        ' repaint until the handler returns.
        OpticalMDI.TSSMProcessing.Visible = True
        OpticalMDI.StatusStrip1.Refresh()

        ' Shows only the summary panel for the chosen category. Any other text, including the
        ' all-categories entry, shows all three panels.
        If Cmb_Item.Text = "FRAME" Then
            GrbFrame.Visible = True : GrbFitted.Visible = False : GrbGlass.Visible = False
        ElseIf Cmb_Item.Text = "FITTED" Then
            GrbFrame.Visible = False : GrbGlass.Visible = False : GrbFitted.Visible = True
        ElseIf Cmb_Item.Text = "GLASS" Then
            GrbFrame.Visible = False : GrbGlass.Visible = True : GrbFitted.Visible = False
        Else : GrbFrame.Visible = True : GrbFitted.Visible = True : GrbGlass.Visible = True
        End If

        ' Every summary label starts at 0 because the loops below add each type's counts into it
        ' with +=. With a numeric right side, += converts the label text to a number and adds,
        ' rather than appending text.
        Lbl_FFree.Text = Val(0) : Lbl_FSubsidy.Text = Val(0) : Lbl_FPaid.Text = Val(0) : Lbl_FTotal.Text = Val(0)
        Lbl_FtFree.Text = Val(0) : Lbl_FtSubsidy.Text = Val(0) : Lbl_FtPaid.Text = Val(0) : Lbl_FtTotal.Text = Val(0)
        Lbl_Fg.Text = Val(0) : Lbl_PG.Text = Val(0) : Lbl_SG.Text = Val(0) : Lbl_TG.Text = Val(0)

        ' Clears the batch and any rows from an earlier run. Rows are added by hand below, so the
        ' grid must not stay bound to a data member.
        SQL = ""
        DGVReport.DataMember = Nothing
        DGVReport.Rows.Clear()

        ' Each selected category appends its own SELECT to one batch. Rows are grouped by type and
        ' remark and ordered by type, so all rows of one type arrive next to each other, which the
        ' loops below rely on. The shop condition is added only when a specific shop is chosen.
        If Cmb_Item.Text.Trim = "--- ALL ---" Or Cmb_Item.Text.Trim = "FRAME" Then
            SQL = SQL & "SELECT FRAME_TYPE,REMARK,COUNT(*) As TOTAL_SELL FROM OPTICAL_SHOP
        WHERE ORDER_DATE BETWEEN @FromDate AND @ToDate
        And OD IN ('ORDER','DELIVERY')
        And FRAME_TYPE<>'NULL' "
            If Cmb_ShopName.Text.Trim <> "--- ALL ---" Then
                SQL = SQL & "AND OPTICALSHOP=@Shop "
            End If
            SQL = SQL & "GROUP BY FRAME_TYPE,REMARK
        ORDER BY FRAME_TYPE,REMARK "
        End If

        ' In an all-categories batch this is the second statement, so its result lands in the
        ' second table.
        If Cmb_Item.Text.Trim = "--- ALL ---" Or Cmb_Item.Text.Trim = "FITTED" Then
            SQL = SQL & "SELECT FITTED_TYPE,REMARK,COUNT(*) As TOTAL_SELL FROM OPTICAL_SHOP
        WHERE ORDER_DATE BETWEEN @FromDate AND @ToDate
        And OD IN ('ORDER','DELIVERY')
        And FITTED_TYPE<>'NULL' "
            If Cmb_ShopName.Text.Trim <> "--- ALL ---" Then
                SQL = SQL & "AND OPTICALSHOP=@Shop "
            End If
            SQL = SQL & "GROUP BY FITTED_TYPE,REMARK
        ORDER BY FITTED_TYPE,REMARK "
        End If

        ' In an all-categories batch this is the third statement. When run alone it is the only
        ' statement and lands in the first table.
        If Cmb_Item.Text.Trim = "--- ALL ---" Or Cmb_Item.Text.Trim = "GLASS" Then
            SQL = SQL & "SELECT GLASS_TYPE,REMARK,COUNT(*) As TOTAL_SELL FROM OPTICAL_SHOP
        WHERE ORDER_DATE BETWEEN @FromDate AND @ToDate
        And OD IN ('ORDER','DELIVERY')
        And GLASS_TYPE<>'NULL' "
            If Cmb_ShopName.Text.Trim <> "--- ALL ---" Then
                SQL = SQL & "AND OPTICALSHOP=@Shop "
            End If
            SQL = SQL & "GROUP BY GLASS_TYPE,REMARK
        ORDER BY GLASS_TYPE,REMARK "
        End If

        ' The batch runs on the shared optical connection. The adapter's Fill opens the connection
        ' if it is closed and closes it again afterwards.
        Dim Com As New SqlDataAdapter(SQL, ConOptical)
        ' Dates are sent as month/day/year strings of the date part only, and the server converts
        ' them. BETWEEN includes both end dates.
        Com.SelectCommand.Parameters.AddWithValue("@FromDate", DTP1.Value.Date.ToString("MM/dd/yyyy"))
        Com.SelectCommand.Parameters.AddWithValue("@ToDate", DTP2.Value.Date.ToString("MM/dd/yyyy"))
        ' @Shop is added even when no statement refers to it. The extra parameter does not change
        ' the results.
        Com.SelectCommand.Parameters.AddWithValue("@Shop", Cmb_ShopName.Text.Trim)
        Dim DS As New DataSet
        ' A multi-statement batch fills one table per SELECT, in statement order. With all
        ' categories, table 0 is frame, 1 is fitted and 2 is glass. With one category, its rows
        ' are in table 0.
        Com.Fill(DS)

        Dim TextExit As String
        ' ExitValue holds the PAID count and PaidValue holds the SUBSIDY count. Grid rows are laid
        ' out as type, free, subsidy, paid, total.
        Dim ExitValue, FreeValue, PaidValue As Integer

        ' All categories print in the order fitted, frame, glass. This differs from the batch
        ' order, so each block reads its own table by index.
        If Cmb_Item.Text.Trim = "--- ALL ---" Then
            DGVReport.Rows.Add("Fitted Report :")
            DGVReport.Rows(DGVReport.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightSkyBlue

            ' A type is processed only when it differs from the last one handled; later rows of
            ' the same type are skipped because Compute below already sums them all. Example: rows
            ' A/FREE 1, A/PAID 3 and B/SUBSIDY 2 give grid rows A 1 0 3 4 and B 0 2 0 2.
            For Each row As DataRow In DS.Tables(1).Rows
                If TextExit <> row("FITTED_TYPE").ToString.Trim Then
                    FreeValue = Val(0) : PaidValue = Val(0) : ExitValue = Val(0) : TextExit = row("FITTED_TYPE").ToString

                    ' Compute sums the counts for this type and remark across the whole table, and
                    ' quotes in the type are doubled so the filter expression parses. When no row
                    ' matches, Compute returns DBNull, whose text is empty. VB treats an empty
                    ' string as equal to Nothing, so IIf substitutes 0.
                    Temp = DS.Tables(1).Compute("SUM(TOTAL_SELL)", "FITTED_TYPE='" & Replace(TextExit, "'", "''") & "' AND REMARK='PAID'").ToString.Trim
                    ExitValue = IIf(Temp = Nothing, Val(0), Temp) : Lbl_FtPaid.Text += ExitValue

                    Temp = DS.Tables(1).Compute("SUM(TOTAL_SELL)", "FITTED_TYPE='" & Replace(TextExit, "'", "''") & "' AND REMARK='FREE'").ToString.Trim
                    FreeValue = IIf(Temp = Nothing, Val(0), Temp) : Lbl_FtFree.Text += FreeValue

                    Temp = DS.Tables(1).Compute("SUM(TOTAL_SELL)", "FITTED_TYPE='" & Replace(TextExit, "'", "''") & "' AND REMARK='SUBSIDY'").ToString.Trim
                    PaidValue = IIf(Temp = Nothing, Val(0), Temp) : Lbl_FtSubsidy.Text += PaidValue

                    DGVReport.Rows.Add(TextExit, FreeValue, PaidValue, ExitValue, FreeValue + PaidValue + ExitValue)
                End If
            Next
            ' The subtotal is taken from the accumulated labels. Continuing the example, free 1,
            ' subsidy 2 and paid 3 give 6, written as a styled totals row followed by a blank
            ' separator row.
            Lbl_FtTotal.Text = Val(Lbl_FtFree.Text) + Val(Lbl_FtSubsidy.Text) + Val(Lbl_FtPaid.Text)
            DGVReport.Rows.Add("Total:", Lbl_FtFree.Text, Lbl_FtSubsidy.Text, Lbl_FtPaid.Text, Lbl_FtTotal.Text)
            DGVReport.Rows(DGVReport.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGray
            DGVReport.Rows(DGVReport.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Blue
            DGVReport.Rows(DGVReport.Rows.Count - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DGVReport.Rows.Add()


            DGVReport.Rows.Add("Frame Report :")
            DGVReport.Rows(DGVReport.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightSkyBlue

            ' Cleared so the first type of the next table is not compared against the last fitted
            ' type.
            TextExit = Nothing
            For Each row As DataRow In DS.Tables(0).Rows
                If TextExit <> row("FRAME_TYPE").ToString.Trim Then
                    FreeValue = Val(0) : PaidValue = Val(0) : ExitValue = Val(0) : TextExit = row("FRAME_TYPE").ToString

                    Temp = DS.Tables(0).Compute("SUM(TOTAL_SELL)", "FRAME_TYPE='" & Replace(TextExit, "'", "''") & "' AND REMARK='PAID'").ToString.Trim
                    ExitValue = IIf(Temp = Nothing, Val(0), Temp) : Lbl_FPaid.Text += ExitValue

                    Temp = DS.Tables(0).Compute("SUM(TOTAL_SELL)", "FRAME_TYPE='" & Replace(TextExit, "'", "''") & "' AND REMARK='FREE'").ToString.Trim
                    FreeValue = IIf(Temp = Nothing, Val(0), Temp) : Lbl_FFree.Text += FreeValue

                    Temp = DS.Tables(0).Compute("SUM(TOTAL_SELL)", "FRAME_TYPE='" & Replace(TextExit, "'", "''") & "' AND REMARK='SUBSIDY'").ToString.Trim
                    PaidValue = IIf(Temp = Nothing, Val(0), Temp) : Lbl_FSubsidy.Text += PaidValue

                    DGVReport.Rows.Add(TextExit, FreeValue, PaidValue, ExitValue, FreeValue + PaidValue + ExitValue)
                End If
            Next
            Lbl_FTotal.Text = Val(Lbl_FFree.Text) + Val(Lbl_FSubsidy.Text) + Val(Lbl_FPaid.Text)
            DGVReport.Rows.Add("Total:", Lbl_FFree.Text, Lbl_FSubsidy.Text, Lbl_FPaid.Text, Lbl_FTotal.Text)
            DGVReport.Rows(DGVReport.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGray
            DGVReport.Rows(DGVReport.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Blue
            DGVReport.Rows(DGVReport.Rows.Count - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DGVReport.Rows.Add()


            DGVReport.Rows.Add("Glass Report :")
            DGVReport.Rows(DGVReport.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightSkyBlue

            TextExit = Nothing
            For Each row As DataRow In DS.Tables(2).Rows
                ' Glass counts go into Lbl_Fg (free), Lbl_SG (subsidy) and Lbl_PG (paid), and
                ' their sum goes into Lbl_TG.
                If TextExit <> row("GLASS_TYPE").ToString.Trim Then
                    FreeValue = Val(0) : PaidValue = Val(0) : ExitValue = Val(0) : TextExit = row("GLASS_TYPE").ToString

                    Temp = DS.Tables(2).Compute("SUM(TOTAL_SELL)", "GLASS_TYPE='" & Replace(TextExit, "'", "''") & "' AND REMARK='PAID'").ToString.Trim
                    ExitValue = IIf(Temp = Nothing, Val(0), Temp) : Lbl_PG.Text += ExitValue

                    Temp = DS.Tables(2).Compute("SUM(TOTAL_SELL)", "GLASS_TYPE='" & Replace(TextExit, "'", "''") & "' AND REMARK='FREE'").ToString.Trim
                    FreeValue = IIf(Temp = Nothing, Val(0), Temp) : Lbl_Fg.Text += FreeValue

                    Temp = DS.Tables(2).Compute("SUM(TOTAL_SELL)", "GLASS_TYPE='" & Replace(TextExit, "'", "''") & "' AND REMARK='SUBSIDY'").ToString.Trim
                    PaidValue = IIf(Temp = Nothing, Val(0), Temp) : Lbl_SG.Text += PaidValue

                    DGVReport.Rows.Add(TextExit, FreeValue, PaidValue, ExitValue, FreeValue + PaidValue + ExitValue)
                End If
            Next
            Lbl_TG.Text = Val(Lbl_Fg.Text) + Val(Lbl_SG.Text) + Val(Lbl_PG.Text)
            DGVReport.Rows.Add("Total:", Lbl_Fg.Text, Lbl_SG.Text, Lbl_PG.Text, Lbl_TG.Text)
            DGVReport.Rows(DGVReport.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGray
            DGVReport.Rows(DGVReport.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Blue
            DGVReport.Rows(DGVReport.Rows.Count - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ElseIf Cmb_Item.Text.Trim = "FRAME" Then
            DGVReport.Rows.Add("Frame Report :")
            DGVReport.Rows(DGVReport.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightSkyBlue

            For Each row As DataRow In DS.Tables(0).Rows
                If TextExit <> row("FRAME_TYPE").ToString.Trim Then
                    FreeValue = Val(0) : PaidValue = Val(0) : ExitValue = Val(0) : TextExit = row("FRAME_TYPE").ToString

                    Temp = DS.Tables(0).Compute("SUM(TOTAL_SELL)", "FRAME_TYPE='" & Replace(TextExit, "'", "''") & "' AND REMARK='PAID'").ToString.Trim
                    ExitValue = IIf(Temp = Nothing, Val(0), Temp) : Lbl_FPaid.Text += ExitValue

                    Temp = DS.Tables(0).Compute("SUM(TOTAL_SELL)", "FRAME_TYPE='" & Replace(TextExit, "'", "''") & "' AND REMARK='FREE'").ToString.Trim
                    FreeValue = IIf(Temp = Nothing, Val(0), Temp) : Lbl_FFree.Text += FreeValue

                    Temp = DS.Tables(0).Compute("SUM(TOTAL_SELL)", "FRAME_TYPE='" & Replace(TextExit, "'", "''") & "' AND REMARK='SUBSIDY'").ToString.Trim
                    PaidValue = IIf(Temp = Nothing, Val(0), Temp) : Lbl_FSubsidy.Text += PaidValue

                    DGVReport.Rows.Add(TextExit, FreeValue, PaidValue, ExitValue, FreeValue + PaidValue + ExitValue)
                End If
            Next
            Lbl_FTotal.Text = Val(Lbl_FFree.Text) + Val(Lbl_FSubsidy.Text) + Val(Lbl_FPaid.Text)
            DGVReport.Rows.Add("Total:", Lbl_FFree.Text, Lbl_FSubsidy.Text, Lbl_FPaid.Text, Lbl_FTotal.Text)
            DGVReport.Rows(DGVReport.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGray
            DGVReport.Rows(DGVReport.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Blue
            DGVReport.Rows(DGVReport.Rows.Count - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ElseIf Cmb_Item.Text.Trim = "FITTED" Then
            DGVReport.Rows.Add("Fitted Report :")
            DGVReport.Rows(DGVReport.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightSkyBlue

            For Each row As DataRow In DS.Tables(0).Rows
                If TextExit <> row("FITTED_TYPE").ToString.Trim Then
                    FreeValue = Val(0) : PaidValue = Val(0) : ExitValue = Val(0) : TextExit = row("FITTED_TYPE").ToString

                    Temp = DS.Tables(0).Compute("SUM(TOTAL_SELL)", "FITTED_TYPE='" & Replace(TextExit, "'", "''") & "' AND REMARK='PAID'").ToString.Trim
                    ExitValue = IIf(Temp = Nothing, Val(0), Temp) : Lbl_FtPaid.Text += ExitValue

                    Temp = DS.Tables(0).Compute("SUM(TOTAL_SELL)", "FITTED_TYPE='" & Replace(TextExit, "'", "''") & "' AND REMARK='FREE'").ToString.Trim
                    FreeValue = IIf(Temp = Nothing, Val(0), Temp) : Lbl_FtFree.Text += FreeValue

                    Temp = DS.Tables(0).Compute("SUM(TOTAL_SELL)", "FITTED_TYPE='" & Replace(TextExit, "'", "''") & "' AND REMARK='SUBSIDY'").ToString.Trim
                    PaidValue = IIf(Temp = Nothing, Val(0), Temp) : Lbl_FtSubsidy.Text += PaidValue

                    DGVReport.Rows.Add(TextExit, FreeValue, PaidValue, ExitValue, FreeValue + PaidValue + ExitValue)
                End If
            Next
            Lbl_FtTotal.Text = Val(Lbl_FtFree.Text) + Val(Lbl_FtSubsidy.Text) + Val(Lbl_FtPaid.Text)
            DGVReport.Rows.Add("Total:", Lbl_FtFree.Text, Lbl_FtSubsidy.Text, Lbl_FtPaid.Text, Lbl_FtTotal.Text)
            DGVReport.Rows(DGVReport.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGray
            DGVReport.Rows(DGVReport.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Blue
            DGVReport.Rows(DGVReport.Rows.Count - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ElseIf Cmb_Item.Text.Trim = "GLASS" Then
            DGVReport.Rows.Add("Glass Report :")
            DGVReport.Rows(DGVReport.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightSkyBlue

            For Each row As DataRow In DS.Tables(0).Rows
                If TextExit <> row("GLASS_TYPE").ToString.Trim Then
                    FreeValue = Val(0) : PaidValue = Val(0) : ExitValue = Val(0) : TextExit = row("GLASS_TYPE").ToString

                    Temp = DS.Tables(0).Compute("SUM(TOTAL_SELL)", "GLASS_TYPE='" & Replace(TextExit, "'", "''") & "' AND REMARK='PAID'").ToString.Trim
                    ExitValue = IIf(Temp = Nothing, Val(0), Temp) : Lbl_PG.Text += ExitValue

                    Temp = DS.Tables(0).Compute("SUM(TOTAL_SELL)", "GLASS_TYPE='" & Replace(TextExit, "'", "''") & "' AND REMARK='FREE'").ToString.Trim
                    FreeValue = IIf(Temp = Nothing, Val(0), Temp) : Lbl_Fg.Text += FreeValue

                    Temp = DS.Tables(0).Compute("SUM(TOTAL_SELL)", "GLASS_TYPE='" & Replace(TextExit, "'", "''") & "' AND REMARK='SUBSIDY'").ToString.Trim
                    PaidValue = IIf(Temp = Nothing, Val(0), Temp) : Lbl_SG.Text += PaidValue

                    DGVReport.Rows.Add(TextExit, FreeValue, PaidValue, ExitValue, FreeValue + PaidValue + ExitValue)
                End If
            Next
            Lbl_TG.Text = Val(Lbl_Fg.Text) + Val(Lbl_SG.Text) + Val(Lbl_PG.Text)
            DGVReport.Rows.Add("Total:", Lbl_Fg.Text, Lbl_SG.Text, Lbl_PG.Text, Lbl_TG.Text)
            DGVReport.Rows(DGVReport.Rows.Count - 1).DefaultCellStyle.BackColor = Color.LightGray
            DGVReport.Rows(DGVReport.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Blue
            DGVReport.Rows(DGVReport.Rows.Count - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        End If

        ' The grand total adds the three category subtotals. The panel totals were
        ' reset above, so a category that was not run adds 0.
        LblGTotal.Text = Val(Lbl_FTotal.Text) + Val(Lbl_FtTotal.Text) + Val(Lbl_TG.Text)
        ' Each grand-total column adds that remark's labels from all three categories, in the
        ' grid's free, subsidy, paid order. Labels for a category that was not run are still 0.
        DGVReport.Rows.Add("Grand Total:", Val(Lbl_Fg.Text) + Val(Lbl_FFree.Text) + Val(Lbl_FtFree.Text), Val(Lbl_FtSubsidy.Text) + Val(Lbl_FSubsidy.Text) + Val(Lbl_SG.Text), Val(Lbl_FPaid.Text) + Val(Lbl_FtPaid.Text) + Val(Lbl_PG.Text), LblGTotal.Text)
        DGVReport.Rows(DGVReport.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Gray
        DGVReport.Rows(DGVReport.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Blue
        DGVReport.Rows(DGVReport.Rows.Count - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DGVReport.Rows(DGVReport.Rows.Count - 1).DefaultCellStyle.Font = New Font("Calibri", 12, FontStyle.Bold)

        ExitValue = 0 : FreeValue = 0 : PaidValue = 0
        TextExit = Nothing
        DS = Nothing : Com = Nothing

        ' Hides the processing indicator that was shown at the start.
        OpticalMDI.TSSMProcessing.Visible = False
    End Sub
    Private Sub Monthly_Optical_PatientDetail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Lists active shops plus the '--- ALL ---' entry, which the Execute handler checks for to
        ' skip the shop filter. Both are sorted together by name.
        SQL = "SELECT SHOP_NAME FROM SHOP_MASTER WHERE ACTIVE='Y'
        UNION ALL
        SELECT '--- ALL ---'
        ORDER BY SHOP_NAME"
        Dim Com As New SqlDataAdapter(SQL, ConOptical)
        Dim DT As New DataTable : Com.Fill(DT)
        ' Binding the table makes the combo text the selected SHOP_NAME, which the Execute handler
        ' reads through Text.
        Cmb_ShopName.DataSource = DT : Cmb_ShopName.DisplayMember = "SHOP_NAME"
        DT = Nothing : Com = Nothing

        ' Selects the first category entry so Execute has a category the first time it runs.
        Cmb_Item.SelectedIndex = 0
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
    Private Sub Monthly_Optical_PatientDetail_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Maximizes the form once it is first displayed.
        Me.WindowState = FormWindowState.Maximized
    End Sub
End Class
