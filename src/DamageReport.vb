' Builds a damaged-item report for a chosen shop and date range and shows it in a Crystal Reports
' viewer. On load, OpticalShopName fills the shop box from the active shops and creates the shared
' data set ds. The OK handler later clears and refills ds, so loading must happen first. The OK
' handler either groups quantities per article and item for a summary, or runs one query per
' distinct article and item to build detail rows, each group followed by a total row. Both paths
' add up ParTotal and pass it to the report as a parameter, together with the two dates and the
' shop.
Imports System.Data.SqlClient
Public Class DamageReport
    ''' <summary>
    ''' The adapter and data set are shared between the shop lookup and the summary path. ds is
    ''' created only in OpticalShopName.
    ''' </summary>
    Dim adp As SqlDataAdapter
    Dim ds As DataSet

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Sub OpticalShopName()
        SQL = "SELECT SHOP_NAME FROM SHOP_MASTER WHERE ACTIVE='Y' ORDER BY SHOP_NAME"
        adp = New SqlDataAdapter(SQL, ConOptical)
        ds = New DataSet
        adp.Fill(ds, "ShopName")
        For Each ro As DataRow In ds.Tables("ShopName").Rows
            CmbOpticalShop.Items.Add(ro("SHOP_NAME"))
        Next
        ' Selects the first shop alphabetically. With no active shops the list is empty and index
        ' 0 is out of range.
        CmbOpticalShop.SelectedIndex = 0
    End Sub

    Private Sub DamageReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        OpticalShopName()
    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        Dim Rpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim ParTotal As Integer = 0
        ' The summary path returns one row per article and item, with its quantity summed.
        If RdbSummaryReport.Checked = True Then
            SQL = "SELECT ARTICLE_NAME,ITEM AS ITEM_TYPE,SUM(QUANTITY) AS DAMAGE_QUANTITY FROM DAMAGE_ITEM_DB WHERE "
            ' When the shop box reads ALL, the shop condition is left out so every shop counts.
            ' @SHOP is still added below, but the query then never refers to it.
            If Not CmbOpticalShop.Text.Trim = "ALL" Then
                SQL = SQL & "SHOP_NAME=@SHOP AND "
            End If
            ' Dates are embedded as yyyyMMdd text. BETWEEN includes both end days, since only the
            ' date part of each picker is used.
            SQL = SQL & "DATE BETWEEN '" & DTP1.Value.Date.ToString("yyyyMMdd") & "' AND '" & DTP2.Value.Date.ToString("yyyyMMdd") & "' GROUP BY ARTICLE_NAME,ITEM ORDER BY ITEM,ARTICLE_NAME"
            adp = New SqlDataAdapter(SQL, ConOptical)
            adp.SelectCommand.Parameters.AddWithValue("@SHOP", CmbOpticalShop.Text.Trim)
            ' Reuses the data set created in OpticalShopName and drops its old rows before the
            ' fill.
            ds.Clear()
            adp.Fill(ds, "DamageReport")
            For Each ro As DataRow In ds.Tables("DamageReport").Rows
                ' Builds the grand total of all grouped quantities; for example, rows of 4 and 6
                ' give 10.
                ParTotal += ro("DAMAGE_QUANTITY")
            Next
            Rpt = New CRDamageItemSummaryReport
            Rpt.SetDataSource(ds.Tables("DamageReport"))
        Else
            ' The detailed path first finds each distinct article and item pair in range, then
            ' fetches that pair's rows one pair at a time.
            SQL = "SELECT DISTINCT ARTICLE_NAME,ITEM FROM DAMAGE_ITEM_DB WHERE "
            If Not CmbOpticalShop.Text.Trim = "ALL" Then
                SQL = SQL & "SHOP_NAME=@SHOP AND "
            End If
            SQL = SQL & "DATE BETWEEN '" & DTP1.Value.Date.ToString("yyyyMMdd") & "' AND '" & DTP2.Value.Date.ToString("yyyyMMdd") & "' ORDER BY ITEM,ARTICLE_NAME"
            Dim Adp1 As New SqlDataAdapter(SQL, ConOptical)
            Adp1.SelectCommand.Parameters.AddWithValue("@SHOP", CmbOpticalShop.Text.Trim)
            Dim ds1 As New DataSet
            Dim dt1 As New DataTable
            ' These columns carry the names the detailed report reads. The data table is filled in
            ' the same order per pair: detail rows, then the total row.
            With dt1.Columns
                .Add("ARTICLE_NAME")
                .Add("ITEM_TYPE")
                .Add("DATE")
                .Add("DAMAGE_QUANTITY")
            End With
            ds1.Clear()
            Adp1.Fill(ds1, "ARTICLE_NAME")
            For Each ro As DataRow In ds1.Tables("ARTICLE_NAME").Rows
                ' Style 105 turns the date into dd-mm-yyyy text, which also lets the total row put
                ' the label TOTAL= in the same column.
                SQL = "SELECT ARTICLE_NAME,ITEM,Convert(varchar,DATE,105) as DATE,QUANTITY FROM DAMAGE_ITEM_DB WHERE "
                If Not CmbOpticalShop.Text.Trim = "ALL" Then
                    SQL = SQL & "SHOP_NAME=@SHOP AND "
                End If
                ' Each pair's query returns its dated rows, then a UNION ALL row with blank
                ' article and item, TOTAL= as the date and the sum of the quantities.
                SQL = SQL & "DATE BETWEEN '" & DTP1.Value.Date.ToString("yyyyMMdd") & "' AND '" & DTP2.Value.Date.ToString("yyyyMMdd") & "' AND ITEM=@ITEM AND ARTICLE_NAME=@ARTICLE " & _
                        "UNION ALL " & _
                        "SELECT '','','TOTAL=',SUM(QUANTITY) FROM DAMAGE_ITEM_DB WHERE "
                If Not CmbOpticalShop.Text.Trim = "ALL" Then
                    SQL = SQL & "SHOP_NAME=@SHOP AND "
                End If
                SQL = SQL & "DATE BETWEEN '" & DTP1.Value.Date.ToString("yyyyMMdd") & "' AND '" & DTP2.Value.Date.ToString("yyyyMMdd") & "' AND ITEM=@ITEM AND ARTICLE_NAME=@ARTICLE"
                Dim Adp2 As New SqlDataAdapter(SQL, ConOptical)
                Adp2.SelectCommand.Parameters.AddWithValue("@SHOP", CmbOpticalShop.Text.Trim)
                Adp2.SelectCommand.Parameters.AddWithValue("@ITEM", ro("ITEM"))
                Adp2.SelectCommand.Parameters.AddWithValue("@ARTICLE", ro("ARTICLE_NAME"))
                Dim ds2 As New DataSet
                Adp2.Fill(ds2, "Detail")
                For Each Ro2 As DataRow In ds2.Tables("Detail").Rows
                    dt1.Rows.Add(Ro2("ARTICLE_NAME"), Ro2("ITEM"), Ro2("DATE"), Ro2("QUANTITY"))
                Next
                ' Reads the last row, taken as the TOTAL= row, so the grand total grows by each
                ' pair's sum; for example, rows of 2 and 3 give a total row of 5 and add 5.
                ParTotal += ds2.Tables("Detail").Rows(ds2.Tables("Detail").Rows.Count - 1)("QUANTITY")
                Adp2 = Nothing
                ds2 = Nothing
            Next
            Rpt = New CRDamageItemDetailedReport
            Rpt.SetDataSource(dt1)
            dt1 = Nothing
            Adp1 = Nothing
            ds1 = Nothing
        End If
        CrystalReportViewer1.ReportSource = Rpt
        Dim catPF1 As New CrystalDecisions.Shared.ParameterField
        Dim catPF2 As New CrystalDecisions.Shared.ParameterField
        Dim shopPF1 As New CrystalDecisions.Shared.ParameterField
        Dim PFeFields4 As New CrystalDecisions.Shared.ParameterField
        Dim pfds As New CrystalDecisions.Shared.ParameterFields
        Dim pdv1 As New CrystalDecisions.Shared.ParameterDiscreteValue
        Dim pdv2 As New CrystalDecisions.Shared.ParameterDiscreteValue
        Dim pdv5 As New CrystalDecisions.Shared.ParameterDiscreteValue
        Dim pDV4 As New CrystalDecisions.Shared.ParameterDiscreteValue
        ' These names must match the parameter fields defined in whichever report was chosen.
        ' ShopName receives ALL when no shop filter was applied.
        catPF1.Name = "Date1"
        catPF2.Name = "Date2"
        shopPF1.Name = "ShopName"
        PFeFields4.Name = "ParTotal"
        pdv1.Value = DTP1.Value.Date
        pdv2.Value = DTP2.Value.Date
        pdv5.Value = CmbOpticalShop.Text.Trim
        pDV4.Value = ParTotal
        catPF1.CurrentValues.Add(pdv1)
        pfds.Add(catPF1)
        catPF2.CurrentValues.Add(pdv2)
        pfds.Add(catPF2)
        shopPF1.CurrentValues.Add(pdv5)
        pfds.Add(shopPF1)
        PFeFields4.CurrentValues.Add(pDV4)
        pfds.Add(PFeFields4)
        CrystalReportViewer1.ParameterFieldInfo = pfds
        ParTotal = 0
        Rpt = Nothing
    End Sub

End Class
