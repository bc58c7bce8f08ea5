Imports System.Data.SqlClient
''' <summary>
''' Stock receive: adds a quantity of one article to a shop's stock. STOCK_STATUS holds the balance
''' that Patient_Registration issues from (one a frame or fitted order), and each receipt is a
''' STOCK_LEDGER row (STORE on STORE_DATE, the balance before and after) that the stock reports sum
''' as receive. The grid shows the shop's current balances.
''' </summary>
Public Class StockEntry

    ''' <summary>The article list of an item type: the active rows of its own master.</summary>
    Public Shared Function ArticleQuery(ByVal Item As String) As String
        Select Case Item
            Case "FRAME" : Return "SELECT FRAME_NAME AS ARTICLE FROM FRAME_MASTER WHERE ACTIVE='Y' ORDER BY FRAME_NAME"
            Case "FITTED" : Return "SELECT FITTED_NAME AS ARTICLE FROM FITTED_MASTER WHERE ACTIVE='Y' ORDER BY FITTED_NAME"
            Case "GLASS" : Return "SELECT GLASS_NAME AS ARTICLE FROM GLASS_MASTER WHERE ACTIVE='Y' ORDER BY GLASS_NAME"
        End Select
        Return "SELECT '' AS ARTICLE WHERE 1<>1"
    End Function

    ''' <summary>Fills the shop and item lists, and applies the operator's shop right.</summary>
    Private Sub StockEntry_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SQL = "SELECT SHOP_NAME FROM SHOP_MASTER WHERE ACTIVE='Y' ORDER BY SHOP_NAME SELECT ITEM_NAME FROM ITEM_MASTER WHERE ACTIVE='Y' ORDER BY ITEM_NAME"
        DSGlobalRowsLoad(ConOptical)
        CmbShop.DisplayMember = "SHOP_NAME"
        CmbShop.DataSource = DSGlobal.Tables(0)
        CmbItem.DisplayMember = "ITEM_NAME"
        CmbItem.DataSource = DSGlobal.Tables(1)
        ApplyShopRight(Me, CmbShop)
        StockGrid()
    End Sub

    Private Sub CmbItem_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbItem.SelectedIndexChanged
        Dim Da As New SqlDataAdapter(ArticleQuery(CmbItem.Text), ConOptical)
        Dim Dt As New DataTable
        Da.Fill(Dt)
        CmbArticle.DisplayMember = "ARTICLE"
        CmbArticle.DataSource = Dt
    End Sub

    Private Sub CmbShop_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbShop.SelectedIndexChanged
        StockGrid()
    End Sub

    Private Sub StockGrid()
        SQL = "SELECT ITEM_NAME,ARTICLE_NAME,BALANCE FROM STOCK_STATUS WHERE SHOP_NAME=@SHOP_NAME ORDER BY ITEM_NAME,ARTICLE_NAME"
        Dim Da As New SqlDataAdapter(SQL, ConOptical)
        Da.SelectCommand.Parameters.AddWithValue("@SHOP_NAME", CmbShop.Text)
        Dim Dt As New DataTable
        Da.Fill(Dt)
        DataGridView1.DataSource = Dt
    End Sub

    ''' <summary>
    ''' One transaction: a first receipt of the article makes its STOCK_STATUS row, the ledger row
    ''' records the balance before and after (e.g. 4 and 10 for 6 received), and the balance rises.
    ''' </summary>
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        If CmbShop.Text = "" Or CmbItem.Text = "" Or CmbArticle.Text = "" Then
            MessageBox.Show("Please Select Optical Shop, Item and Article", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        SQL = "IF (SELECT COUNT(*) FROM STOCK_STATUS WHERE SHOP_NAME=@SHOP_NAME AND ITEM_NAME=@ITEM_NAME AND ARTICLE_NAME=@ARTICLE_NAME)=0 " &
              "INSERT INTO STOCK_STATUS(SHOP_NAME,ITEM_NAME,ARTICLE_NAME,BALANCE) VALUES(@SHOP_NAME,@ITEM_NAME,@ARTICLE_NAME,0) " &
              "INSERT INTO STOCK_LEDGER(SHOP_NAME,ITEM_NAME,ARTICLE_NAME,STORE_DATE,BALANCE,TOTAL_BALANCE,STORE,USERCODE) " &
              "SELECT SHOP_NAME,ITEM_NAME,ARTICLE_NAME,@STORE_DATE,BALANCE,BALANCE+@STORE,@STORE,@USERCODE FROM STOCK_STATUS WHERE SHOP_NAME=@SHOP_NAME AND ITEM_NAME=@ITEM_NAME AND ARTICLE_NAME=@ARTICLE_NAME " &
              "UPDATE STOCK_STATUS SET BALANCE=BALANCE+@STORE WHERE SHOP_NAME=@SHOP_NAME AND ITEM_NAME=@ITEM_NAME AND ARTICLE_NAME=@ARTICLE_NAME"
        Dim Cmd As New SqlCommand(SQL, ConOptical)
        Cmd.Parameters.AddWithValue("@SHOP_NAME", CmbShop.Text)
        Cmd.Parameters.AddWithValue("@ITEM_NAME", CmbItem.Text)
        Cmd.Parameters.AddWithValue("@ARTICLE_NAME", CmbArticle.Text)
        Cmd.Parameters.AddWithValue("@STORE_DATE", DTP1.Value.Date)
        Cmd.Parameters.AddWithValue("@STORE", CInt(NudQuantity.Value))
        Cmd.Parameters.AddWithValue("@USERCODE", USERCODE & "")
        ConOptical.Open()
        Dim Tr As SqlTransaction = ConOptical.BeginTransaction
        Try
            Cmd.Transaction = Tr
            Cmd.ExecuteNonQuery()
            Tr.Commit()
        Catch ex As SqlException
            Tr.Rollback()
            MessageBox.Show("Stock not saved: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Finally
            ConOptical.Close()
        End Try
        MessageBox.Show("Stock Successfully Received", "Ok", MessageBoxButtons.OK, MessageBoxIcon.Information)
        NudQuantity.Value = 1
        StockGrid()
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
