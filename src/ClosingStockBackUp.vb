Imports System.Data.SqlClient
''' <summary>
''' Opening stock balance backup: keeps every shop's balance of every article as it stood at the
''' start of the backup date (OPENING_STOCK_BALANCE_BACKUP). Monthaly_Stock_Report starts its opening
''' balance from the latest backup on or before its first day instead of the whole ledger. The grid
''' shows the backup of the chosen date.
''' </summary>
Public Class ClosingStockBackUp

    Private Sub ClosingStockBackUp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        BackupGrid()
    End Sub

    Private Sub DTP1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DTP1.ValueChanged
        BackupGrid()
    End Sub

    Private Sub BackupGrid()
        SQL = "SELECT SHOP_NAME,ITEM_NAME,ARTICLE_NAME,BALANCE FROM OPENING_STOCK_BALANCE_BACKUP WHERE BACKUP_DATE=@BACKUP_DATE ORDER BY SHOP_NAME,ITEM_NAME,ARTICLE_NAME"
        Dim Da As New SqlDataAdapter(SQL, ConOptical)
        Da.SelectCommand.Parameters.AddWithValue("@BACKUP_DATE", DTP1.Value.Date)
        Dim Dt As New DataTable
        Da.Fill(Dt)
        DataGridView1.DataSource = Dt
    End Sub

    ''' <summary>
    ''' Replaces the backup of the date. Each balance is the current STOCK_STATUS balance with the
    ''' movements from the backup date on taken back: receipts out, issues and damage in (e.g. 10
    ''' now, 6 received and 2 issued since gives 6).
    ''' </summary>
    Private Sub BtnBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBackup.Click
        SQL = "DELETE FROM OPENING_STOCK_BALANCE_BACKUP WHERE BACKUP_DATE=@BACKUP_DATE " &
              "INSERT INTO OPENING_STOCK_BALANCE_BACKUP(SHOP_NAME,ITEM_NAME,ARTICLE_NAME,BACKUP_DATE,BALANCE) SELECT S.SHOP_NAME,S.ITEM_NAME,S.ARTICLE_NAME,@BACKUP_DATE,S.BALANCE" &
              "-COALESCE((SELECT SUM(L.STORE) FROM STOCK_LEDGER L WHERE L.SHOP_NAME=S.SHOP_NAME AND L.ITEM_NAME=S.ITEM_NAME AND L.ARTICLE_NAME=S.ARTICLE_NAME AND L.STORE_DATE>=@BACKUP_DATE),0)" &
              "+(SELECT COUNT(*) FROM STOCK_LEDGER L WHERE L.SHOP_NAME=S.SHOP_NAME AND L.ITEM_NAME=S.ITEM_NAME AND L.ARTICLE_NAME=S.ARTICLE_NAME AND L.ISSUE_DATE>=@BACKUP_DATE)" &
              "+COALESCE((SELECT SUM(D.QUANTITY) FROM DAMAGE_ITEM_DB D WHERE D.SHOP_NAME=S.SHOP_NAME AND D.ITEM=S.ITEM_NAME AND D.ARTICLE_NAME=S.ARTICLE_NAME AND D.DATE>=@BACKUP_DATE),0) " &
              "FROM STOCK_STATUS S"
        Dim Cmd As New SqlCommand(SQL, ConOptical)
        Cmd.Parameters.AddWithValue("@BACKUP_DATE", DTP1.Value.Date)
        ConOptical.Open()
        Dim Tr As SqlTransaction = ConOptical.BeginTransaction
        Try
            Cmd.Transaction = Tr
            Cmd.ExecuteNonQuery()
            Tr.Commit()
        Catch ex As SqlException
            Tr.Rollback()
            MessageBox.Show("Backup not taken: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Finally
            ConOptical.Close()
        End Try
        MessageBox.Show("Opening Stock Balance Successfully Backed Up", "Ok", MessageBoxButtons.OK, MessageBoxIcon.Information)
        BackupGrid()
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
