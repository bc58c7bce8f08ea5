' Builds a per-shop stock report for a chosen date range. It fills a grid with one row per fitted,
' frame and glass article, showing opening stock, receipts, issues, damage and closing balance. It
' also sets summary labels with counts of paid, free, follow-up and subsidy orders and their
' amount. The shop list loads when the form opens, and choosing a shop offers the three item
' kinds; a blank kind means all three. The report button fills the labels first, then rebuilds the
' grid by calling per-article helpers, each of which queries the database and writes one cell of a
' given row. The print handler pages through the finished grid using form-level cursor fields, and
' a separate button lists free orders on another form.
Imports System.Data.SqlClient
Public Class Monthaly_Stock_Report
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Index of the next grid row the print handler will draw. It keeps its value between PrintPage
    ''' calls, so a new page resumes where the previous one stopped, and it returns to 0 only after
    ''' the last page is finished.
    ''' </summary>
    Dim R As Integer = 0
    ''' <summary>
    ''' Vertical print position in page units, starting at 20 on each page. The print handler moves
    ''' it down as it draws and resets it when a page ends.
    ''' </summary>
    Dim Y As Integer = 20
    ''' <summary>
    ''' Horizontal print position. The print handler sets it for each column from the grid's row
    ''' header width and column widths, and puts it back to 325 when a page ends.
    ''' </summary>
    Dim X As Integer = 325
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Exit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Fills the shop list with the trimmed names of shops flagged ACTIVE='Y'. Both report buttons
    ''' reject a blank shop name, so nothing runs until a shop is picked here.
    ''' </summary>
    Private Sub Monthaly_Stock_Report_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SQL = "SELECT SHOP_NAME FROM SHOP_MASTER WHERE ACTIVE='Y'"
        Dim DA As New SqlDataAdapter(SQL, ConOptical)
        Dim DS As New DataSet
        DA.Fill(DS, "SHOP_NAME")
        For Each ro As DataRow In DS.Tables("SHOP_NAME").Rows
            Cmb_ShopName.Items.Add(Trim(ro("SHOP_NAME")))
        Next
    End Sub
    ''' <summary>
    ''' Sets the summary labels for the chosen shop, date range and item kind. Each label gets its
    ''' own query over OPTICAL_SHOP that drops orders whose OD is CANCEL or REFUND. The item kind
    ''' adds one extra filter: FRAME keeps rows whose FRAME_TYPE is not the text 'NULL', FITTED does
    ''' the same with FITTED_TYPE, GLASS keeps rows where both are 'NULL', and blank adds nothing.
    ''' </summary>
    Private Sub ISSUE_DETAIL_IN_LABEL()
        ' Every label is zeroed first, so an unknown item kind, which returns at the next check,
        ' leaves all figures at 0 rather than values from an earlier run.
        Lbl_Amount.Text = 0
        Lbl_Free.Text = 0
        Lbl_paid.Text = 0
        Lbl_PF.Text = 0
        Lbl_Total.Text = 0
        Lbl_Sub.Text = 0
        If Trim(Cmb_Item.Text) <> "" And Trim(Cmb_Item.Text) <> "FRAME" And Trim(Cmb_Item.Text) <> "FITTED" And Trim(Cmb_Item.Text) <> "GLASS" Then
            Exit Sub
        End If
        If Trim(Cmb_Item.Text) = "" Then
            ' Paid orders. Dates are written month/day/year from the pickers, so a start on day 5
            ' of month 3 becomes '3/5/' followed by the year, and BETWEEN includes both end days.
            SQL = "SELECT COUNT(*) AS COUNTING FROM OPTICAL_SHOP WHERE OPTICALSHOP=@SHOP_NAME AND REMARK='PAID' AND NOT (OD='CANCEL' OR OD='REFUND') AND ORDER_DATE BETWEEN '" & DTP1.Value.Date.Month & "/" & DTP1.Value.Date.Day & "/" & DTP1.Value.Date.Year & "' AND '" & DTP2.Value.Date.Month & "/" & DTP2.Value.Date.Day & "/" & DTP2.Value.Date.Year & "'"
        ElseIf Trim(Cmb_Item.Text) = "FRAME" Then
            SQL = "SELECT COUNT(*) AS COUNTING FROM OPTICAL_SHOP WHERE OPTICALSHOP=@SHOP_NAME AND REMARK='PAID' AND NOT (OD='CANCEL' OR OD='REFUND') AND ORDER_DATE BETWEEN '" & DTP1.Value.Date.Month & "/" & DTP1.Value.Date.Day & "/" & DTP1.Value.Date.Year & "' AND '" & DTP2.Value.Date.Month & "/" & DTP2.Value.Date.Day & "/" & DTP2.Value.Date.Year & "' AND NOT FRAME_TYPE='NULL'"
        ElseIf Trim(Cmb_Item.Text) = "FITTED" Then
            SQL = "SELECT COUNT(*) AS COUNTING FROM OPTICAL_SHOP WHERE OPTICALSHOP=@SHOP_NAME AND REMARK='PAID' AND NOT (OD='CANCEL' OR OD='REFUND') AND ORDER_DATE BETWEEN '" & DTP1.Value.Date.Month & "/" & DTP1.Value.Date.Day & "/" & DTP1.Value.Date.Year & "' AND '" & DTP2.Value.Date.Month & "/" & DTP2.Value.Date.Day & "/" & DTP2.Value.Date.Year & "' AND NOT FITTED_TYPE='NULL'"
        ElseIf Trim(Cmb_Item.Text) = "GLASS" Then
            SQL = "SELECT COUNT(*) AS COUNTING FROM OPTICAL_SHOP WHERE OPTICALSHOP=@SHOP_NAME AND REMARK='PAID' AND NOT (OD='CANCEL' OR OD='REFUND') AND ORDER_DATE BETWEEN '" & DTP1.Value.Date.Month & "/" & DTP1.Value.Date.Day & "/" & DTP1.Value.Date.Year & "' AND '" & DTP2.Value.Date.Month & "/" & DTP2.Value.Date.Day & "/" & DTP2.Value.Date.Year & "' AND FRAME_TYPE='NULL' AND FITTED_TYPE='NULL'"
        End If
        Dim DA As New SqlDataAdapter(SQL, ConOptical)
        ' Only the shop name is passed as a parameter; the date text is already part of the SQL
        ' string.
        DA.SelectCommand.Parameters.AddWithValue("@SHOP_NAME", Cmb_ShopName.Text)
        Dim DS As New DataSet
        DA.Fill(DS, "OPTICAL_SHOP")
        ' COUNT(*) returns exactly one row, so row 0 exists even when nothing matches, and the
        ' label then shows 0.
        Lbl_paid.Text = DS.Tables("OPTICAL_SHOP").Rows(0).Item("COUNTING")
        'Label8
        If Trim(Cmb_Item.Text) = "" Then
            ' Free orders that are not follow-up visits. The follow-up ones are counted separately
            ' for Lbl_PF below, so these two labels never count the same order.
            SQL = "SELECT COUNT(*) AS COUNTING FROM OPTICAL_SHOP WHERE OPTICALSHOP=@SHOP_NAME AND REMARK='FREE' AND NOT PATIENT_TYPE='FOLLOW_UP' AND NOT (OD='CANCEL' OR OD='REFUND') AND ORDER_DATE BETWEEN '" & DTP1.Value.Date.Month & "/" & DTP1.Value.Date.Day & "/" & DTP1.Value.Date.Year & "' AND '" & DTP2.Value.Date.Month & "/" & DTP2.Value.Date.Day & "/" & DTP2.Value.Date.Year & "'"
        ElseIf Trim(Cmb_Item.Text) = "FRAME" Then
            SQL = "SELECT COUNT(*) AS COUNTING FROM OPTICAL_SHOP WHERE OPTICALSHOP=@SHOP_NAME AND REMARK='FREE' AND NOT PATIENT_TYPE='FOLLOW_UP' AND NOT (OD='CANCEL' OR OD='REFUND') AND ORDER_DATE BETWEEN '" & DTP1.Value.Date.Month & "/" & DTP1.Value.Date.Day & "/" & DTP1.Value.Date.Year & "' AND '" & DTP2.Value.Date.Month & "/" & DTP2.Value.Date.Day & "/" & DTP2.Value.Date.Year & "' AND NOT FRAME_TYPE='NULL'"
        ElseIf Trim(Cmb_Item.Text) = "FITTED" Then
            SQL = "SELECT COUNT(*) AS COUNTING FROM OPTICAL_SHOP WHERE OPTICALSHOP=@SHOP_NAME AND REMARK='FREE' AND NOT PATIENT_TYPE='FOLLOW_UP' AND NOT (OD='CANCEL' OR OD='REFUND') AND ORDER_DATE BETWEEN '" & DTP1.Value.Date.Month & "/" & DTP1.Value.Date.Day & "/" & DTP1.Value.Date.Year & "' AND '" & DTP2.Value.Date.Month & "/" & DTP2.Value.Date.Day & "/" & DTP2.Value.Date.Year & "' AND NOT FITTED_TYPE='NULL'"
        ElseIf Trim(Cmb_Item.Text) = "GLASS" Then
            SQL = "SELECT COUNT(*) AS COUNTING FROM OPTICAL_SHOP WHERE OPTICALSHOP=@SHOP_NAME AND REMARK='FREE' AND NOT PATIENT_TYPE='FOLLOW_UP' AND NOT (OD='CANCEL' OR OD='REFUND') AND ORDER_DATE BETWEEN '" & DTP1.Value.Date.Month & "/" & DTP1.Value.Date.Day & "/" & DTP1.Value.Date.Year & "' AND '" & DTP2.Value.Date.Month & "/" & DTP2.Value.Date.Day & "/" & DTP2.Value.Date.Year & "' AND FRAME_TYPE='NULL' AND FITTED_TYPE='NULL'"
        End If
        ' A fresh adapter and DataSet are made for each query, so the table named OPTICAL_SHOP
        ' holds only this query's single row.
        DA = New SqlDataAdapter(SQL, ConOptical)
        DA.SelectCommand.Parameters.AddWithValue("@SHOP_NAME", Cmb_ShopName.Text)
        DS = New DataSet
        DA.Fill(DS, "OPTICAL_SHOP")
        Lbl_Free.Text = DS.Tables("OPTICAL_SHOP").Rows(0).Item("COUNTING")
        'Label7
        If Trim(Cmb_Item.Text) = "" Then
            SQL = "SELECT COUNT(*) AS COUNTING FROM OPTICAL_SHOP WHERE OPTICALSHOP=@SHOP_NAME AND REMARK='FREE' AND PATIENT_TYPE='FOLLOW_UP' AND NOT (OD='CANCEL' OR OD='REFUND') AND ORDER_DATE BETWEEN '" & DTP1.Value.Date.Month & "/" & DTP1.Value.Date.Day & "/" & DTP1.Value.Date.Year & "' AND '" & DTP2.Value.Date.Month & "/" & DTP2.Value.Date.Day & "/" & DTP2.Value.Date.Year & "'"
        ElseIf Trim(Cmb_Item.Text) = "FRAME" Then
            SQL = "SELECT COUNT(*) AS COUNTING FROM OPTICAL_SHOP WHERE OPTICALSHOP=@SHOP_NAME AND REMARK='FREE' AND PATIENT_TYPE='FOLLOW_UP' AND NOT (OD='CANCEL' OR OD='REFUND') AND ORDER_DATE BETWEEN '" & DTP1.Value.Date.Month & "/" & DTP1.Value.Date.Day & "/" & DTP1.Value.Date.Year & "' AND '" & DTP2.Value.Date.Month & "/" & DTP2.Value.Date.Day & "/" & DTP2.Value.Date.Year & "' AND NOT FRAME_TYPE='NULL'"
        ElseIf Trim(Cmb_Item.Text) = "FITTED" Then
            SQL = "SELECT COUNT(*) AS COUNTING FROM OPTICAL_SHOP WHERE OPTICALSHOP=@SHOP_NAME AND REMARK='FREE' AND PATIENT_TYPE='FOLLOW_UP' AND NOT (OD='CANCEL' OR OD='REFUND') AND ORDER_DATE BETWEEN '" & DTP1.Value.Date.Month & "/" & DTP1.Value.Date.Day & "/" & DTP1.Value.Date.Year & "' AND '" & DTP2.Value.Date.Month & "/" & DTP2.Value.Date.Day & "/" & DTP2.Value.Date.Year & "' AND NOT FITTED_TYPE='NULL'"
        ElseIf Trim(Cmb_Item.Text) = "GLASS" Then
            SQL = "SELECT COUNT(*) AS COUNTING FROM OPTICAL_SHOP WHERE OPTICALSHOP=@SHOP_NAME AND REMARK='FREE' AND PATIENT_TYPE='FOLLOW_UP' AND NOT (OD='CANCEL' OR OD='REFUND') AND ORDER_DATE BETWEEN '" & DTP1.Value.Date.Month & "/" & DTP1.Value.Date.Day & "/" & DTP1.Value.Date.Year & "' AND '" & DTP2.Value.Date.Month & "/" & DTP2.Value.Date.Day & "/" & DTP2.Value.Date.Year & "' AND FRAME_TYPE='NULL' AND FITTED_TYPE='NULL'"
        End If
        DA = New SqlDataAdapter(SQL, ConOptical)
        DA.SelectCommand.Parameters.AddWithValue("@SHOP_NAME", Cmb_ShopName.Text)
        DS = New DataSet
        DA.Fill(DS, "OPTICAL_SHOP")
        Lbl_PF.Text = DS.Tables("OPTICAL_SHOP").Rows(0).Item("COUNTING")
        If Trim(Cmb_Item.Text) = "" Then
            ' Subsidy orders, counted apart from the paid and free ones.
            SQL = "SELECT COUNT(*) AS COUNTING FROM OPTICAL_SHOP WHERE OPTICALSHOP=@SHOP_NAME AND REMARK='SUBSIDY' AND NOT (OD='CANCEL' OR OD='REFUND') AND ORDER_DATE BETWEEN '" & DTP1.Value.Date.Month & "/" & DTP1.Value.Date.Day & "/" & DTP1.Value.Date.Year & "' AND '" & DTP2.Value.Date.Month & "/" & DTP2.Value.Date.Day & "/" & DTP2.Value.Date.Year & "'"
        ElseIf Trim(Cmb_Item.Text) = "FRAME" Then
            SQL = "SELECT COUNT(*) AS COUNTING FROM OPTICAL_SHOP WHERE OPTICALSHOP=@SHOP_NAME AND REMARK='SUBSIDY' AND NOT (OD='CANCEL' OR OD='REFUND') AND ORDER_DATE BETWEEN '" & DTP1.Value.Date.Month & "/" & DTP1.Value.Date.Day & "/" & DTP1.Value.Date.Year & "' AND '" & DTP2.Value.Date.Month & "/" & DTP2.Value.Date.Day & "/" & DTP2.Value.Date.Year & "' AND NOT FRAME_TYPE='NULL'"
        ElseIf Trim(Cmb_Item.Text) = "FITTED" Then
            SQL = "SELECT COUNT(*) AS COUNTING FROM OPTICAL_SHOP WHERE OPTICALSHOP=@SHOP_NAME AND REMARK='SUBSIDY' AND NOT (OD='CANCEL' OR OD='REFUND') AND ORDER_DATE BETWEEN '" & DTP1.Value.Date.Month & "/" & DTP1.Value.Date.Day & "/" & DTP1.Value.Date.Year & "' AND '" & DTP2.Value.Date.Month & "/" & DTP2.Value.Date.Day & "/" & DTP2.Value.Date.Year & "' AND NOT FITTED_TYPE='NULL'"
        ElseIf Trim(Cmb_Item.Text) = "GLASS" Then
            SQL = "SELECT COUNT(*) AS COUNTING FROM OPTICAL_SHOP WHERE OPTICALSHOP=@SHOP_NAME AND REMARK='SUBSIDY' AND NOT (OD='CANCEL' OR OD='REFUND') AND ORDER_DATE BETWEEN '" & DTP1.Value.Date.Month & "/" & DTP1.Value.Date.Day & "/" & DTP1.Value.Date.Year & "' AND '" & DTP2.Value.Date.Month & "/" & DTP2.Value.Date.Day & "/" & DTP2.Value.Date.Year & "' AND FRAME_TYPE='NULL' AND FITTED_TYPE='NULL'"
        End If
        DA = New SqlDataAdapter(SQL, ConOptical)
        DA.SelectCommand.Parameters.AddWithValue("@SHOP_NAME", Cmb_ShopName.Text)
        DS = New DataSet
        DA.Fill(DS, "OPTICAL_SHOP")
        Lbl_Sub.Text = DS.Tables("OPTICAL_SHOP").Rows(0).Item("COUNTING")
        'Label17
        If Trim(Cmb_Item.Text) = "" Then
            ' The amount query has no REMARK filter. It sums ACTUAL_AMOUNT over every remark,
            ' including paid, free, follow-up and subsidy, within the same shop, dates and item
            ' kind.
            SQL = "SELECT SUM(ACTUAL_AMOUNT) AS NET_AMOUNT FROM OPTICAL_SHOP WHERE OPTICALSHOP=@SHOP_NAME AND NOT (OD='CANCEL' OR OD='REFUND') AND ORDER_DATE BETWEEN '" & DTP1.Value.Date.Month & "/" & DTP1.Value.Date.Day & "/" & DTP1.Value.Date.Year & "' AND '" & DTP2.Value.Date.Month & "/" & DTP2.Value.Date.Day & "/" & DTP2.Value.Date.Year & "'"
        ElseIf Trim(Cmb_Item.Text) = "FRAME" Then
            SQL = "SELECT SUM(ACTUAL_AMOUNT) AS NET_AMOUNT FROM OPTICAL_SHOP WHERE OPTICALSHOP=@SHOP_NAME AND NOT (OD='CANCEL' OR OD='REFUND') AND ORDER_DATE BETWEEN '" & DTP1.Value.Date.Month & "/" & DTP1.Value.Date.Day & "/" & DTP1.Value.Date.Year & "' AND '" & DTP2.Value.Date.Month & "/" & DTP2.Value.Date.Day & "/" & DTP2.Value.Date.Year & "' AND NOT FRAME_TYPE='NULL'"
        ElseIf Trim(Cmb_Item.Text) = "FITTED" Then
            SQL = "SELECT SUM(ACTUAL_AMOUNT) AS NET_AMOUNT FROM OPTICAL_SHOP WHERE OPTICALSHOP=@SHOP_NAME AND NOT (OD='CANCEL' OR OD='REFUND') AND ORDER_DATE BETWEEN '" & DTP1.Value.Date.Month & "/" & DTP1.Value.Date.Day & "/" & DTP1.Value.Date.Year & "' AND '" & DTP2.Value.Date.Month & "/" & DTP2.Value.Date.Day & "/" & DTP2.Value.Date.Year & "' AND NOT FITTED_TYPE='NULL'"
        ElseIf Trim(Cmb_Item.Text) = "GLASS" Then
            SQL = "SELECT SUM(ACTUAL_AMOUNT) AS NET_AMOUNT FROM OPTICAL_SHOP WHERE OPTICALSHOP=@SHOP_NAME AND NOT (OD='CANCEL' OR OD='REFUND') AND ORDER_DATE BETWEEN '" & DTP1.Value.Date.Month & "/" & DTP1.Value.Date.Day & "/" & DTP1.Value.Date.Year & "' AND '" & DTP2.Value.Date.Month & "/" & DTP2.Value.Date.Day & "/" & DTP2.Value.Date.Year & "' AND FRAME_TYPE='NULL' AND FITTED_TYPE='NULL'"
        End If
        DA = New SqlDataAdapter(SQL, ConOptical)
        DA.SelectCommand.Parameters.AddWithValue("@SHOP_NAME", Cmb_ShopName.Text)
        DS = New DataSet
        DA.Fill(DS, "OPTICAL_SHOP")
        ' SUM returns NULL when no row matches, which reads as an empty string here, so the label
        ' is set to 0 instead.
        If DS.Tables("OPTICAL_SHOP").Rows(0).Item("NET_AMOUNT").ToString = "" Then
            Lbl_Amount.Text = 0
        Else
            Lbl_Amount.Text = DS.Tables("OPTICAL_SHOP").Rows(0).Item("NET_AMOUNT")
        End If
        '------------------------------------------------TOTAL-----------------------------------------------------
        Lbl_Total.Text = CInt(Trim(Lbl_Free.Text)) + CInt(Trim(Lbl_paid.Text)) + CInt(Trim(Lbl_PF.Text)) + CInt(Trim(Lbl_Sub.Text))
    End Sub
    ''' <summary>
    ''' Rebuilds the stock grid. It clears old columns, checks that a shop is chosen, fills the
    ''' labels and adds six columns. It then runs up to three sections in order: fitted, frame and
    ''' glass. A chosen kind jumps to its own section and stops after it, while a blank kind runs
    ''' all three; each finishing path adds a total row and shows a message.
    ''' </summary>
    Private Sub Btn_ShowReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ShowReport.Click
        ' Unbinding the grid before removing columns lets the manually added columns below replace
        ' any left from a previous run.
        DataGridView1.DataMember = Nothing
        Dim COL As Integer
        ' The loop bound is read once, so the loop runs once per existing column; each pass
        ' removes whatever column is now first, leaving none.
        For COL = 0 To DataGridView1.Columns.Count - 1
            DataGridView1.Columns.RemoveAt(0)
        Next
        If Trim(Cmb_ShopName.Text) = "" Then
            MessageBox.Show("Please Select Shop Name", "Alert", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Cmb_ShopName.Focus()
            Exit Sub
        End If
        ' The message is shown and repainted at once because the queries that follow run on the UI
        ' thread and would otherwise keep it from drawing.
        LblMessage.Visible = True
        LblMessage.Refresh()
        ' The labels are filled before any grid work, so they reflect the same shop, dates and
        ' item kind as the grid.
        ISSUE_DETAIL_IN_LABEL()
        DataGridView1.Columns.Add("ARTICLE_NAME", "Article Name")
        DataGridView1.Columns.Add("PREVIES_BALANCE", "Opening")
        DataGridView1.Columns.Add("RECEIVE", "Receive")
        DataGridView1.Columns.Add("ISSUE", "Issue")
        DataGridView1.Columns.Add("DAMAGE", "Damage")
        DataGridView1.Columns.Add("BALANCE", "Balance")
        DataGridView1.Columns("ARTICLE_NAME").Width = 250
        DataGridView1.Columns("PREVIES_BALANCE").Width = 100
        DataGridView1.Columns("RECEIVE").Width = 100
        DataGridView1.Columns("ISSUE").Width = 100
        DataGridView1.Columns("PREVIES_BALANCE").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridView1.Columns("RECEIVE").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridView1.Columns("ISSUE").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridView1.Columns("DAMAGE").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridView1.Columns("BALANCE").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Dim DA1 As SqlDataAdapter
        Dim SQL3 As String
        Dim SQL4 As String
        Dim SQL5 As String
        Dim DA2 As SqlDataAdapter
        Dim DS1 As New DataSet
        Dim DS2 As New DataSet
        Dim a As Int16 = 0
        Dim b As Integer = 0
        Dim C As Integer = 0
        Dim amt As Integer = 0
        ' A blank kind sets all three master queries. A single kind sets only its own, and FRAME
        ' and GLASS jump to their matching label, so each section reached afterwards has its query
        ' string set.
        If Trim(Cmb_Item.Text) = "" Then
            SQL3 = "SELECT FITTED_NAME FROM FITTED_MASTER ORDER BY FITTED_NAME"
            SQL4 = "SELECT FRAME_NAME FROM FRAME_MASTER ORDER BY FRAME_NAME"
            SQL5 = "SELECT GLASS_NAME FROM GLASS_MASTER ORDER BY GLASS_NAME"
        Else
            If Trim(Cmb_Item.Text) = "FITTED" Then
                SQL3 = "SELECT FITTED_NAME FROM FITTED_MASTER ORDER BY FITTED_NAME"
            ElseIf Trim(Cmb_Item.Text) = "FRAME" Then
                SQL4 = "SELECT FRAME_NAME FROM FRAME_MASTER ORDER BY FRAME_NAME"
                GoTo LOOP3
            ElseIf Trim(Cmb_Item.Text) = "GLASS" Then
                SQL5 = "SELECT GLASS_NAME FROM GLASS_MASTER ORDER BY GLASS_NAME"
                GoTo LOOP5
            Else
                ' Any other text in the item box ends the report here, after the columns are added
                ' but before any row.
                Exit Sub
            End If
        End If
        DA1 = New SqlDataAdapter(SQL3, ConOptical)
        DA1.Fill(DS1, "FITTED_MASTER")
        a = 0
        ' One grid row per fitted article, in name order; each helper call fills one cell of that
        ' row by index.
        For a = 0 To DS1.Tables("FITTED_MASTER").Rows.Count - 1
            ' The code treats Rows.Count - 2 as the row just added, one above the grid's trailing
            ' new-row entry. The helpers receive that index, so they must run after Rows.Add and
            ' before any other row is added or removed.
            DataGridView1.Rows.Add()
            DataGridView1.Rows(DataGridView1.Rows.Count - 2).Cells("ARTICLE_NAME").Value = DS1.Tables("FITTED_MASTER").Rows(a).Item("FITTED_NAME")
            ' The opening figure is set first because the balance line below reads it, together
            ' with the receive, issue and damage cells set by the next three calls.
            OLD_BALANCE("FITTED", DS1.Tables("FITTED_MASTER").Rows(a).Item("FITTED_NAME"), DataGridView1.Rows.Count - 2)
            TOTAL_RECIEVE("FITTED", DS1.Tables("FITTED_MASTER").Rows(a).Item("FITTED_NAME"), DataGridView1.Rows.Count - 2)
            TOTAL_ISSUE("FITTED", DS1.Tables("FITTED_MASTER").Rows(a).Item("FITTED_NAME"), DataGridView1.Rows.Count - 2)
            TOTAL_DAMAGE("FITTED", DS1.Tables("FITTED_MASTER").Rows(a).Item("FITTED_NAME"), DataGridView1.Rows.Count - 2)
            ' Closing balance is opening plus receipts, minus issues and damage; for example 10 +
            ' 5 - 3 - 1 gives 11.
            DataGridView1.Rows(DataGridView1.Rows.Count - 2).Cells("BALANCE").Value = DataGridView1.Rows(DataGridView1.Rows.Count - 2).Cells("PREVIES_BALANCE").Value + DataGridView1.Rows(DataGridView1.Rows.Count - 2).Cells("RECEIVE").Value - DataGridView1.Rows(DataGridView1.Rows.Count - 2).Cells("ISSUE").Value - DataGridView1.Rows(DataGridView1.Rows.Count - 2).Cells("DAMAGE").Value
            ' Articles with all five figures at 0 are removed, so the report lists only articles
            ' with stock or movement in the range.
            If DataGridView1.Rows(DataGridView1.Rows.Count - 2).Cells("PREVIES_BALANCE").Value = 0 And DataGridView1.Rows(DataGridView1.Rows.Count - 2).Cells("RECEIVE").Value = 0 And DataGridView1.Rows(DataGridView1.Rows.Count - 2).Cells("ISSUE").Value = 0 And DataGridView1.Rows(DataGridView1.Rows.Count - 2).Cells("DAMAGE").Value = 0 And DataGridView1.Rows(DataGridView1.Rows.Count - 2).Cells("BALANCE").Value = 0 Then
                DataGridView1.Rows.RemoveAt(DataGridView1.Rows.Count - 2)
            End If
        Next
        ' With FITTED chosen, the report ends after this section with its own total row.
        If Trim(Cmb_Item.Text) = "FITTED" Then
            GET_TOTAL()
            LblMessage.Visible = False
            MsgBox("Successfully Report Generated", MsgBoxStyle.Information)
            Exit Sub
        End If
' Frame section, reached either after the fitted rows or straight from the FRAME choice. It builds
' rows the same way as the fitted section, with FRAME as the item name.
LOOP3:
        DA2 = New SqlDataAdapter(SQL4, ConOptical)
        DA2.Fill(DS2, "FRAME_MASTER")
        C = 0
        For C = 0 To DS2.Tables("FRAME_MASTER").Rows.Count - 1
            DataGridView1.Rows.Add()
            DataGridView1.Rows(DataGridView1.Rows.Count - 2).Cells("ARTICLE_NAME").Value = DS2.Tables("FRAME_MASTER").Rows(C).Item("FRAME_NAME")
            OLD_BALANCE("FRAME", DS2.Tables("FRAME_MASTER").Rows(C).Item("FRAME_NAME"), DataGridView1.Rows.Count - 2)
            TOTAL_RECIEVE("FRAME", DS2.Tables("FRAME_MASTER").Rows(C).Item("FRAME_NAME"), DataGridView1.Rows.Count - 2)
            TOTAL_ISSUE("FRAME", DS2.Tables("FRAME_MASTER").Rows(C).Item("FRAME_NAME"), DataGridView1.Rows.Count - 2)
            TOTAL_DAMAGE("FRAME", DS2.Tables("FRAME_MASTER").Rows(C).Item("FRAME_NAME"), DataGridView1.Rows.Count - 2)
            DataGridView1.Rows(DataGridView1.Rows.Count - 2).Cells("BALANCE").Value = DataGridView1.Rows(DataGridView1.Rows.Count - 2).Cells("PREVIES_BALANCE").Value + DataGridView1.Rows(DataGridView1.Rows.Count - 2).Cells("RECEIVE").Value - DataGridView1.Rows(DataGridView1.Rows.Count - 2).Cells("ISSUE").Value - DataGridView1.Rows(DataGridView1.Rows.Count - 2).Cells("DAMAGE").Value
            If DataGridView1.Rows(DataGridView1.Rows.Count - 2).Cells("PREVIES_BALANCE").Value = 0 And DataGridView1.Rows(DataGridView1.Rows.Count - 2).Cells("RECEIVE").Value = 0 And DataGridView1.Rows(DataGridView1.Rows.Count - 2).Cells("ISSUE").Value = 0 And DataGridView1.Rows(DataGridView1.Rows.Count - 2).Cells("DAMAGE").Value = 0 And DataGridView1.Rows(DataGridView1.Rows.Count - 2).Cells("BALANCE").Value = 0 Then
                DataGridView1.Rows.RemoveAt(DataGridView1.Rows.Count - 2)
            End If
        Next
        ' With FRAME chosen the report ends here; with a blank kind it goes on to the glass
        ' section.
        If Trim(Cmb_Item.Text) = "FRAME" Then
            GET_TOTAL()
            LblMessage.Visible = False
            MsgBox("Successfully Report Generated", MsgBoxStyle.Information)
            Exit Sub
        End If
' Glass section, reached last or straight from the GLASS choice.
LOOP5:
        DA1 = New SqlDataAdapter(SQL5, ConOptical)
        DA1.Fill(DS1, "GLASS_MASTER")
        For Each Ro As DataRow In DS1.Tables("GLASS_MASTER").Rows
            ' Glass rows carry only an issue figure, counted from orders by
            ' RETURN_ONLYGLASS_ISSUE. Opening, receive, damage and balance are added as 0, so the
            ' row is removed below whenever that count is 0.
            DataGridView1.Rows.Add(Ro("GLASS_NAME"), 0, 0, RETURN_ONLYGLASS_ISSUE(Trim(Ro("GLASS_NAME"))), 0, 0)
            If DataGridView1.Rows(DataGridView1.Rows.Count - 2).Cells("PREVIES_BALANCE").Value = 0 And DataGridView1.Rows(DataGridView1.Rows.Count - 2).Cells("RECEIVE").Value = 0 And DataGridView1.Rows(DataGridView1.Rows.Count - 2).Cells("ISSUE").Value = 0 And DataGridView1.Rows(DataGridView1.Rows.Count - 2).Cells("DAMAGE").Value = 0 And DataGridView1.Rows(DataGridView1.Rows.Count - 2).Cells("BALANCE").Value = 0 Then
                DataGridView1.Rows.RemoveAt(DataGridView1.Rows.Count - 2)
            End If
        Next
        DA1 = Nothing
        DS1 = Nothing
        ' Only this point and the two earlier exits add the total row, so each finished report
        ' gets exactly one.
        GET_TOTAL()
        LblMessage.Visible = False
        MsgBox("Successfully Report Generated", MsgBoxStyle.Information)
    End Sub
    ''' <summary>
    ''' Adds up the ISSUE cells of every row except the last, which is the grid's new-row entry. It
    ''' then appends a row with the caption under Receive and the sum under Issue. Each cell goes
    ''' through Trim and CInt, so counts stored as numbers and the text counts from glass rows add
    ''' up alike.
    ''' </summary>
    Private Sub GET_TOTAL()
        Dim a As Integer
        Dim b As Integer = 0
        For a = 0 To DataGridView1.Rows.Count - 2
            b = b + CInt(Trim(DataGridView1.Rows(a).Cells("ISSUE").Value))
        Next
        DataGridView1.Rows.Add("", "", "Total Issue=", b, "")
    End Sub
    ''' <summary>
    ''' Counts orders for one glass type that fall in the range, have OD of ORDER or DELIVERY, have
    ''' FITTED of NO and have FRAME_TYPE equal to the text 'NULL', for the chosen shop. It returns
    ''' the count as trimmed text for the ISSUE cell.
    ''' </summary>
    Private Function RETURN_ONLYGLASS_ISSUE(ByVal GLASS_TYPE As String) As String
        SQL = "SELECT COUNT(*) AS TOTAL FROM OPTICAL_SHOP WHERE OD IN ('ORDER','DELIVERY') AND ORDER_DATE BETWEEN '" & DTP1.Value.Date.Month & "/" & DTP1.Value.Date.Day & "/" & DTP1.Value.Date.Year & "' AND '" & DTP2.Value.Date.Month & "/" & DTP2.Value.Date.Day & "/" & DTP2.Value.Date.Year & "' AND FITTED='NO' AND FRAME_TYPE='NULL' AND GLASS_TYPE=@GLASS_TYPE AND OPTICALSHOP=@SHOP_NAME"
        Dim DA2 As New SqlDataAdapter(SQL, ConOptical)
        DA2.SelectCommand.Parameters.AddWithValue("@GLASS_TYPE", GLASS_TYPE)
        DA2.SelectCommand.Parameters.AddWithValue("@SHOP_NAME", Trim(Cmb_ShopName.Text))
        Dim DS2 As New DataSet
        DA2.Fill(DS2, "OPTICAL_SHOP")
        ' COUNT returns one row even with no match, so row 0 is read without a check.
        RETURN_ONLYGLASS_ISSUE = Trim(DS2.Tables("OPTICAL_SHOP").Rows(0).Item("TOTAL"))
    End Function
    ''' <summary>
    ''' Sums QUANTITY in DAMAGE_ITEM_DB for the item kind, article and shop within the range and
    ''' writes it to the DAMAGE cell of row I. It writes 0 when SUM gives NULL because nothing
    ''' matched.
    ''' </summary>
    Private Sub TOTAL_DAMAGE(ByVal ITEM As String, ByVal ITEM_TYPE As String, ByVal I As Integer)
        SQL = "SELECT SUM(QUANTITY) AS DAMAGE FROM DAMAGE_ITEM_DB WHERE ITEM=@ITEM AND ARTICLE_NAME=@ARTICLE_NAME AND DATE BETWEEN '" & DTP1.Value.Date.Month & "/" & DTP1.Value.Date.Day & "/" & DTP1.Value.Date.Year & "' AND '" & DTP2.Value.Date.Month & "/" & DTP2.Value.Date.Day & "/" & DTP2.Value.Date.Year & "' AND SHOP_NAME=@SHOP_NAME"
        Dim DA As New SqlDataAdapter(SQL, ConOptical)
        DA.SelectCommand.Parameters.AddWithValue("@ITEM", ITEM)
        DA.SelectCommand.Parameters.AddWithValue("@ARTICLE_NAME", ITEM_TYPE)
        DA.SelectCommand.Parameters.AddWithValue("@SHOP_NAME", Trim(Cmb_ShopName.Text))
        Dim DS As New DataSet
        DA.Fill(DS, "DAMAGE_ITEM_DB")
        If Trim(DS.Tables("DAMAGE_ITEM_DB").Rows(0).Item("DAMAGE").ToString) <> "" Then
            DataGridView1.Rows(I).Cells("DAMAGE").Value = DS.Tables("DAMAGE_ITEM_DB").Rows(0).Item("DAMAGE")
        Else
            DataGridView1.Rows(I).Cells("DAMAGE").Value = 0
        End If
    End Sub
    Private Sub OLD_BALANCE(ByVal ITEM As String, ByVal ITEM_TYPE As String, ByVal I As Integer)
        Dim MAX_DATE As String
        Dim D1 As Date = DTP1.Value.Date
        Dim D2 As Date = CDate("01/01/2010")
        Dim D3 As Date = DTP1.Value.Date
        Dim Y1 As Integer
        Dim M1 As Integer
        Dim D4 As Integer
        Dim Y2 As Integer
        Dim M2 As Integer
        Dim D5 As Integer
        ' D3 is the last day before the range, which ends the opening period; movements from the
        ' start date on belong to the range columns instead.
        D3 = D3.AddDays(-1)
        ' Quotes in the shop, item and article names are doubled so they stay inside the string
        ' literals. TOP 1 with descending order picks the newest backup date that is not after the
        ' start date.
        SQL = "SELECT TOP 1 BACKUP_DATE FROM OPENING_STOCK_BALANCE_BACKUP WHERE SHOP_NAME='" & Replace(Cmb_ShopName.Text, "'", "''") & "' AND ITEM_NAME='" & Replace(ITEM, "'", "''") & "' AND ARTICLE_NAME='" & Replace(ITEM_TYPE, "'", "''") & "' AND BACKUP_DATE<='" & DTP1.Value.Date.ToString("MM/dd/yyyy") & "' ORDER BY BACKUP_DATE DESC"
        MAX_DATE = ReturnQueryValue(ConOptical)
        ' An empty result is taken to mean there is no backup for this article, so the whole
        ' opening balance is computed from movements.
        If MAX_DATE = "" Then
            DataGridView1.Rows(I).Cells("PREVIES_BALANCE").Value = GET_OPENING_BALANCE(ITEM, ITEM_TYPE)
        Else
            D1 = CDate(MAX_DATE).Date
            ' The backup date found above selects the exact backup row, whose BALANCE is the
            ' starting point.
            SQL = "SELECT BALANCE FROM OPENING_STOCK_BALANCE_BACKUP WHERE SHOP_NAME=@SHOP_NAME AND ITEM_NAME=@ITEM_NAME AND ARTICLE_NAME=@ARTICLE_NAME AND BACKUP_DATE='" & D1.Month & "/" & D1.Day & "/" & D1.Year & "'"
            Dim DA As New SqlDataAdapter(SQL, ConOptical)
            DA.SelectCommand.Parameters.AddWithValue("@SHOP_NAME", Cmb_ShopName.Text)
            DA.SelectCommand.Parameters.AddWithValue("@ITEM_NAME", ITEM)
            DA.SelectCommand.Parameters.AddWithValue("@ARTICLE_NAME", ITEM_TYPE)
            Dim DS As New DataSet
            DA.Fill(DS, "OPENING_STOCK_BALANCE_BACKUP")
            ' For example, a backup balance of 20 with 4 received, 6 issued and 1 damaged between
            ' the backup date and the day before the start gives 17. When the backup date is the
            ' start date itself, the range ends a day before it begins, BETWEEN matches nothing,
            ' and the backup balance stands alone.
            DataGridView1.Rows(I).Cells("PREVIES_BALANCE").Value = DS.Tables("OPENING_STOCK_BALANCE_BACKUP").Rows(0).Item("BALANCE") + GET_RECEIVE(ITEM, ITEM_TYPE, D1.Year, D1.Month, D1.Day, D3.Year, D3.Month, D3.Day) - GET_ISSUE(ITEM, ITEM_TYPE, D1.Year, D1.Month, D1.Day, D3.Year, D3.Month, D3.Day) - GET_DAMAGE(ITEM, ITEM_TYPE, D1.Year, D1.Month, D1.Day, D3.Year, D3.Month, D3.Day)
            DA = Nothing
            DS = Nothing
        End If
        MAX_DATE = Nothing
    End Sub
    ''' <summary>
    ''' Opening stock when there is no backup to start from: receipts minus issues minus damage,
    ''' from the fixed start date through the day before the range. The result is returned as text,
    ''' and the report button adds it to the other cells as a number.
    ''' </summary>
    Private Function GET_OPENING_BALANCE(ByVal ITEM As String, ByVal ITEM_TYPE As String) As String
        Dim D1 As Date = CDate("01/01/2010")
        Dim D2 As Date = DTP1.Value.Date
        D2 = D2.AddDays(-1)
        GET_OPENING_BALANCE = GET_RECEIVE(ITEM, ITEM_TYPE, D1.Year, D1.Month, D1.Day, D2.Year, D2.Month, D2.Day) - GET_ISSUE(ITEM, ITEM_TYPE, D1.Year, D1.Month, D1.Day, D2.Year, D2.Month, D2.Day) - GET_DAMAGE(ITEM, ITEM_TYPE, D1.Year, D1.Month, D1.Day, D2.Year, D2.Month, D2.Day)
    End Function
    ''' <summary>
    ''' Sum of STORE in STOCK_LEDGER for the shop, item and article, with STORE_DATE in a range
    ''' given as separate year, month and day parts. It returns 0 when SUM is NULL. The return type
    ''' is not declared, so callers get an Object and do late-bound arithmetic with it.
    ''' </summary>
    Private Function GET_RECEIVE(ByVal ITEM As String, ByVal ARTICLE As String, ByVal Y1 As Integer, ByVal M1 As Integer, ByVal D1 As Integer, ByVal Y3 As Integer, ByVal M3 As Integer, ByVal D3 As Integer)
        SQL = "SELECT SUM(STORE) AS TOTAL_RECEIVE FROM STOCK_LEDGER WHERE SHOP_NAME=@SHOP_NAME AND ITEM_NAME=@ITEM_NAME AND ARTICLE_NAME=@ARTICLE_NAME AND STORE_DATE BETWEEN '" & M1 & "/" & D1 & "/" & Y1 & "' AND '" & M3 & "/" & D3 & "/" & Y3 & "'"
        Dim DA As New SqlDataAdapter(SQL, ConOptical)
        DA.SelectCommand.Parameters.AddWithValue("@SHOP_NAME", Cmb_ShopName.Text)
        DA.SelectCommand.Parameters.AddWithValue("@ITEM_NAME", ITEM)
        DA.SelectCommand.Parameters.AddWithValue("@ARTICLE_NAME", ARTICLE)
        Dim DS As New DataSet
        DA.Fill(DS, "STOCK_LEDGER")
        If Trim(DS.Tables("STOCK_LEDGER").Rows(0).Item("TOTAL_RECEIVE").ToString) <> "" Then
            GET_RECEIVE = DS.Tables("STOCK_LEDGER").Rows(0).Item("TOTAL_RECEIVE")
        Else
            GET_RECEIVE = 0
        End If
    End Function
    ''' <summary>
    ''' Issues are counted as ledger rows with ISSUE_DATE in the range, one per row, not as a summed
    ''' quantity. This matches TOTAL_ISSUE, so the opening figure and the in-range Issue column are
    ''' measured the same way. COUNT never returns NULL, so no empty check is needed.
    ''' </summary>
    Private Function GET_ISSUE(ByVal ITEM As String, ByVal ARTICLE As String, ByVal Y1 As Integer, ByVal M1 As Integer, ByVal D1 As Integer, ByVal Y3 As Integer, ByVal M3 As Integer, ByVal D3 As Integer)
        SQL = "SELECT COUNT(*) AS COUNTING FROM STOCK_LEDGER WHERE SHOP_NAME=@SHOP_NAME AND ITEM_NAME=@ITEM_NAME AND ARTICLE_NAME=@ARTICLE_NAME AND ISSUE_DATE BETWEEN '" & M1 & "/" & D1 & "/" & Y1 & "' AND '" & M3 & "/" & D3 & "/" & Y3 & "'"
        Dim DA As New SqlDataAdapter(SQL, ConOptical)
        DA.SelectCommand.Parameters.AddWithValue("@SHOP_NAME", Cmb_ShopName.Text)
        DA.SelectCommand.Parameters.AddWithValue("@ITEM_NAME", ITEM)
        DA.SelectCommand.Parameters.AddWithValue("@ARTICLE_NAME", ARTICLE)
        Dim DS As New DataSet
        DA.Fill(DS, "STOCK_LEDGER")
        GET_ISSUE = DS.Tables("STOCK_LEDGER").Rows(0).Item("COUNTING")
    End Function
    ''' <summary>
    ''' Damage is the QUANTITY sum, as in TOTAL_DAMAGE for the range, with 0 when no row matches.
    ''' </summary>
    Private Function GET_DAMAGE(ByVal ITEM As String, ByVal ARTICLE As String, ByVal Y1 As Integer, ByVal M1 As Integer, ByVal D1 As Integer, ByVal Y3 As Integer, ByVal M3 As Integer, ByVal D3 As Integer)
        SQL = "SELECT SUM(QUANTITY) AS TOTAL_DAMAGE FROM DAMAGE_ITEM_DB WHERE SHOP_NAME=@SHOP_NAME AND ITEM=@ITEM AND ARTICLE_NAME=@ARTICLE_NAME AND DATE BETWEEN '" & M1 & "/" & D1 & "/" & Y1 & "' AND '" & M3 & "/" & D3 & "/" & Y3 & "'"
        Dim DA As New SqlDataAdapter(SQL, ConOptical)
        DA.SelectCommand.Parameters.AddWithValue("@SHOP_NAME", Cmb_ShopName.Text)
        DA.SelectCommand.Parameters.AddWithValue("@ITEM", ITEM)
        DA.SelectCommand.Parameters.AddWithValue("@ARTICLE_NAME", ARTICLE)
        Dim DS As New DataSet
        DA.Fill(DS, "DAMAGE_ITEM_DB")
        If Trim(DS.Tables("DAMAGE_ITEM_DB").Rows(0).Item("TOTAL_DAMAGE").ToString) <> "" Then
            GET_DAMAGE = DS.Tables("DAMAGE_ITEM_DB").Rows(0).Item("TOTAL_DAMAGE")
        Else
            GET_DAMAGE = 0
        End If
    End Function
    Private Sub OLD_BALANCE_TO_STOCK(ByVal ITEM As String, ByVal ITEM_TYPE As String, ByVal I As Integer)
        SQL = "SELECT BALANCE FROM STOCK_STATUS WHERE SHOP_NAME=@SHOP_NAME AND ITEM_NAME=@ITEM_NAME AND ARTICLE_NAME=@ARTICLE_NAME"
        Dim DA As New SqlDataAdapter(SQL, ConOptical)
        DA.SelectCommand.Parameters.AddWithValue("@SHOP_NAME", Trim(Cmb_ShopName.Text))
        DA.SelectCommand.Parameters.AddWithValue("@ITEM_NAME", ITEM)
        DA.SelectCommand.Parameters.AddWithValue("@ARTICLE_NAME", ITEM_TYPE)
        Dim DS As New DataSet
        DA.Fill(DS, "STOCK_STATUS")
        If DS.Tables("STOCK_STATUS").Rows.Count = 0 Then
            DataGridView1.Rows(I).Cells("PREVIES_BALANCE").Value = 0
        Else
            DataGridView1.Rows(I).Cells("PREVIES_BALANCE").Value = DS.Tables("STOCK_STATUS").Rows(0).Item("BALANCE")
        End If
    End Sub
    Private Sub OLD_BALANCE_TO_ISSUE(ByVal ITEM As String, ByVal ITEM_TYPE As String, ByVal I As Integer)
        Dim Y1 As Integer = DTP1.Value.Date.Year
        Dim Y2 As Integer = DTP2.Value.Date.Year
        Dim M1 As Integer = DTP1.Value.Date.Month
        Dim M2 As Integer
        Dim D1 As Integer = DTP1.Value.Date.Day
        Dim D2 As Integer
        ' Outer loop over years: every year but the last runs to month 12, and the last year stops
        ' at the end month.
        While Y1 <= Y2
            If Y1 <> Y2 Then
                M2 = 12
            ElseIf Y1 = Y2 Then
                M2 = DTP2.Value.Date.Month
            End If
            ' Each month runs to its last day, taken from DateTime.DaysInMonth, except the final
            ' month, which stops at the end day. For example, a range from day 30 of a 31-day
            ' month to day 2 of the next month checks days 30, 31, 1 and 2.
            While M1 <= M2
                If M1 = M2 And Y1 = Y2 Then
                    D2 = DTP2.Value.Date.Day
                Else
                    D2 = DateTime.DaysInMonth(Y1, M1)
                End If
                While D1 <= D2
                    ' MIN returns one row even with no match; its NULL value reads as empty text,
                    ' and the loop moves on to the next day.
                    SQL = "SELECT MIN(ORDER_NO) AS ORDER_NO FROM STOCK_LEDGER WHERE SHOP_NAME=@SHOP_NAME AND ITEM_NAME=@ITEM_NAME AND ARTICLE_NAME=@ARTICLE_NAME AND ISSUE_DATE='" & M1 & "/" & D1 & "/" & Y1 & "'"
                    Dim DApplied As New SqlClient.SqlDataAdapter(SQL, ConOptical)
                    DApplied.SelectCommand.Parameters.AddWithValue("@SHOP_NAME", Trim(Cmb_ShopName.Text))
                    DApplied.SelectCommand.Parameters.AddWithValue("@ITEM_NAME", ITEM)
                    DApplied.SelectCommand.Parameters.AddWithValue("@ARTICLE_NAME", ITEM_TYPE)
                    Dim DSApplied As New DataSet
                    DApplied.Fill(DSApplied, "STOCK_LEDGER")
                    If Trim(DSApplied.Tables("STOCK_LEDGER").Rows(0).Item("ORDER_NO").ToString) = "" Then
                    Else
                        SQL = "SELECT BALANCE FROM STOCK_LEDGER WHERE ORDER_NO=@ORDER_NO AND ISSUE_DATE='" & M1 & "/" & D1 & "/" & Y1 & " ' AND ITEM_NAME=@ITEM_NAME AND ARTICLE_NAME=@ARTICLE_NAME"
                        Dim DApplied1 As New SqlClient.SqlDataAdapter(SQL, ConOptical)
                        DApplied1.SelectCommand.Parameters.AddWithValue("@ORDER_NO", Trim(DSApplied.Tables("STOCK_LEDGER").Rows(0).Item("ORDER_NO").ToString))
                        DApplied1.SelectCommand.Parameters.AddWithValue("@ITEM_NAME", ITEM)
                        DApplied1.SelectCommand.Parameters.AddWithValue("@ARTICLE_NAME", ITEM_TYPE)
                        Dim DSApplied1 As New DataSet
                        DApplied1.Fill(DSApplied1, "STOCK_LEDGER")
                        DataGridView1.Rows(I).Cells("PREVIES_BALANCE").Value = DSApplied1.Tables("STOCK_LEDGER").Rows(0).Item("BALANCE")
                        Exit Sub
                    End If
                    D1 = D1 + 1
                End While
                ' Later months and years start again from day 1 and month 1; only the first month
                ' begins at the start day.
                M1 = M1 + 1
                D1 = 1
            End While
            Y1 = Y1 + 1
            M1 = 1
        End While
    End Sub
    ''' <summary>
    ''' Receive column: adds up STORE over every ledger row with STORE_DATE in the range for the
    ''' shop, item and article. The total starts at 0, so an article with no receipts gets 0.
    ''' </summary>
    Private Sub TOTAL_RECIEVE(ByVal ITEM As String, ByVal ITEM_TYPE As String, ByVal I As Integer)
        SQL = "SELECT STORE FROM STOCK_LEDGER WHERE ITEM_NAME=@ITEM_NAME AND ARTICLE_NAME=@ARTICLE_NAME AND STORE_DATE BETWEEN '" & DTP1.Value.Date.Month & "/" & DTP1.Value.Date.Day & "/" & DTP1.Value.Date.Year & "' AND '" & DTP2.Value.Date.Month & "/" & DTP2.Value.Date.Day & "/" & DTP2.Value.Date.Year & "' AND SHOP_NAME=@SHOP_NAME"
        Dim DA As New SqlDataAdapter(SQL, ConOptical)
        DA.SelectCommand.Parameters.AddWithValue("@ITEM_NAME", ITEM)
        DA.SelectCommand.Parameters.AddWithValue("@ARTICLE_NAME", ITEM_TYPE)
        DA.SelectCommand.Parameters.AddWithValue("@SHOP_NAME", Trim(Cmb_ShopName.Text))
        Dim DS As New DataSet
        DA.Fill(DS, "STOCK_LEDGER")
        Dim Tot As Integer = 0
        For Each RO As DataRow In DS.Tables("STOCK_LEDGER").Rows
            Tot = Tot + RO("STORE")
        Next
        DataGridView1.Rows(I).Cells("RECEIVE").Value = Tot
    End Sub
    ''' <summary>
    ''' Issue column: the number of ledger rows with ISSUE_DATE in the range, which is 0 when none
    ''' match.
    ''' </summary>
    Private Sub TOTAL_ISSUE(ByVal ITEM As String, ByVal ITEM_TYPE As String, ByVal I As Integer)
        SQL = "SELECT * FROM STOCK_LEDGER WHERE ITEM_NAME=@ITEM_NAME AND ARTICLE_NAME=@ARTICLE_NAME AND ISSUE_DATE BETWEEN '" & DTP1.Value.Date.Month & "/" & DTP1.Value.Date.Day & "/" & DTP1.Value.Date.Year & "' AND '" & DTP2.Value.Date.Month & "/" & DTP2.Value.Date.Day & "/" & DTP2.Value.Date.Year & "' AND SHOP_NAME=@SHOP_NAME"
        Dim DA As New SqlDataAdapter(SQL, ConOptical)
        DA.SelectCommand.Parameters.AddWithValue("@ITEM_NAME", ITEM)
        DA.SelectCommand.Parameters.AddWithValue("@ARTICLE_NAME", ITEM_TYPE)
        DA.SelectCommand.Parameters.AddWithValue("@SHOP_NAME", Trim(Cmb_ShopName.Text))
        Dim DS As New DataSet
        DA.Fill(DS, "STOCK_LEDGER")
        DataGridView1.Rows(I).Cells("ISSUE").Value = DS.Tables("STOCK_LEDGER").Rows.Count
    End Sub
    Private Sub BALANCE()
    End Sub
    ''' <summary>
    ''' Prints the grid and summary on the printer chosen in the dialog. Printing starts from the
    ''' row index in R, so it relies on R having been reset to 0 at the end of the last completed
    ''' print.
    ''' </summary>
    Private Sub Btn_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Print.Click
        If (PrintDialog1.ShowDialog() = DialogResult.OK) Then
            PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
            PrintDocument1.PrintController = New PrinterPageController
            PrintDocument1.Print()
        End If
    End Sub
    ''' <summary>
    ''' Preview runs the same PrintPage handler, so it also pages through R and resets the cursor
    ''' fields at the end.
    ''' </summary>
    Private Sub Btn_PrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_PrintPreview.Click
        PrintPreviewDialog1.Document = PrintDocument1
        PrintPreviewDialog1.ShowDialog()
    End Sub
    ''' <summary>
    ''' Draws one page: a header with company, shop, item kind and dates, then grid rows from R
    ''' until the page is full, and on the last page the summary labels and signature line. R, X and
    ''' Y carry state between calls, so a page that fills up sets HasMorePages and returns, and the
    ''' next call continues from the saved row.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Try
            Dim DS As New DataSet
            ' The company name comes from the first active row of COMPANY_MASTER and is read again
            ' for each page.
            Dim DA As New SqlClient.SqlDataAdapter("SELECT COMPANY_NAME FROM COMPANY_MASTER WHERE ACTIVE='Y'", ConOptical)
            DA.Fill(DS, "COMPANY_MASTER")
            e.Graphics.DrawString(Space(5) & DS.Tables("COMPANY_MASTER").Rows(0).Item("COMPANY_NAME"), New Font("Times new roman", 14, FontStyle.Bold), Brushes.Black, 220, Y)
            Y += 20
            X += 25
            e.Graphics.DrawString(Trim(Cmb_ShopName.Text) & "  Stock Report", New Font("Times new roman", 12, FontStyle.Bold), Brushes.Black, 280, Y)
            Y += 15
            X -= 225
            ' A blank item kind means all three kinds were reported, so the heading says so
            ' instead of naming one.
            If Cmb_Item.Text = "" Then
                e.Graphics.DrawString(Label3.Text & " - Frame And Fitted And Only Glass", New Font("Times new roman", 12, FontStyle.Bold), Brushes.Black, 25, Y)
            Else
                e.Graphics.DrawString(Label3.Text & " - " & Trim(Cmb_Item.Text), New Font("Times new roman", 12, FontStyle.Bold), Brushes.Black, 25, Y)
            End If
            e.Graphics.DrawString("Date:  " & DTP1.Value.Date & "   To " & DTP2.Value.Date, New Font("Times new roman", 10, FontStyle.Regular), Brushes.Black, 500, Y)
            Dim I As Integer = 0
            ' Columns are laid out starting at the grid's row header width, each header placed
            ' after the previous column's on-screen width, so the printout follows the grid's
            ' column sizes.
            X = DataGridView1.RowHeadersWidth
            Y += 20
            For I = 0 To DataGridView1.Columns.Count - 1
                e.Graphics.DrawString(DataGridView1.Columns(I).HeaderText, New Font("Times new roman", 10, FontStyle.Bold), Brushes.Black, X, Y)
                X += DataGridView1.Columns(I).Width
            Next
            Y += 10
            X = 10
            e.Graphics.DrawString("---------------------------------------------------------------------------------------------------------------------------------------------------------------------", New Font("Times new roman", 10, FontStyle.Regular), Brushes.Black, 10, Y)
            Y += 15
            Dim C As Integer
            ' Rows are drawn 20 units apart until the grid runs out or Y reaches 1050. The row
            ' counter lives in the field R, so the next page resumes at the first row not yet
            ' drawn.
            While R <= DataGridView1.Rows.Count - 1
                X = DataGridView1.RowHeadersWidth
                C = 0
                While C <= DataGridView1.Columns.Count - 1
                    e.Graphics.DrawString(DataGridView1.Rows(R).Cells(C).Value, New Font("Times new roman", 8, FontStyle.Regular), Brushes.Black, X, Y)
                    X += DataGridView1.Columns(C).Width
                    C += 1
                End While
                Y += 20
                R += 1

                If Y >= 1050 Then
                    Exit While
                End If

            End While
            ' The summary needs about 150 units, so when Y is 920 or more, another page is
            ' requested and the summary goes there. For example, a final page ending at Y 400
            ' prints the summary on the same page. One ending at 940 gets a further page, where
            ' the header ends at Y 100 and only the summary follows.
            If Y + 150 >= 1070 Then
                e.HasMorePages = True
                Y = 20
                X = 325
                Exit Sub
            End If
            e.Graphics.DrawString("---------------------------------------------------------------------------------------------------------------------------------------------------------------------", New Font("Times new roman", 10, FontStyle.Regular), Brushes.Black, 10, Y - 50)
            e.Graphics.DrawString(Label1.Text, New Font("Times new roman", 10, FontStyle.Bold), Brushes.Black, 300, Y)
            Y += 20
            ' Each summary line pairs a caption label from the form with the value label set by
            ' ISSUE_DETAIL_IN_LABEL, so the printout shows the figures from the last report run.
            e.Graphics.DrawString(Label6.Text & "                                       " & Lbl_paid.Text, New Font("Times new roman", 10, FontStyle.Bold), Brushes.Black, 150, Y)
            Y += 15
            e.Graphics.DrawString(Label7.Text & "                                        " & Lbl_PF.Text, New Font("Times new roman", 10, FontStyle.Bold), Brushes.Black, 150, Y)
            Y += 15
            e.Graphics.DrawString(Label8.Text & "                                       " & Lbl_Free.Text, New Font("Times new roman", 10, FontStyle.Bold), Brushes.Black, 150, Y)
            Y += 15
            e.Graphics.DrawString(Label13.Text & "                                 " & Lbl_Sub.Text, New Font("Times new roman", 10, FontStyle.Bold), Brushes.Black, 150, Y)
            Y += 5
            e.Graphics.DrawString("_____________________________", New Font("Times new roman", 10, FontStyle.Regular), Brushes.Black, 150, Y)
            Y += 15
            e.Graphics.DrawString(Label11.Text & "                                       " & Lbl_Total.Text, New Font("Times new roman", 10, FontStyle.Bold), Brushes.Black, 150, Y)
            e.Graphics.DrawString(Label17.Text & "                   " & Lbl_Amount.Text, New Font("Times new roman", 10, FontStyle.Bold), Brushes.Black, 450, Y)
            Y += 5
            e.Graphics.DrawString("_____________________________", New Font("Times new roman", 10, FontStyle.Regular), Brushes.Black, 150, Y)
            Y += 60
            e.Graphics.DrawString("              Shop Manager                                               Stock Manager", New Font("Times new roman", 10, FontStyle.Regular), Brushes.Black, 150, Y)

            ' Resetting the cursor fields after the last page lets the next print or preview start
            ' again from the first row.
            Y = 20
            X = 325
            R = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Each shop choice refills the item list with the three kinds; clearing it first keeps
    ''' repeated choices from adding duplicates.
    ''' </summary>
    Private Sub Cmb_ShopName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_ShopName.SelectedIndexChanged
        Cmb_Item.Items.Clear()
        Cmb_Item.Items.Add("FITTED")
        Cmb_Item.Items.Add("FRAME")
        Cmb_Item.Items.Add("GLASS")
    End Sub

    ''' <summary>
    ''' Opens the free-order detail form. It uses the same free, non-follow-up filter and item-kind
    ''' branches as Lbl_Free, but lists each order and adds up TOTAL_AMOUNT. Unknown item text exits
    ''' before any query, after the detail form's dates and shop name have already been set.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Trim(Cmb_ShopName.Text) = "" Then
            MessageBox.Show("Please Select Shop Name", "Alert", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Cmb_ShopName.Focus()
            Exit Sub
        End If
        FreeOpticalDetail.Dtp1.Text = DTP1.Value.Date
        FreeOpticalDetail.DTP2.Text = DTP2.Value.Date
        FreeOpticalDetail.LblShopName.Text = Cmb_ShopName.Text
        If Trim(Cmb_Item.Text) = "" Then
            SQL = "SELECT REG_NO,ORDER_DATE,PATIENT_TYPE,PATIENT_NAME,TOTAL_AMOUNT,AUTHORITY  FROM OPTICAL_SHOP WHERE OPTICALSHOP=@SHOP_NAME AND REMARK='FREE' AND NOT PATIENT_TYPE='FOLLOW_UP' AND NOT (OD='CANCEL' OR OD='REFUND') AND ORDER_DATE BETWEEN '" & DTP1.Value.Date.Month & "/" & DTP1.Value.Date.Day & "/" & DTP1.Value.Date.Year & "' AND '" & DTP2.Value.Date.Month & "/" & DTP2.Value.Date.Day & "/" & DTP2.Value.Date.Year & "'"
        ElseIf Trim(Cmb_Item.Text) = "FRAME" Then
            SQL = "SELECT REG_NO,ORDER_DATE,PATIENT_TYPE,PATIENT_NAME,TOTAL_AMOUNT,AUTHORITY  FROM OPTICAL_SHOP WHERE OPTICALSHOP=@SHOP_NAME AND REMARK='FREE' AND NOT PATIENT_TYPE='FOLLOW_UP' AND NOT (OD='CANCEL' OR OD='REFUND') AND ORDER_DATE BETWEEN '" & DTP1.Value.Date.Month & "/" & DTP1.Value.Date.Day & "/" & DTP1.Value.Date.Year & "' AND '" & DTP2.Value.Date.Month & "/" & DTP2.Value.Date.Day & "/" & DTP2.Value.Date.Year & "' AND NOT FRAME_TYPE='NULL'"
        ElseIf Trim(Cmb_Item.Text) = "FITTED" Then
            SQL = "SELECT REG_NO,ORDER_DATE,PATIENT_TYPE,PATIENT_NAME,TOTAL_AMOUNT,AUTHORITY  FROM OPTICAL_SHOP WHERE OPTICALSHOP=@SHOP_NAME AND REMARK='FREE' AND NOT PATIENT_TYPE='FOLLOW_UP' AND NOT (OD='CANCEL' OR OD='REFUND') AND ORDER_DATE BETWEEN '" & DTP1.Value.Date.Month & "/" & DTP1.Value.Date.Day & "/" & DTP1.Value.Date.Year & "' AND '" & DTP2.Value.Date.Month & "/" & DTP2.Value.Date.Day & "/" & DTP2.Value.Date.Year & "' AND NOT FITTED_TYPE='NULL'"
        ElseIf Trim(Cmb_Item.Text) = "GLASS" Then
            SQL = "SELECT REG_NO,ORDER_DATE,PATIENT_TYPE,PATIENT_NAME,TOTAL_AMOUNT,AUTHORITY  FROM OPTICAL_SHOP WHERE OPTICALSHOP=@SHOP_NAME AND REMARK='FREE' AND NOT PATIENT_TYPE='FOLLOW_UP' AND NOT (OD='CANCEL' OR OD='REFUND') AND ORDER_DATE BETWEEN '" & DTP1.Value.Date.Month & "/" & DTP1.Value.Date.Day & "/" & DTP1.Value.Date.Year & "' AND '" & DTP2.Value.Date.Month & "/" & DTP2.Value.Date.Day & "/" & DTP2.Value.Date.Year & "' AND FRAME_TYPE='NULL' AND FITTED_TYPE='NULL'"
        Else
            Exit Sub
        End If
        Dim DA As New SqlDataAdapter(SQL, ConOptical)
        DA.SelectCommand.Parameters.AddWithValue("@SHOP_NAME", Cmb_ShopName.Text)
        Dim DS As New DataSet
        DA.Fill(DS, "OPTICAL_SHOP")
        FreeOpticalDetail.DataGridView1.DataSource = DS
        FreeOpticalDetail.DataGridView1.DataMember = "OPTICAL_SHOP"
        ' The detail form is shown as a child of the main MDI window before its columns are sized.
        FreeOpticalDetail.MdiParent = OpticalMDI
        FreeOpticalDetail.Show()
        ' These column names come from the SELECT list above, so renaming a selected column breaks
        ' these lookups.
        FreeOpticalDetail.DataGridView1.Columns("PATIENT_TYPE").Width = 120
        FreeOpticalDetail.DataGridView1.Columns("PATIENT_NAME").Width = 250
        FreeOpticalDetail.DataGridView1.Columns("TOTAL_AMOUNT").Width = 80
        FreeOpticalDetail.DataGridView1.Columns("TOTAL_AMOUNT").HeaderText = "Amount"
        FreeOpticalDetail.DataGridView1.Columns("AUTHORITY").Width = 200
        FreeOpticalDetail.DataGridView1.Columns("ORDER_DATE").Width = 80
        FreeOpticalDetail.DataGridView1.Columns("ORDER_DATE").HeaderText = "Date"
        FreeOpticalDetail.DataGridView1.Columns("TOTAL_AMOUNT").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Dim Amt As Integer = 0
        ' Each TOTAL_AMOUNT is trimmed to text and added to the Integer total through late
        ' binding, so the stored total keeps no fractional part.
        For Each RO As DataRow In DS.Tables("OPTICAL_SHOP").Rows
            Amt = Amt + Trim(RO("TOTAL_AMOUNT"))
        Next
        FreeOpticalDetail.lbl_amount.Text = Amt
        DS = Nothing
        DA = Nothing
    End Sub

End Class
