Imports System.Data.SqlClient
''' <summary>
''' Damage entry: takes a damaged quantity of one article out of a shop's stock. The DAMAGE_ITEM_DB
''' row is what DamageReport and Monthaly_Stock_Report count as damage, and the STOCK_STATUS balance
''' falls by the same quantity. The grid shows the shop's damage entries of the chosen date.
''' </summary>
Public Class DamageEntry

    ''' <summary>Shop and item lists, and the operator's shop right, as in StockEntry.</summary>
    Private Sub DamageEntry_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SQL = "SELECT SHOP_NAME FROM SHOP_MASTER WHERE ACTIVE='Y' ORDER BY SHOP_NAME SELECT ITEM_NAME FROM ITEM_MASTER WHERE ACTIVE='Y' ORDER BY ITEM_NAME"
        DSGlobalRowsLoad(ConOptical)
        CmbShop.DisplayMember = "SHOP_NAME"
        CmbShop.DataSource = DSGlobal.Tables(0)
        CmbItem.DisplayMember = "ITEM_NAME"
        CmbItem.DataSource = DSGlobal.Tables(1)
        ApplyShopRight(Me, CmbShop)
        DamageGrid()
    End Sub

    Private Sub CmbItem_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbItem.SelectedIndexChanged
        Dim Da As New SqlDataAdapter(StockEntry.ArticleQuery(CmbItem.Text), ConOptical)
        Dim Dt As New DataTable
        Da.Fill(Dt)
        CmbArticle.DisplayMember = "ARTICLE"
        CmbArticle.DataSource = Dt
    End Sub

    Private Sub CmbShop_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbShop.SelectedIndexChanged, DTP1.ValueChanged
        DamageGrid()
    End Sub

    Private Sub DamageGrid()
        SQL = "SELECT ITEM,ARTICLE_NAME,QUANTITY FROM DAMAGE_ITEM_DB WHERE SHOP_NAME=@SHOP_NAME AND DATE=@DATE ORDER BY ITEM,ARTICLE_NAME"
        Dim Da As New SqlDataAdapter(SQL, ConOptical)
        Da.SelectCommand.Parameters.AddWithValue("@SHOP_NAME", CmbShop.Text)
        Da.SelectCommand.Parameters.AddWithValue("@DATE", DTP1.Value.Date)
        Dim Dt As New DataTable
        Da.Fill(Dt)
        DataGridView1.DataSource = Dt
    End Sub

    ''' <summary>
    ''' One transaction: the balance falls only when the shop holds at least the damaged quantity of
    ''' the article, and only then is the damage row written.
    ''' </summary>
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        If CmbShop.Text = "" Or CmbItem.Text = "" Or CmbArticle.Text = "" Then
            MessageBox.Show("Please Select Optical Shop, Item and Article", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim Cmd As New SqlCommand("UPDATE STOCK_STATUS SET BALANCE=BALANCE-@QUANTITY WHERE SHOP_NAME=@SHOP_NAME AND ITEM_NAME=@ITEM_NAME AND ARTICLE_NAME=@ARTICLE_NAME AND BALANCE>=@QUANTITY", ConOptical)
        Cmd.Parameters.AddWithValue("@SHOP_NAME", CmbShop.Text)
        Cmd.Parameters.AddWithValue("@ITEM_NAME", CmbItem.Text)
        Cmd.Parameters.AddWithValue("@ARTICLE_NAME", CmbArticle.Text)
        Cmd.Parameters.AddWithValue("@QUANTITY", CInt(NudQuantity.Value))
        Cmd.Parameters.AddWithValue("@DATE", DTP1.Value.Date)
        ConOptical.Open()
        Dim Tr As SqlTransaction = ConOptical.BeginTransaction
        Try
            Cmd.Transaction = Tr
            If Cmd.ExecuteNonQuery() <> 1 Then
                Tr.Rollback()
                MessageBox.Show("Item is not available in this quantity", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            Cmd.CommandText = "INSERT INTO DAMAGE_ITEM_DB(SHOP_NAME,ITEM,ARTICLE_NAME,QUANTITY,DATE) VALUES(@SHOP_NAME,@ITEM_NAME,@ARTICLE_NAME,@QUANTITY,@DATE)"
            Cmd.ExecuteNonQuery()
            Tr.Commit()
        Catch ex As SqlException
            Tr.Rollback()
            MessageBox.Show("Damage not saved: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Finally
            ConOptical.Close()
        End Try
        MessageBox.Show("Damage Item Successfully Saved", "Ok", MessageBoxButtons.OK, MessageBoxIcon.Information)
        NudQuantity.Value = 1
        DamageGrid()
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
