''' <summary>
''' Builds a salesman-wise report from optical dispenses and not-willing feedback. It can show a
''' per-salesman summary with percentage shares or a detail list, filtered by date range, shop,
''' patient type, salesman and article or reason. The load handler fills the filter combos from
''' master tables, and the radio-button and article-type handlers rebuild the dependent combos so
''' their sentinel texts match what the submit handler tests for. Submit builds one batch of SELECT
''' statements in the shared SQL variable and fills DSGlobal through ADPGlobal; for summaries it
''' then reworks the tables in memory before binding the grid and switching to the results tab.
''' Focusing the back button then highlights the final TOTAL row.
''' </summary>
Public Class SalesManwiseReport

    ''' <summary>
    ''' Both close buttons only close the form; they differ in which one is the Esc target, set per
    ''' tab by the submit and back handlers.
    ''' </summary>
    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Picks one of four queries from two radio choices (summary or detail, dispense or not
    ''' willing), runs it, and for summaries fills totals and shares in memory before binding the
    ''' grid.
    ''' </summary>
    Private Sub BtnSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSubmit.Click
        ' Shows the MDI processing indicator and repaints the status strip at once, because the
        ' queries below run on the UI thread and no repaint would happen until they finish.
        OpticalMDI.TSSMProcessing.Visible = True
        OpticalMDI.StatusStrip1.Refresh()

        ' Unbinds the previous result first, so the grid does not keep columns from the last mode
        ' while DSGlobal is replaced.
        DataGridView1.DataSource = Nothing
        DataGridView1.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        Dim SQL2 As String
        ' ArticleName stays empty unless a specific fitted, glass or frame item is chosen; it is
        ' still bound as @Article below.
        Dim ArticleName As String = ""
        If RdbSummaryReport.Checked = True Then
            If RdbOpticalDispense.Checked Then
                ' Dispense summary gives one row per salesman with a count and the summed
                ' ACTUAL_AMOUNT. The empty percent columns are placeholders filled later, and
                ' their names differ only by spaces because DataTable column names must be unique.
                SQL = "SELECT S.SALESMAN_NAME,COUNT(*) AS OPTICAL_DISPENSE,'' AS '%',SUM(O.ACTUAL_AMOUNT) AS COLLECTION,'' AS ' %','' AS NOT_WILLING,'' AS '  %' FROM OPTICAL_SHOP O,SALESMAN_MASTER S"
                ' FITTED_MASTER is joined only for the 'ALL GOGAL' choice and only while the
                ' article combo is visible, so text left in a hidden combo cannot add the join.
                If CmbArticle.Text = "ALL GOGAL" And CmbArticle.Visible = True Then SQL += ",FITTED_MASTER F"
                ' Only DELIVERY and ORDER rows count as dispenses. BETWEEN includes both end
                ' dates, which are written month first.
                SQL += " WHERE O.SALESMAN_CODE = S.CODE AND O.OD IN ('DELIVERY','ORDER') AND O.ORDER_DATE BETWEEN '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND '" & DTP2.Value.Date.ToString("MM/dd/yyyy") & "' "
                ' A second statement counts not-willing feedback per salesman with the same date,
                ' shop, patient type and salesman filters.
                SQL2 = "SELECT S.SALESMAN_NAME,COUNT(*) AS NOT_WILLING FROM FEEDBACK F,SALESMAN_MASTER S WHERE F.SALESMAN_CODE = S.CODE AND F.DATE BETWEEN '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND '" & DTP2.Value.Date.ToString("MM/dd/yyyy") & "' "
                ' Each '--ALL--' sentinel skips its filter; otherwise both statements use the same
                ' parameter name, which is bound once below.
                If CmbOpticalShop.Text.Trim <> "--ALL--" Then
                    SQL += "AND O.OPTICALSHOP=@OpticalShop "
                    SQL2 += "AND F.OPTICAL_SHOP=@OpticalShop "
                End If
                If Not CmbPatientType.Text.Trim = "--ALL--" Then
                    SQL += "AND O.PATIENT_TYPE=@PatientType "
                    SQL2 += "AND F.PATIENT_TYPE=@PatientType "
                End If
                ' SelectedValue is the CODE column, and the load query gives the '--ALL--' row the
                ' code 'ALL'.
                If CmbSalesMan.SelectedValue.ToString <> "ALL" Then
                    SQL += "AND O.SALESMAN_CODE=@SalesMan "
                    SQL2 += "AND F.SALESMAN_CODE=@SalesMan "
                End If
                If Not CmbArticleType.Text = "--ALL--" Then
                    ' FITTED is stored as Yes/No text, so 'FITTED' maps to Yes and 'NOT FITTED' to
                    ' No.
                    SQL += "AND O.FITTED='" & If(CmbArticleType.Text.Trim = "FITTED", "Yes", "No") & "' "
                    If CmbArticleType.Text = "FITTED" Then
                        ' 'ALL FITTED' keeps only the Yes filter. 'ALL GOGAL' restricts to fitted
                        ' types whose FITTED_MASTER group code is G.
                        If CmbArticle.Text = "ALL FITTED" Then 'NOTHING
                        ElseIf CmbArticle.Text = "ALL GOGAL" Then
                            SQL += "AND O.FITTED_TYPE=F.FITTED_NAME AND F.GROUP_CODE='G' "
                        Else
                            ArticleName = CmbArticle.Text.Trim
                            SQL += "AND O.FITTED_TYPE=@Article "
                        End If
                    ElseIf CmbArticleType.Text = "NOT FITTED" Then
                        If CmbArticle.Text = "ALL GLASS" Then
                            SQL += "AND O.GLASS_TYPE<>'NULL' "
                        ElseIf CmbArticle.Text = "ALL FRAME" Then
                            SQL += "AND O.FRAME_TYPE<>'NULL' "
                        ElseIf CmbArticle.Text.Contains("[GLASS]") Then
                            ' Glass items are listed as the name plus ' [GLASS]', so cutting one
                            ' character before the bracket drops the space and the tag. For
                            ' example, 'Blue Cut [GLASS]' gives 'Blue Cut'.
                            ArticleName = CmbArticle.Text.Substring(0, CmbArticle.Text.IndexOf("[") - 1)
                            SQL += "AND O.GLASS_TYPE=@Article "
                        Else
                            ' Any other article is a frame name, which is listed without a suffix.
                            ArticleName = CmbArticle.Text.Trim
                            SQL += "AND O.FRAME_TYPE=@Article "
                        End If
                    End If
                End If

                SQL += "GROUP BY S.SALESMAN_NAME ORDER BY S.SALESMAN_NAME "
                SQL2 += "GROUP BY S.SALESMAN_NAME ORDER BY S.SALESMAN_NAME "
                ' Both statements run in one batch, so the fill yields Tables(0) for dispenses and
                ' Tables(1) for not-willing counts.
                SQL += " " & SQL2
            Else
                ' Not-willing summary: this statement returns no rows (1<>1) but gives Tables(0)
                ' its output columns, which are filled from the next six result sets.
                SQL = "SELECT '' AS SALESMAN_NAME,'' AS TOTAL_NW,'' AS '%','' AS MONEY,'' AS ' %','' AS TIME,'' AS '  %','' AS QUALITY,'' AS '   %','' AS COSTLY,'' AS '    %','' AS OTHER,'' AS '     %' WHERE 1<>1 "
                ' Tables(1) lists every salesman with no filters and drives the per-reason lookups
                ' below.
                SQL += "SELECT SALESMAN_NAME FROM SALESMAN_MASTER ORDER BY SALESMAN_NAME "
                ' Tables(2) to Tables(6) count feedback per salesman for money, time, quality,
                ' costly and other reasons in turn. Each one repeats the optional filters because
                ' each is a separate statement.
                SQL += "SELECT S.SALESMAN_NAME,COUNT(*) AS MONEY_PROBLEM FROM FEEDBACK F,SALESMAN_MASTER S WHERE F.SALESMAN_CODE = S.CODE AND F.MONEY='True' AND F.DATE BETWEEN '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND '" & DTP2.Value.Date.ToString("MM/dd/yyyy") & "' "
                If CmbOpticalShop.Text.Trim <> "--ALL--" Then
                    SQL += "AND F.OPTICAL_SHOP=@OpticalShop "
                End If
                If Not CmbPatientType.Text.Trim = "--ALL--" Then
                    SQL += "AND F.PATIENT_TYPE=@PatientType "
                End If
                If CmbSalesMan.SelectedValue.ToString <> "ALL" Then
                    SQL += "AND F.SALESMAN_CODE=@SalesMan "
                End If
                SQL += "GROUP BY S.SALESMAN_NAME ORDER BY S.SALESMAN_NAME "
                SQL += "SELECT S.SALESMAN_NAME,COUNT(*) AS TIME_PROBLEM FROM FEEDBACK F,SALESMAN_MASTER S WHERE F.SALESMAN_CODE = S.CODE AND F.TIME='True' AND F.DATE BETWEEN '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND '" & DTP2.Value.Date.ToString("MM/dd/yyyy") & "' "
                If CmbOpticalShop.Text.Trim <> "--ALL--" Then
                    SQL += "AND F.OPTICAL_SHOP=@OpticalShop "
                End If
                If Not CmbPatientType.Text.Trim = "--ALL--" Then
                    SQL += "AND F.PATIENT_TYPE=@PatientType "
                End If
                If CmbSalesMan.SelectedValue.ToString <> "ALL" Then
                    SQL += "AND F.SALESMAN_CODE=@SalesMan "
                End If
                SQL += "GROUP BY S.SALESMAN_NAME ORDER BY S.SALESMAN_NAME "
                SQL += "SELECT S.SALESMAN_NAME,COUNT(*) AS QUALITY FROM FEEDBACK F,SALESMAN_MASTER S WHERE F.SALESMAN_CODE = S.CODE AND F.QUALITY='True' AND F.DATE BETWEEN '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND '" & DTP2.Value.Date.ToString("MM/dd/yyyy") & "' "
                If CmbOpticalShop.Text.Trim <> "--ALL--" Then
                    SQL += "AND F.OPTICAL_SHOP=@OpticalShop "
                End If
                If Not CmbPatientType.Text.Trim = "--ALL--" Then
                    SQL += "AND F.PATIENT_TYPE=@PatientType "
                End If
                If CmbSalesMan.SelectedValue.ToString <> "ALL" Then
                    SQL += "AND F.SALESMAN_CODE=@SalesMan "
                End If
                SQL += "GROUP BY S.SALESMAN_NAME ORDER BY S.SALESMAN_NAME "
                SQL += "SELECT S.SALESMAN_NAME,COUNT(*) AS COSTLY FROM FEEDBACK F,SALESMAN_MASTER S WHERE F.SALESMAN_CODE = S.CODE AND F.COSTLY='True' AND F.DATE BETWEEN '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND '" & DTP2.Value.Date.ToString("MM/dd/yyyy") & "' "
                If CmbOpticalShop.Text.Trim <> "--ALL--" Then
                    SQL += "AND F.OPTICAL_SHOP=@OpticalShop "
                End If
                If Not CmbPatientType.Text.Trim = "--ALL--" Then
                    SQL += "AND F.PATIENT_TYPE=@PatientType "
                End If
                If CmbSalesMan.SelectedValue.ToString <> "ALL" Then
                    SQL += "AND F.SALESMAN_CODE=@SalesMan "
                End If
                SQL += "GROUP BY S.SALESMAN_NAME ORDER BY S.SALESMAN_NAME "
                SQL += "SELECT S.SALESMAN_NAME,COUNT(*) AS OTHER_PROBLEM FROM FEEDBACK F,SALESMAN_MASTER S WHERE F.SALESMAN_CODE = S.CODE AND F.OTHER='True' AND F.DATE BETWEEN '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND '" & DTP2.Value.Date.ToString("MM/dd/yyyy") & "' "
                If CmbOpticalShop.Text.Trim <> "--ALL--" Then
                    SQL += "AND F.OPTICAL_SHOP=@OpticalShop "
                End If
                If Not CmbPatientType.Text.Trim = "--ALL--" Then
                    SQL += "AND F.PATIENT_TYPE=@PatientType "
                End If
                If CmbSalesMan.SelectedValue.ToString <> "ALL" Then
                    SQL += "AND F.SALESMAN_CODE=@SalesMan "
                End If
                SQL += "GROUP BY S.SALESMAN_NAME ORDER BY S.SALESMAN_NAME "
            End If
        Else
            If RdbOpticalDispense.Checked Then
                ' Dispense detail gives one row per order with patient fields and net amount. It
                ' uses the same filters as the summary but no grouping.
                SQL = "SELECT O.OPTICALSHOP,O.PATIENT_TYPE,O.REG_NO,O.PATIENT_NAME,O.AGE,O.SEX,O.VILLEGE_POST AS ADDRESS,O.DISTRICT,O.ORDER_DATE,O.OD AS STATUS,O.ACTUAL_AMOUNT AS NET_AMOUNT,O.REMARK,S.SALESMAN_NAME FROM OPTICAL_SHOP O,SALESMAN_MASTER S"
                If CmbArticle.Text = "ALL GOGAL" And CmbArticle.Visible = True Then SQL += ",FITTED_MASTER F"
                SQL += " WHERE O.SALESMAN_CODE = S.CODE AND O.OD IN ('DELIVERY','ORDER') AND O.ORDER_DATE BETWEEN '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND '" & DTP2.Value.Date.ToString("MM/dd/yyyy") & "' "
                If CmbOpticalShop.Text.Trim <> "--ALL--" Then SQL += "AND O.OPTICALSHOP=@OpticalShop "
                If Not CmbPatientType.Text.Trim = "--ALL--" Then SQL += "AND O.PATIENT_TYPE=@PatientType "
                If CmbSalesMan.SelectedValue.ToString <> "ALL" Then SQL += "AND O.SALESMAN_CODE=@SalesMan "
                If Not CmbArticleType.Text = "--ALL--" Then
                    SQL += "AND O.FITTED='" & If(CmbArticleType.Text.Trim = "FITTED", "Yes", "No") & "' "
                    If CmbArticleType.Text = "FITTED" Then
                        If CmbArticle.Text = "ALL FITTED" Then 'NOTHING
                        ElseIf CmbArticle.Text = "ALL GOGAL" Then
                            SQL += "AND O.FITTED_TYPE=F.FITTED_NAME AND F.GROUP_CODE='G' "
                        Else
                            ArticleName = CmbArticle.Text.Trim
                            SQL += "AND O.FITTED_TYPE=@Article "
                        End If
                    ElseIf CmbArticleType.Text = "NOT FITTED" Then
                        If CmbArticle.Text = "ALL GLASS" Then
                            SQL += "AND O.GLASS_TYPE<>'NULL' "
                        ElseIf CmbArticle.Text = "ALL FRAME" Then
                            SQL += "AND O.FRAME_TYPE<>'NULL' "
                        ElseIf CmbArticle.Text.Contains("[GLASS]") Then
                            ArticleName = CmbArticle.Text.Substring(0, CmbArticle.Text.IndexOf("[") - 1)
                            SQL += "AND O.GLASS_TYPE=@Article "
                        Else
                            ArticleName = CmbArticle.Text.Trim
                            SQL += "AND O.FRAME_TYPE=@Article "
                        End If
                    End If
                End If
                SQL += "ORDER BY S.SALESMAN_NAME "
            Else
                ' Not-willing detail; the reason text column is added only when 'Other' is the
                ' chosen reason.
                SQL = "SELECT F.OPTICAL_SHOP,F.PATIENT_TYPE,F.REG_NO,F.PATIENT_NAME,F.AGE,F.SEX,F.VILLEGE_POST AS ADDRESS,F.DISTRICT,F.DATE,S.SALESMAN_NAME"
                If CmbArticleType.Text = "Other" Then
                    SQL += ",F.REASON AS NOT_WILLING_REASON"
                End If
                SQL += " FROM FEEDBACK F,SALESMAN_MASTER S WHERE F.SALESMAN_CODE = S.CODE AND F.DATE BETWEEN '" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND '" & DTP2.Value.Date.ToString("MM/dd/yyyy") & "' "
                If CmbOpticalShop.Text.Trim <> "--ALL--" Then SQL += "AND F.OPTICAL_SHOP=@OpticalShop "
                If Not CmbPatientType.Text.Trim = "--ALL--" Then SQL += "AND F.PATIENT_TYPE=@PatientType "
                If CmbSalesMan.SelectedValue.ToString <> "ALL" Then SQL += "AND F.SALESMAN_CODE=@SalesMan "
                ' Each reason choice tests its own flag column, stored as the text 'True'.
                ' '--ALL--' adds no reason filter.
                If CmbArticleType.Text = "Money Problem" Then
                    SQL += "AND F.MONEY='True' "
                ElseIf CmbArticleType.Text = "Time Problem" Then
                    SQL += "AND F.TIME='True' "
                ElseIf CmbArticleType.Text = "Quality" Then
                    SQL += "AND F.QUALITY='True' "
                ElseIf CmbArticleType.Text = "Costly" Then
                    SQL += "AND F.COSTLY='True' "
                ElseIf CmbArticleType.Text = "Other" Then
                    SQL += "AND F.OTHER='True' "
                End If
                SQL += "ORDER BY S.SALESMAN_NAME "
            End If
        End If

        ' All four parameters are added whatever branch ran, so any statement above can reference
        ' them without tracking which ones it used.
        Dim ADP As New SqlClient.SqlDataAdapter(SQL, ConOptical)
        ADP.SelectCommand.Parameters.AddWithValue("@OpticalShop", CmbOpticalShop.Text)
        ADP.SelectCommand.Parameters.AddWithValue("@PatientType", CmbPatientType.Text)
        ADP.SelectCommand.Parameters.AddWithValue("@SalesMan", CmbSalesMan.SelectedValue.ToString)
        ADP.SelectCommand.Parameters.AddWithValue("@Article", ArticleName)
        ADPGlobal = ADP
        DSGlobal = New DataSet
        ' Fill creates one DataTable per result set in statement order, and the table indexes
        ' below rely on that order.
        ADPGlobal.Fill(DSGlobal)

        Dim TotalDispense, TotalCollection, TotalNW As Integer

        If RdbSummaryReport.Checked = True Then
            If RdbOpticalDispense.Checked Then
                ' Salesmen who have not-willing feedback but no dispense get a zero row, so they
                ' still appear in the summary.
                For Each DRNW As DataRow In DSGlobal.Tables(1).Rows
                    If DSGlobal.Tables(0).Compute("COUNT(SALESMAN_NAME)", "SALESMAN_NAME='" & DRNW!SALESMAN_NAME.ToString.Replace("'", "''") & "'").ToString.Trim = 0 Then
                        DSGlobal.Tables(0).Rows.Add(DRNW!SALESMAN_NAME, "0", "", "0", "", "")
                    End If
                Next

                For Each DR As DataRow In DSGlobal.Tables(0).Rows
                    ' SUM over no matching rows gives DBNull, which becomes an empty string here
                    ' and is then treated as 0.
                    SQL2 = DSGlobal.Tables(1).Compute("SUM(NOT_WILLING)", "SALESMAN_NAME='" & DR!SALESMAN_NAME.ToString.Replace("'", "''") & "'").ToString.Trim
                    DR!NOT_WILLING = If(SQL2 = "", "0", SQL2)

                    ' CInt rounds each collection to a whole number before totalling.
                    TotalDispense += CInt(DR!OPTICAL_DISPENSE.ToString)
                    TotalCollection += CInt(DR!COLLECTION.ToString)
                    TotalNW += CInt(If(SQL2 = "", "0", SQL2))
                Next

                For Each DR As DataRow In DSGlobal.Tables(0).Rows
                    ' Each share is the row value over the column total. For example, dispenses of
                    ' 3 and 1 give 75 % and 25 %, and collections of 600 and 400 give 60 % and 40
                    ' %.
                    DR("%") = Math.Round(CInt(DR!OPTICAL_DISPENSE) * 100 / TotalDispense, 2) & " %"
                    DR(" %") = Math.Round(CInt(DR!COLLECTION) * 100 / TotalCollection, 2) & " %"
                    DR("  %") = Math.Round(If(TotalNW = 0, 0, CInt(DR!NOT_WILLING) * 100 / TotalNW), 2) & " %"
                Next

                ' The TOTAL row is added last, and BtnBack_GotFocus relies on it being the final
                ' grid row when it highlights it.
                DSGlobal.Tables(0).Rows.Add("TOTAL:", TotalDispense, "", TotalCollection, "", TotalNW)
                TotalCollection = 0
                TotalDispense = 0
                TotalNW = 0

                DataGridView1.DataSource = DSGlobal.Tables(0)
                DataGridView1.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                DataGridView1.Columns("SALESMAN_NAME").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            Else
                Dim MoneyProblem As Integer
                Dim TimeProblem As Integer
                Dim Quality As Integer
                Dim Costly As Integer
                Dim OtherProblem As Integer
                Dim TotalMoney, TotalTime, TotalQuality, TotalCostly, TotalOther As Integer

                ' Walks every salesman and looks up their count in each reason table; a salesman
                ' missing from a table counts as 0.
                For Each DR As DataRow In DSGlobal.Tables(1).Rows
                    SQL = DSGlobal.Tables(2).Compute("SUM(MONEY_PROBLEM)", "SALESMAN_NAME='" & DR!SALESMAN_NAME.ToString.Replace("'", "''") & "'").ToString.Trim
                    MoneyProblem = CInt(If(SQL = "", 0, SQL))
                    TotalMoney += MoneyProblem

                    SQL = DSGlobal.Tables(3).Compute("SUM(TIME_PROBLEM)", "SALESMAN_NAME='" & DR!SALESMAN_NAME.ToString.Replace("'", "''") & "'").ToString.Trim
                    TimeProblem = CInt(If(SQL = "", 0, SQL))
                    TotalTime += TimeProblem

                    SQL = DSGlobal.Tables(4).Compute("SUM(QUALITY)", "SALESMAN_NAME='" & DR!SALESMAN_NAME.ToString.Replace("'", "''") & "'").ToString.Trim
                    Quality = CInt(If(SQL = "", 0, SQL))
                    TotalQuality += Quality

                    SQL = DSGlobal.Tables(5).Compute("SUM(COSTLY)", "SALESMAN_NAME='" & DR!SALESMAN_NAME.ToString.Replace("'", "''") & "'").ToString.Trim
                    Costly = CInt(If(SQL = "", 0, SQL))
                    TotalCostly += Costly

                    SQL = DSGlobal.Tables(6).Compute("SUM(OTHER_PROBLEM)", "SALESMAN_NAME='" & DR!SALESMAN_NAME.ToString.Replace("'", "''") & "'").ToString.Trim
                    OtherProblem = CInt(If(SQL = "", 0, SQL))
                    TotalOther += OtherProblem

                    ' Only salesmen with at least one counted reason get a row, which also drops
                    ' anyone excluded by the salesman filter.
                    If Not (MoneyProblem = 0 And TimeProblem = 0 And Quality = 0 And Costly = 0 And OtherProblem = 0) Then
                        ' TOTAL_NW is the sum of the five reasons; for example, money 2, time 0
                        ' and quality 1 give 3. Each count is followed by an empty percent
                        ' placeholder.
                        DSGlobal.Tables(0).Rows.Add(DR!SALESMAN_NAME.ToString.Trim, MoneyProblem + TimeProblem + Quality + Costly + OtherProblem, "", MoneyProblem, "", TimeProblem, "", Quality, "", Costly, "", OtherProblem, "")
                    End If
                Next

                For Each DR As DataRow In DSGlobal.Tables(0).Rows
                    ' The first share is taken over all reasons combined. Each per-reason share
                    ' shows 0% when that reason's total is zero.
                    DR("%") = Math.Round(CInt(DR!TOTAL_NW) * 100 / (TotalMoney + TotalTime + TotalQuality + TotalCostly + TotalOther), 2) & "%"
                    DR(" %") = Math.Round(If(TotalMoney = 0, 0, CInt(DR!MONEY) * 100 / TotalMoney), 2) & "%"
                    DR("  %") = Math.Round(If(TotalTime = 0, 0, CInt(DR!TIME) * 100 / TotalTime), 2) & "%"
                    DR("   %") = Math.Round(If(TotalQuality = 0, 0, CInt(DR!QUALITY) * 100 / TotalQuality), 2) & "%"
                    DR("    %") = Math.Round(If(TotalCostly = 0, 0, CInt(DR!COSTLY) * 100 / TotalCostly), 2) & "%"
                    DR("     %") = Math.Round(If(TotalOther = 0, 0, CInt(DR!OTHER) * 100 / TotalOther), 2) & "%"
                Next
                ' In the TOTAL row, each reason's percent column holds that reason's share of all
                ' reasons (money 4 of 10 gives 40%), while the first percent column stays empty.
                DSGlobal.Tables(0).Rows.Add("TOTAL:", TotalMoney + TotalTime + TotalQuality + TotalCostly + TotalOther, "", TotalMoney, Math.Round((TotalMoney * 100) / (TotalMoney + TotalTime + TotalQuality + TotalCostly + TotalOther), 2) & "%", TotalTime, Math.Round((TotalTime * 100) / (TotalMoney + TotalTime + TotalQuality + TotalCostly + TotalOther), 2) & "%", TotalQuality, Math.Round((TotalQuality * 100) / (TotalMoney + TotalTime + TotalQuality + TotalCostly + TotalOther), 2) & "%", TotalCostly, Math.Round((TotalCostly * 100) / (TotalMoney + TotalTime + TotalQuality + TotalCostly + TotalOther), 2) & "%", TotalOther, Math.Round((TotalOther * 100) / (TotalMoney + TotalTime + TotalQuality + TotalCostly + TotalOther), 2) & "%")
                DataGridView1.DataSource = DSGlobal.Tables(0)
                DataGridView1.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                DataGridView1.Columns("SALESMAN_NAME").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                MoneyProblem = 0
                TimeProblem = 0
                Quality = 0
                Costly = 0
                OtherProblem = 0
                TotalMoney = 0
                TotalTime = 0
                TotalQuality = 0
                TotalCostly = 0
                TotalOther = 0
            End If
            LblTotalRecord.Visible = False
        Else
            ' Detail modes bind the single result table and show its row count instead of totals.
            DataGridView1.DataSource = DSGlobal.Tables(0)
            If RdbOpticalDispense.Checked Then DataGridView1.Columns("NET_AMOUNT").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            LblTotalRecord.Text = "Total Record: " & DataGridView1.Rows.Count
            LblTotalRecord.Visible = True
        End If

        SQL2 = Nothing
        ' On the results tab Esc maps to BtnClose; going back to the filter tab maps it to
        ' BtnExit.
        CancelButton = BtnClose
        TabControl1.SelectedIndex = 1
        ' The tab is switched first so BtnBack can take focus. Focusing it after binding runs its
        ' GotFocus handler, which colors the TOTAL row in summary mode.
        BtnBack.Focus()
        OpticalMDI.TSSMProcessing.Visible = False
    End Sub

    ''' <summary>
    ''' Returns to the filter tab; despite its name, this handles BtnBack.Click.
    ''' </summary>
    Private Sub BtnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBack.Click
        TabControl1.SelectedIndex = 0
        CancelButton = BtnExit
        BtnSubmit.Focus()
    End Sub

    Private Sub BtnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExport.Click
        ' FormName is set before Export is called, and the title carries the chosen date range.
        FormName = "SalesManWiseReport"
        Export("Sales Man wise Report, During the Date : " & DTP1.Value.Date & " To : " & DTP2.Value.Date)
    End Sub

    Private Sub TSExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSExit.Click
        Me.Close()
    End Sub

    Private Sub SalesManwiseReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Three statements in one batch fill the shop, patient type and salesman lists. Each list
        ' gets a '--ALL--' row by UNION ALL, which the submit handler treats as no filter.
        SQL = "SELECT SHOP_NAME FROM SHOP_MASTER WHERE ACTIVE='Y' UNION ALL SELECT '--ALL--' ORDER BY SHOP_NAME "
        SQL += "SELECT PTS_TYPE FROM PTS_MASTER WHERE ACTIVE='Y' UNION ALL SELECT '--ALL--' ORDER BY PTS_TYPE "
        ' The salesman sentinel gets the CODE 'ALL', the value the submit handler compares
        ' SelectedValue against.
        SQL += "SELECT CODE,SALESMAN_NAME FROM SALESMAN_MASTER WHERE ACTIVE='Y' UNION ALL SELECT 'ALL','--ALL--' ORDER BY SALESMAN_NAME"

        Dim ADP As New SqlClient.SqlDataAdapter(SQL, ConOptical)
        Dim DS As New DataSet
        ADP.Fill(DS)

        CmbOpticalShop.DataSource = DS.Tables(0)
        CmbOpticalShop.DisplayMember = "SHOP_NAME"
        CmbPatientType.DataSource = DS.Tables(1)
        CmbPatientType.DisplayMember = "PTS_TYPE"
        CmbSalesMan.DataSource = DS.Tables(2)
        CmbSalesMan.DisplayMember = "SALESMAN_NAME"
        CmbSalesMan.ValueMember = "CODE"
        DS = Nothing
        ADP = Nothing

        ' Called directly so the article-type combo is filled before the form is first shown.
        RdbNotWilling_CheckedChanged(New Object, New EventArgs)
    End Sub

    Private Sub RdbNotWilling_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdbNotWilling.CheckedChanged
        ' Rebuilds the article-type combo for the current report kind: reasons for not willing,
        ' fitted status for dispenses.
        CmbArticleType.Items.Clear()
        If RdbNotWilling.Checked Then
            LblArticleType.Text = "NW Reason:"
            CmbArticleType.Items.Add("--ALL--")
            CmbArticleType.Items.Add("Money Problem")
            CmbArticleType.Items.Add("Time Problem")
            CmbArticleType.Items.Add("Quality")
            CmbArticleType.Items.Add("Costly")
            CmbArticleType.Items.Add("Other")
        Else
            LblArticleType.Text = "Article Type:"
            CmbArticleType.Items.Add("--ALL--")
            CmbArticleType.Items.Add("FITTED")
            CmbArticleType.Items.Add("NOT FITTED")
        End If
        ' The not-willing summary always breaks down by every reason, so the reason filter is
        ' hidden there.
        If RdbSummaryReport.Checked = True And RdbNotWilling.Checked = True Then
            LblArticleType.Visible = False
            CmbArticleType.Visible = False
        Else
            LblArticleType.Visible = True
            CmbArticleType.Visible = True
        End If
        ' Selecting the first item raises SelectedIndexChanged, which refreshes the article combo
        ' to match.
        CmbArticleType.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Colors the last grid row, which in summary mode is the TOTAL row appended by the submit
    ''' handler.
    ''' </summary>
    Private Sub BtnBack_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnBack.GotFocus
        If RdbSummaryReport.Checked Then
            DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Silver
            DataGridView1.Rows(DataGridView1.Rows.Count - 1).DefaultCellStyle.ForeColor = Color.Blue
        End If
    End Sub

    ''' <summary>
    ''' Switching between summary and detail reruns the same combo setup, because the combo's
    ''' visibility depends on both radio groups.
    ''' </summary>
    Private Sub RdbSummaryReport_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdbSummaryReport.CheckedChanged
        RdbNotWilling_CheckedChanged(New Object, New EventArgs)
    End Sub

    ''' <summary>
    ''' Loads the article list for the chosen fitted status. For any other choice, including every
    ''' not-willing reason, the article combo is hidden and no query runs.
    ''' </summary>
    Private Sub CmbArticleType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbArticleType.SelectedIndexChanged
        LblArticle.Visible = True
        CmbArticle.Visible = True

        If RdbOpticalDispense.Checked And CmbArticleType.Text = "FITTED" Then
            ' The two leading literal rows are the 'ALL FITTED' and 'ALL GOGAL' options, which the
            ' submit handler matches by text.
            SQL = "SELECT 'ALL FITTED' AS ARTICLE
            UNION ALL
            SELECT 'ALL GOGAL'
            UNION ALL
            SELECT FITTED_NAME FROM FITTED_MASTER WHERE ACTIVE='Y'"
        ElseIf RdbOpticalDispense.Checked And CmbArticleType.Text = "NOT FITTED" Then
            ' Glass names get a ' [GLASS]' suffix so the submit handler can tell them from frame
            ' names in one list.
            SQL = "SELECT 'ALL GLASS' AS ARTICLE
            UNION ALL
            SELECT 'ALL FRAME'
            UNION ALL
            SELECT GLASS_NAME +' [GLASS]' FROM GLASS_MASTER WHERE ACTIVE='Y'
            UNION ALL
            SELECT FRAME_NAME FROM FRAME_MASTER WHERE ACTIVE='Y'"
        Else
            LblArticle.Visible = False
            CmbArticle.Visible = False
        End If

        ' Repeats the branch test so SQL runs only when one of the two queries above was assigned.
        If RdbOpticalDispense.Checked And (CmbArticleType.Text = "FITTED" Or CmbArticleType.Text = "NOT FITTED") Then
            Dim ADP As New SqlClient.SqlDataAdapter(SQL, ConOptical)
            Dim DT As New DataTable
            ADP.Fill(DT)
            CmbArticle.DataSource = DT
            CmbArticle.DisplayMember = "ARTICLE"
            ADP = Nothing
            DT = Nothing
        End If
    End Sub
End Class
