Imports System.Data.SqlClient
''' <summary>
''' Item wise dispense report: how many of each glass, frame and fitted type the booked orders of
''' the date range took (orders open or delivered), and their amount, for one shop or all and one
''' item or all, with a total row. A type stored as 'NULL' means the order had none of that item.
''' </summary>
Public Class ItemwiseDispenseReport

    Private Sub ItemwiseDispenseReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SQL = "SELECT SHOP_NAME FROM SHOP_MASTER WHERE ACTIVE='Y' UNION ALL SELECT '--- ALL ---' ORDER BY SHOP_NAME"
        DSGlobalRowsLoad(ConOptical)
        CmbShop.DisplayMember = "SHOP_NAME"
        CmbShop.DataSource = DSGlobal.Tables(0)
        CmbItem.SelectedIndex = 0
    End Sub

    ''' <summary>One grouped SELECT an item, e.g. FRAME counts FRAME_TYPE and sums FRAME_AMOUNT, joined by UNION ALL.</summary>
    Private Sub BtnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnShow.Click
        Dim Parts As New List(Of String)
        For Each Item As String In {"GLASS", "FRAME", "FITTED"}
            If CmbItem.Text = "--- ALL ---" Or CmbItem.Text = Item Then
                Dim Part As String = "SELECT '" & Item & "' AS ITEM," & Item & "_TYPE AS ARTICLE,COUNT(*) AS QUANTITY,SUM(" & Item & "_AMOUNT) AS AMOUNT FROM OPTICAL_SHOP " &
                    "WHERE OD IN ('ORDER','DELIVERY') AND ORDER_DATE BETWEEN @D1 AND @D2 AND " & Item & "_TYPE<>'NULL' AND " & Item & "_TYPE<>'' "
                If CmbShop.Text <> "--- ALL ---" Then Part = Part & "AND OPTICALSHOP=@SHOP "
                Parts.Add(Part & "GROUP BY " & Item & "_TYPE")
            End If
        Next
        SQL = String.Join(" UNION ALL ", Parts) & " ORDER BY ITEM,ARTICLE"
        Dim Da As New SqlDataAdapter(SQL, ConOptical)
        Da.SelectCommand.Parameters.AddWithValue("@D1", DTP1.Value.Date)
        Da.SelectCommand.Parameters.AddWithValue("@D2", DTP2.Value.Date)
        Da.SelectCommand.Parameters.AddWithValue("@SHOP", CmbShop.Text)
        Dim Dt As New DataTable
        Da.Fill(Dt)
        Dim Total As DataRow = Dt.NewRow
        Total("ARTICLE") = "TOTAL"
        Total("QUANTITY") = Dt.Compute("SUM(QUANTITY)", "")
        Total("AMOUNT") = Dt.Compute("SUM(AMOUNT)", "")
        Dt.Rows.Add(Total)
        DataGridView1.DataSource = Dt
    End Sub

    Private Sub BtnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExport.Click
        FormName = "ItemwiseDispenseReport"
        Export("Item wise Dispense Report, During the Date : " & DTP1.Value.Date & " To : " & DTP2.Value.Date)
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
