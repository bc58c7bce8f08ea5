' Lists optical shop orders between two picked dates in a grid, either for every shop or for the
' one chosen in the combo box. On load, the combo is filled with the names of active shops. The
' Execute button builds the query from the two date pickers and the combo text, binds the result,
' renames and sizes the columns, then colours the rows. Row colouring in changecolor also re-runs
' whenever the pointer enters the form or the grid. Both queries go through the shared SQL
' variable and the ConOptical connection.
Imports System.Data.SqlClient
Public Class OrderDetail


    Private Sub CashReport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SQL = "SELECT SHOP_NAME FROM SHOP_MASTER WHERE ACTIVE='Y'"
        Dim DA As New SqlDataAdapter(SQL, ConOptical)
        Dim DS As New DataSet
        DA.Fill(DS, "SHOP_MASTER")
        Dim I As Integer = 0
        For I = 0 To DS.Tables("SHOP_MASTER").Rows.Count - 1
            Me.CmbOpticalShop.Items.Add(DS.Tables("SHOP_MASTER").Rows(I)("SHOP_NAME"))
        Next
        ' BtnExecute treats the combo text "ALL" as "no shop filter", so this default means every
        ' shop unless the user picks one.
        Me.CmbOpticalShop.SelectedItem = "ALL"
    End Sub
    ''' <summary>
    ''' Walks every grid row and colours it by the trimmed status in the OD column: ORDER turns
    ''' blue, and REFUND or CANCEL turn red. Any other status keeps whatever colour the row already
    ''' had. Any error is shown in a message box instead of being raised.
    ''' </summary>
    Private Sub changecolor()
        Try
            Dim i As Integer = 0
            For i = 0 To DataGridView1.Rows.Count - 1
                If Trim(Me.DataGridView1.Rows(i).Cells("OD").Value) = "ORDER" Then
                    DataGridView1.Rows(i).DefaultCellStyle.ForeColor = Color.Blue
                ElseIf Trim(Me.DataGridView1.Rows(i).Cells("OD").Value) = "REFUND" Or Trim(Me.DataGridView1.Rows(i).Cells("OD").Value) = "CANCEL" Then
                    DataGridView1.Rows(i).DefaultCellStyle.ForeColor = Color.Red

                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtmClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Re-applies the row colours each time the pointer enters the form, so rows are coloured again
    ''' after any change to the grid since the last run.
    ''' </summary>
    Private Sub CashReport_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter
        Call changecolor()
    End Sub
    Private Sub DataGridView1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.MouseEnter
        Call changecolor()
    End Sub

    Private Sub BtnExecute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExecute.Click
        ' Refresh repaints the status strip at once. The query below runs on the UI thread, so
        ' without it the indicator would not be drawn until the work had finished.
        OpticalMDI.TSSMProcessing.Visible = True
        OpticalMDI.StatusStrip1.Refresh()
        Dim DS As New DataSet
        DS.Clear()

        ' DTP1 is the lower bound and DTP2 the upper, both inclusive, and only their date parts
        ' are used. If DTP1 is later than DTP2, BETWEEN matches no rows.
        SQL = "SELECT REG_NO,IPA_NO,OPTICALSHOP,PATIENT_TYPE,PATIENT_NAME,AGE,SEX,VILLEGE_POST AS ADDRESS,DISTRICT,ORDER_DATE,DELIVERY_DATE,
        OD,ORDER_NO,GLASS_TYPE,GLASS_TAX_PERCENTAGE,GLASS_TAX_AMT,GLASS_SUBSIDY,GLASS_AMOUNT,
        FRAME_TYPE,FRAME_TAX_PERCENTAGE,FRAME_TAX_AMT,FRAME_SUBSIDY,FRAME_AMOUNT,
        FITTED_TYPE,FITTED_TAX_PERCENTAGE,FITTED_TAX_AMT,FITTED_SUBSIDY,FITTED_AMOUNT,
        TAX_AMOUNT,TOTAL_AMOUNT,PREPAID_AMOUNT,BALANCE_AMOUNT,ACTUAL_AMOUNT,REMARK,AUTHORITY,SER_NO_OP 
        FROM OPTICAL_SHOP WHERE ORDER_DATE BETWEEN '" & Me.DTP1.Value.Date.ToString("MM/dd/yyyy") & "' AND '" & Me.DTP2.Value.Date.ToString("MM/dd/yyyy") & "' "
        ' The shop filter must be appended before the ORDER BY clause that follows, or the
        ' statement would be invalid.
        If Me.CmbOpticalShop.Text <> "ALL" Then SQL += "AND OPTICALSHOP=@OPTICALSHOP "
        SQL += "ORDER BY OPTICALSHOP,PATIENT_TYPE,REG_NO"


        Dim DA As New SqlDataAdapter(SQL, ConOptical)
        ' The parameter is added under the same condition as the filter text, so the statement and
        ' its parameters always match.
        If Me.CmbOpticalShop.Text <> "ALL" Then DA.SelectCommand.Parameters.AddWithValue("@OPTICALSHOP", CmbOpticalShop.Text)
        DA.Fill(DS, "OPTICAL_SHOP")
        ' Tables(0) is the OPTICAL_SHOP table, because it is the only table filled into this new
        ' DataSet.
        Me.LblTotalRecords.Text = "Total Records: " & DS.Tables(0).Rows.Count
        ' Columns are generated from the SELECT list, so every name looked up below must match a
        ' selected column or alias, such as ADDRESS.
        Me.DataGridView1.DataSource = DS
        Me.DataGridView1.DataMember = "OPTICAL_SHOP"
        DataGridView1.Columns("REG_NO").HeaderText = "REG NO"
        DataGridView1.Columns("PATIENT_TYPE").HeaderText = "PATIENT TYPE"
        DataGridView1.Columns("PATIENT_NAME").HeaderText = "PATIENT NAME"
        DataGridView1.Columns("ORDER_DATE").HeaderText = "ORDER DATE"
        DataGridView1.Columns("DELIVERY_DATE").HeaderText = "DELIVERY DATE"
        ' Only the header text changes, so changecolor can still find this column by its name
        ' "OD".
        DataGridView1.Columns("OD").HeaderText = "STATUS"
        DataGridView1.Columns("ORDER_NO").HeaderText = "ORDER NO"
        DataGridView1.Columns("GLASS_TYPE").HeaderText = "GLASS"
        DataGridView1.Columns("FRAME_TYPE").HeaderText = "FRAME"
        DataGridView1.Columns("FRAME_TYPE").Width = 150
        DataGridView1.Columns("FITTED_TYPE").HeaderText = "FITTED"
        DataGridView1.Columns("FITTED_TYPE").Width = 150
        DataGridView1.Columns("GLASS_AMOUNT").HeaderText = "GLASS AMOUNT"
        DataGridView1.Columns("FRAME_AMOUNT").HeaderText = "FRAME AMOUNT"
        DataGridView1.Columns("FITTED_AMOUNT").HeaderText = "FITTED AMOUNT"
        DataGridView1.Columns("TOTAL_AMOUNT").HeaderText = "TOTAL AMOUNT"
        DataGridView1.Columns("PREPAID_AMOUNT").HeaderText = "PREPAID AMOUNT"
        DataGridView1.Columns("BALANCE_AMOUNT").HeaderText = "BALANCE AMOUNT"
        DataGridView1.Columns("ACTUAL_AMOUNT").HeaderText = "NET AMOUNT"
        DataGridView1.Columns("SER_NO_OP").HeaderText = "SER NO"


        DataGridView1.Columns("PATIENT_NAME").Width = 150
        DataGridView1.Columns("ORDER_NO").Width = 50
        DataGridView1.Columns("ORDER_NO").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight


        DataGridView1.Columns("GLASS_AMOUNT").Width = 60
        DataGridView1.Columns("GLASS_TAX_PERCENTAGE").Width = 40
        DataGridView1.Columns("GLASS_TAX_AMT").Width = 40
        DataGridView1.Columns("GLASS_SUBSIDY").Width = 40
        DataGridView1.Columns("GLASS_AMOUNT").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight


        DataGridView1.Columns("FRAME_AMOUNT").Width = 60
        DataGridView1.Columns("FRAME_TAX_PERCENTAGE").Width = 40
        DataGridView1.Columns("FRAME_TAX_AMT").Width = 40
        DataGridView1.Columns("FRAME_SUBSIDY").Width = 40
        DataGridView1.Columns("FRAME_AMOUNT").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight


        DataGridView1.Columns("FITTED_AMOUNT").Width = 60
        DataGridView1.Columns("FITTED_TAX_PERCENTAGE").Width = 40
        DataGridView1.Columns("FITTED_TAX_AMT").Width = 40
        DataGridView1.Columns("FITTED_SUBSIDY").Width = 40
        DataGridView1.Columns("FITTED_AMOUNT").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        DataGridView1.Columns("TOTAL_AMOUNT").Width = 60
        DataGridView1.Columns("TOTAL_AMOUNT").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        DataGridView1.Columns("PREPAID_AMOUNT").Width = 60
        DataGridView1.Columns("PREPAID_AMOUNT").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        DataGridView1.Columns("BALANCE_AMOUNT").Width = 60
        DataGridView1.Columns("BALANCE_AMOUNT").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        DataGridView1.Columns("ACTUAL_AMOUNT").Width = 60
        DataGridView1.Columns("ACTUAL_AMOUNT").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight


        DataGridView1.Columns("SER_NO_OP").Width = 70
        DataGridView1.Columns("SER_NO_OP").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        DataGridView1.Columns("AGE").Width = 40
        DataGridView1.Columns("SEX").Width = 40
        DataGridView1.Columns("ADDRESS").Width = 150

        ' Colouring runs after binding because the rows it styles only exist once the data source
        ' is set.
        changecolor()
        DataGridView1.Font = New Font("Times New Roman", 8, FontStyle.Regular)
        OpticalMDI.TSSMProcessing.Visible = False
    End Sub

    Private Sub OrderDetail_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' The form is maximised when it is first shown.
        Me.WindowState = FormWindowState.Maximized
    End Sub
End Class
