Imports System.Data.SqlClient
''' <summary>
''' Feedback report: the patients of the date range who did not buy (FEEDBACK, written by
''' FeedbackEntry), for one shop or all, with their sales man and reasons; the total row counts the
''' patients and each reason.
''' </summary>
Public Class FEEDBACK_REPORT

    Private Sub FEEDBACK_REPORT_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SQL = "SELECT SHOP_NAME FROM SHOP_MASTER WHERE ACTIVE='Y' UNION ALL SELECT '--- ALL ---' ORDER BY SHOP_NAME"
        DSGlobalRowsLoad(ConOptical)
        CmbShop.DisplayMember = "SHOP_NAME"
        CmbShop.DataSource = DSGlobal.Tables(0)
    End Sub

    Private Sub BtnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnShow.Click
        ' The LEFT JOIN keeps feedback rows whose SALESMAN_CODE has no match in SALESMAN_MASTER,
        ' showing them with a blank sales man name.
        SQL = "SELECT F.DATE,F.OPTICAL_SHOP,F.PATIENT_TYPE,F.REG_NO,F.PATIENT_NAME,F.AGE,F.SEX,F.VILLEGE_POST AS ADDRESS,F.DISTRICT,S.SALESMAN_NAME," &
              "F.MONEY,F.TIME,F.QUALITY,F.COSTLY,F.OTHER,F.REASON FROM FEEDBACK F LEFT JOIN SALESMAN_MASTER S ON F.SALESMAN_CODE=S.CODE " &
              "WHERE F.DATE BETWEEN @D1 AND @D2 "
        ' '--- ALL ---' is the row added in Load. Any other shop text narrows the rows, and @SHOP
        ' is added either way.
        If CmbShop.Text <> "--- ALL ---" Then SQL = SQL & "AND F.OPTICAL_SHOP=@SHOP "
        SQL = SQL & "ORDER BY F.DATE,F.PATIENT_NAME"
        Dim Da As New SqlDataAdapter(SQL, ConOptical)
        Da.SelectCommand.Parameters.AddWithValue("@D1", DTP1.Value.Date)
        Da.SelectCommand.Parameters.AddWithValue("@D2", DTP2.Value.Date)
        Da.SelectCommand.Parameters.AddWithValue("@SHOP", CmbShop.Text)
        Dim Dt As New DataTable
        Da.Fill(Dt)
        ' The patient count and the reason counts are all taken before the total row is added, so
        ' it never counts itself.
        Dim Total As DataRow = Dt.NewRow
        Total("PATIENT_NAME") = "TOTAL : " & Dt.Rows.Count
        For Each Col As String In {"MONEY", "TIME", "QUALITY", "COSTLY", "OTHER"}
            ' Each reason cell of the total gets the number of rows whose flag equals True, for
            ' example 2 when two patients ticked that reason. Rows with the flag NULL or false are
            ' not counted.
            Total(Col) = Dt.Select(Col & "='True'").Length
        Next
        Dt.Rows.Add(Total)
        DataGridView1.DataSource = Dt
    End Sub

    Private Sub BtnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExport.Click
        FormName = "FEEDBACK_REPORT"
        Export("Feedback Report, During the Date : " & DTP1.Value.Date & " To : " & DTP2.Value.Date)
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
