' Lets an administrator grant an operator access to eight optical modules and tie the operator to
' one shop, reading and writing OPTICAL_AUTHORITY_MASTER and OPERATOR_SHOP_SETTING through the
' shared ConOptical connection and SQL string. Load fills the operator and shop lists. Picking an
' operator runs ShowModuleStatus, which either shows the eight flags and the saved shop or, for an
' operator with no authority row, locks the grid and offers only Button3. Button3 creates that row
' with every flag false and then reloads, while Button5 writes the grid back by row position. Both
' rely on the fixed row order set in ShowModuleStatus.
Imports System.Data.Sql
Imports System.Data.SqlClient
Public Class MENU_ACCESSIBILITY
    ''' <summary>
    ''' Filling the combo lists does not select an item, so no operator's settings load until the
    ''' user picks a name.
    ''' </summary>
    Private Sub MENU_ACCESSIBILITY_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call LOAD_OPERATOR_NAME()
        Call SHOP_NAME()
    End Sub
    ''' <summary>
    ''' Neither list is cleared first, so calling this again would append duplicate entries.
    ''' </summary>
    Private Sub SHOP_NAME()
        SQL = "SELECT SHOP_NAME FROM SHOP_MASTER WHERE ACTIVE='Y' ORDER BY SHOP_NAME"
        Dim MyAdapter As New SqlDataAdapter(SQL, ConOptical)
        Dim MyDataSet As New DataSet
        MyAdapter.Fill(MyDataSet, "SHOP_MASTER")
        ' "ALL" goes in ahead of the shop names. If it is chosen, Button5 stores that text as the
        ' shop name.
        CmbOpticalShop.Items.Add("ALL")
        Dim dr As DataRow
        For Each dr In MyDataSet.Tables("SHOP_MASTER").Rows
            CmbOpticalShop.Items.Add(Trim(dr.Item("SHOP_NAME")))
        Next
        MyAdapter = Nothing
        MyDataSet = Nothing
    End Sub
    Private Sub LOAD_OPERATOR_NAME()
        ' The '%O%' pattern alone already matches any group code containing an O, so every active
        ' operator with an O anywhere in the code is listed, in name order.
        SQL = "SELECT OPERATOR_NAME FROM OPERATOR_MASTER WHERE (GROUP_CODE LIKE '%O' OR GROUP_CODE LIKE '%O%' OR GROUP_CODE LIKE 'O%') AND ACTIVE='Y' order by operator_name"
        Dim MyAdapter As New SqlDataAdapter(SQL, ConOptical)
        Dim MyDataSet As New DataSet
        MyAdapter.Fill(MyDataSet, "OPERATOR_MASTER")
        Dim DR As DataRow
        For Each DR In MyDataSet.Tables("OPERATOR_MASTER").Rows
            Cmb_OperatorName.Items.Add(Trim(DR.Item("OPERATOR_NAME")))

        Next
    End Sub

    ''' <summary>
    ''' Runs on every operator selection and after Button3. It rebuilds the grid from the database,
    ''' so unsaved checkbox edits are lost when the selection changes.
    ''' </summary>
    Private Sub ShowModuleStatus()
        SQL = "SELECT * FROM OPTICAL_AUTHORITY_MASTER WHERE OPERATOR_CODE=(SELECT OPERATOR_CODE FROM OPERATOR_MASTER WHERE OPERATOR_NAME=@OPERATOR_NAME)"
        Dim MyAdapter As New SqlDataAdapter(SQL, ConOptical)
        MyAdapter.SelectCommand.Parameters.AddWithValue("@OPERATOR_NAME", Trim(Cmb_OperatorName.Text))
        Dim MyDataSet As New DataSet
        MyAdapter.Fill(MyDataSet, "OPTICAL_AUTHORITY_MASTER")
        ' Unbinding and clearing keeps a reload from appending a second set of rows under the
        ' previous operator's.
        DataGridView1.DataMember = Nothing
        DataGridView1.Rows.Clear()
        ' No authority row means the operator is not enrolled. Editing, Apply (Button5) and the
        ' shop choice are disabled, and only Add (Button3) is offered.
        If MyDataSet.Tables("OPTICAL_AUTHORITY_MASTER").Rows.Count = 0 Then
            DataGridView1.ReadOnly = True
            Button5.Enabled = False
            Button3.Enabled = True
            CmbOpticalShop.Enabled = False

        Else
            CmbOpticalShop.Enabled = True
            Button3.Enabled = False
            Button5.Enabled = True
            DataGridView1.ReadOnly = False
            ' Column 0 holds the fixed module labels and column 1 the editable flags.
            DataGridView1.Columns(0).ReadOnly = True
            DataGridView1.Columns(1).ReadOnly = False
            ' Rows 0 to 7 map one to one onto the eight flag columns. Button5 reads them back by
            ' the same indexes, so a new module needs a row here, a line below and a parameter
            ' there.
            For i As Integer = 0 To 7
                DataGridView1.Rows.Add()
                DataGridView1.Rows(i).Height = 35
            Next
            DataGridView1.Rows(0).Cells("MODULES").Value = "ORDER BOOKING"
            DataGridView1.Rows(1).Cells("MODULES").Value = "DELIVERY"
            DataGridView1.Rows(2).Cells("MODULES").Value = "ORDER STATUS"
            DataGridView1.Rows(3).Cells("MODULES").Value = "STOCK RECEIVE"
            DataGridView1.Rows(4).Cells("MODULES").Value = "DAMAGE ENTRY"
            DataGridView1.Rows(5).Cells("MODULES").Value = "FEEDBACK TAKING"
            DataGridView1.Rows(6).Cells("MODULES").Value = "PRINT SLIP"
            DataGridView1.Rows(7).Cells("MODULES").Value = "RETURN STOCK"
            ' Flags are stored as text such as "false"; the cells take them as Booleans, which
            ' Trim turns into "True" or "False" when saving.
            DataGridView1.Rows(0).Cells("ACCESSIBILITY").Value = CBool(Trim(MyDataSet.Tables("OPTICAL_AUTHORITY_MASTER").Rows(0).Item("ORDER_BOOKING")))
            DataGridView1.Rows(1).Cells("ACCESSIBILITY").Value = CBool(Trim(MyDataSet.Tables("OPTICAL_AUTHORITY_MASTER").Rows(0).Item("DELIVERY")))
            DataGridView1.Rows(2).Cells("ACCESSIBILITY").Value = CBool(Trim(MyDataSet.Tables("OPTICAL_AUTHORITY_MASTER").Rows(0).Item("ORDER_STATUS")))
            DataGridView1.Rows(3).Cells("ACCESSIBILITY").Value = CBool(Trim(MyDataSet.Tables("OPTICAL_AUTHORITY_MASTER").Rows(0).Item("STOCK_RECEIVE")))
            DataGridView1.Rows(4).Cells("ACCESSIBILITY").Value = CBool(Trim(MyDataSet.Tables("OPTICAL_AUTHORITY_MASTER").Rows(0).Item("DAMAGE_ENTRY")))
            DataGridView1.Rows(5).Cells("ACCESSIBILITY").Value = CBool(Trim(MyDataSet.Tables("OPTICAL_AUTHORITY_MASTER").Rows(0).Item("FEEDBACK_TAKING")))
            DataGridView1.Rows(6).Cells("ACCESSIBILITY").Value = CBool(Trim(MyDataSet.Tables("OPTICAL_AUTHORITY_MASTER").Rows(0).Item("PRINT_SLIP")))
            DataGridView1.Rows(7).Cells("ACCESSIBILITY").Value = CBool(Trim(MyDataSet.Tables("OPTICAL_AUTHORITY_MASTER").Rows(0).Item("RETURN_STOCK")))
            SQL = "SELECT SHOP_NAME FROM OPERATOR_SHOP_SETTING WHERE OPERATOR_CODE=(SELECT OPERATOR_CODE FROM OPERATOR_MASTER WHERE OPERATOR_NAME=@OPERATOR_NAME)"
            ' Clear empties the rows but keeps the authority table. The next Fill adds a separate
            ' OPERATOR_SHOP_SETTING table to the same DataSet.
            MyDataSet.Clear()
            MyAdapter = New SqlDataAdapter(SQL, ConOptical)
            MyAdapter.SelectCommand.Parameters.AddWithValue("@OPERATOR_NAME", Cmb_OperatorName.Text.Trim())
            MyAdapter.Fill(MyDataSet, "OPERATOR_SHOP_SETTING")
            ' Button3 inserts an empty shop name, so a newly enrolled operator shows a blank shop
            ' here too.
            If MyDataSet.Tables("OPERATOR_SHOP_SETTING").Rows.Count = 0 Then
                CmbOpticalShop.Text = ""
            Else
                CmbOpticalShop.Text = MyDataSet.Tables("OPERATOR_SHOP_SETTING").Rows(0).Item("SHOP_NAME").ToString
            End If
            MyAdapter = Nothing
            MyDataSet = Nothing
        End If
    End Sub
    Private Sub Cmb_OperatorName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_OperatorName.SelectedIndexChanged
        ' Every selection change reloads from the database.
        Call ShowModuleStatus()

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' After ShowModuleStatus clears the grid for an unenrolled operator, no module rows are
        ' added. A single remaining row is taken as that case, and nothing is saved.
        If DataGridView1.Rows.Count = 1 Then
            MessageBox.Show("Setting Appling Failed ," & Trim(Me.Cmb_OperatorName.Text) & " is not Authorised", "Accessbility Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If MessageBox.Show("You Want to Apply Setting in " & Cmb_OperatorName.Text, "Apply ? ", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        Else
            ' One batch resolves the operator code, updates all eight flags, then inserts the shop
            ' setting if the operator has none or updates it otherwise. For example, an operator
            ' with no shop row gets one inserted, and a second Apply updates it.
            SQL = "DECLARE @USERCODE VARCHAR(10) BEGIN SET @USERCODE=(SELECT OPERATOR_CODE FROM OPERATOR_MASTER WHERE OPERATOR_NAME=@OPERATOR_NAME) UPDATE OPTICAL_AUTHORITY_MASTER SET ORDER_BOOKING=@ORDER_BOOKING,DELIVERY=@DELIVERY,ORDER_STATUS=@ORDER_STATUS,STOCK_RECEIVE=@STOCK_RECEIVE,DAMAGE_ENTRY=@DAMAGE_ENTRY,FEEDBACK_TAKING=@FEEDBACK_TAKING,PRINT_SLIP=@PRINT_SLIP,RETURN_STOCK=@RETURN_STOCK WHERE OPERATOR_CODE=@USERCODE IF (SELECT COUNT(*) FROM OPERATOR_SHOP_SETTING WHERE OPERATOR_CODE=@USERCODE)=0 INSERT INTO OPERATOR_SHOP_SETTING(OPERATOR_CODE,SHOP_NAME) VALUES(@USERCODE,@SHOP_NAME) ELSE UPDATE OPERATOR_SHOP_SETTING SET SHOP_NAME=@SHOP_NAME WHERE OPERATOR_CODE=@USERCODE End"
            Dim cmd As New SqlCommand
            cmd.Connection = ConOptical
            cmd.CommandText = SQL
            cmd.CommandType = CommandType.Text
            ' Parameters are matched by name, so their order here does not matter. What matters is
            ' that each row index matches its flag.
            cmd.Parameters.AddWithValue("@OPERATOR_NAME", Cmb_OperatorName.Text.Trim()).DbType = DbType.String
            cmd.Parameters.AddWithValue("@SHOP_NAME", Me.CmbOpticalShop.Text.Trim()).DbType = DbType.String
            cmd.Parameters.AddWithValue("@ORDER_BOOKING", Trim(Me.DataGridView1.Rows(0).Cells("ACCESSIBILITY").Value)).DbType = DbType.String
            cmd.Parameters.AddWithValue("@DELIVERY", Trim(Me.DataGridView1.Rows(1).Cells("ACCESSIBILITY").Value)).DbType = DbType.String
            cmd.Parameters.AddWithValue("@ORDER_STATUS", Trim(Me.DataGridView1.Rows(2).Cells("ACCESSIBILITY").Value)).DbType = DbType.String
            cmd.Parameters.AddWithValue("@STOCK_RECEIVE", Trim(Me.DataGridView1.Rows(3).Cells("ACCESSIBILITY").Value)).DbType = DbType.String
            cmd.Parameters.AddWithValue("@DAMAGE_ENTRY", Trim(Me.DataGridView1.Rows(4).Cells("ACCESSIBILITY").Value)).DbType = DbType.String
            cmd.Parameters.AddWithValue("@FEEDBACK_TAKING", Trim(Me.DataGridView1.Rows(5).Cells("ACCESSIBILITY").Value)).DbType = DbType.String
            cmd.Parameters.AddWithValue("@PRINT_SLIP", Trim(Me.DataGridView1.Rows(6).Cells("ACCESSIBILITY").Value)).DbType = DbType.String
            cmd.Parameters.AddWithValue("@RETURN_STOCK", Trim(Me.DataGridView1.Rows(7).Cells("ACCESSIBILITY").Value)).DbType = DbType.String
            ' Open sits outside the Try, so a connection failure leaves the handler without the
            ' error message.
            ConOptical.Open()
            Try
                cmd.ExecuteNonQuery()
                MessageBox.Show("Accessbility Setting Successfully Applied in " & Cmb_OperatorName.Text, "Ok", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception
                MessageBox.Show("Setting failed !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            ConOptical.Close()
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If MessageBox.Show("Do you want to Add in Optical Module", "Sure ?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        ' The INSERT has no column list, so its nine values follow the table's column order: the
        ' operator code, then the eight flags, all 'false'. The code lookup also requires the
        ' operator to be active.
        SQL = "DECLARE @I varchar(10) SET @I=(select operator_code from operator_master where operator_name=@OPERATOR_NAME and active='Y') BEGIN insert into optical_authority_master values (@I,'false','false','false','false','false','false','false','false') INSERT INTO OPERATOR_SHOP_SETTING(OPERATOR_CODE,SHOP_NAME) VALUES(@I,'') END"
        Dim cmd As New SqlCommand
        cmd.Connection = ConOptical
        cmd.CommandText = SQL
        cmd.CommandType = CommandType.Text
        ' The name is trimmed so it matches the trimmed names loaded into the combo.
        cmd.Parameters.AddWithValue("@OPERATOR_NAME", Trim(Cmb_OperatorName.Text))
        ConOptical.Open()
        ' An error shows a message, and the reload at the end of this method then shows whether
        ' the operator was enrolled.
        Try
            cmd.ExecuteNonQuery()
            MsgBox("Successfully added in Optical Module")
        Catch ex As Exception
            MessageBox.Show("Adding in Optical Module failed !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ConOptical.Close()
        ' Reloading switches the form to the enrolled state: Button3 is disabled, Button5 is
        ' enabled, and the grid shows the eight false flags.
        Call ShowModuleStatus()
    End Sub
End Class
