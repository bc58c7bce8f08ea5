' A form for finding one optical-shop order by registration or serial number, editing it and
' writing the changes back. On load, each combo box is filled from a master table. A search binds
' matching OPTICAL_SHOP rows to the grid, and clicking a row copies its values into the edit
' controls. Button3 then builds an UPDATE from those controls and may first relink STOCK_LEDGER
' rows. The methods share the SQL string and the ConOptical connection, and the update reads only
' the controls, so a search and a row click must come before it.
Imports System.Data.SqlClient

''' <summary>
''' No field keeps the selected row's key; the update finds its target row from whatever the order
''' date, order number, registration and serial controls hold when Button3 is clicked.
''' </summary>
Public Class UpdateOrder

    ''' <summary>
    ''' Closes without saving, so edits still in the controls are lost.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
    End Sub

    ''' <summary>
    ''' Runs the same search as pressing Enter in either number box.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Call GRIDVIEW_RECORD()
    End Sub

    ''' <summary>
    ''' Queries by registration number when that box has text, and by serial number otherwise. For
    ''' example, RegNo "R1" with SerNo "S5" filters on REG_NO only, and the serial is ignored.
    ''' </summary>
    Private Sub GRIDVIEW_RECORD()

        If Trim(Txt_RegNo.Text) = "" And Trim(Txt_SerNo.Text) = "" Then
            MessageBox.Show("Please Fill Registration No. or Serial Nomber", "MESSAGE", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Try
            If Trim(Txt_RegNo.Text) = "" Then
                SQL = "SELECT * FROM OPTICAL_SHOP WHERE SER_NO_OP=@SER_NO_OP"
            Else
                SQL = "SELECT * FROM OPTICAL_SHOP WHERE REG_NO=@REG_NO"
            End If
            Dim sda As New SqlDataAdapter(SQL, ConOptical)
            ' Both parameters are added whichever statement was chosen, and the one the text does
            ' not name is sent but not used.
            sda.SelectCommand.Parameters.AddWithValue("@SER_NO_OP", Txt_SerNo.Text)
            sda.SelectCommand.Parameters.AddWithValue("@REG_NO", Txt_RegNo.Text)
            Dim ds As New DataSet
            sda.Fill(ds, "OPTICAL_SHOP")
            ' Binding a DataSet needs DataMember set to the table name given to Fill, or the grid
            ' has no table to show.
            Me.DGV.DataSource = ds
            Me.DGV.DataMember = "OPTICAL_SHOP"


            ' Columns looked up by a name the result lacks return Nothing, so setting HeaderText
            ' throws; the Catch below reports it.
            Me.DGV.Columns("OD").HeaderText = "O/D STATUS"
            Me.DGV.Columns("O_USERCODE").HeaderText = "ORDER_OPERATOR"
            Me.DGV.Columns("D_USERCODE").HeaderText = "DELIVERY_OPERATOR"
            Me.DGV.Columns("D_BALANCE").HeaderText = "DELIVERY_BALANCE"
            Me.DGV.Columns("PRD_COMPLETE").HeaderText = "PREPARE"

        Catch ex As Exception
            ' Fill runs before the grid is rebound, so when the query fails the grid keeps showing
            ' the previous search.
            MsgBox(ex.Message())
        End Try


    End Sub

    ''' <summary>
    ''' e.Handled is not set, so the key still reaches the text box after the search runs.
    ''' </summary>
    Private Sub Txt_RegNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_RegNo.KeyPress
        '> IF THE USER PRESSES ENTER KEY THEN SEARCH THE RECORD
        If e.KeyChar.GetHashCode = 851981 Then
            Call GRIDVIEW_RECORD()
        End If
    End Sub

    ''' <summary>
    ''' Sets the grid font, then fills 22 combo boxes, each with its own query. Cmb_OD, Cmb_fitted
    ''' and Cmb_Prepare are not filled here.
    ''' </summary>
    Private Sub UpdateOrder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        DGV.Font = New System.Drawing.Font("Times New Roman", 8, System.Drawing.FontStyle.Regular)

        Call LOAD_COMOBOX(Cmb_OpticalShop, "SHOP_NAME", "SHOP_MASTER")
        Call LOAD_COMOBOX(Cmb_PatientType, "PTS_TYPE", "PTS_MASTER")
        ' The four sphere boxes each get a separate copy of the same SPH_NO list.
        Call LOAD_COMOBOX(cmbrds, "SPH_NO", "SPHCYL_MASTER")
        Call LOAD_COMOBOX(cmbrns, "SPH_NO", "SPHCYL_MASTER")
        Call LOAD_COMOBOX(cmblds, "SPH_NO", "SPHCYL_MASTER")
        Call LOAD_COMOBOX(cmblns, "SPH_NO", "SPHCYL_MASTER")
        Call LOAD_COMOBOX(cmbrc, "CYL_NO", "SPHCYL_MASTER")
        Call LOAD_COMOBOX(cmblc, "CYL_NO", "SPHCYL_MASTER")
        Call LOAD_COMOBOX(cmbra, "AXIS", "AXIS_MASTER")
        Call LOAD_COMOBOX(cmbla, "AXIS", "AXIS_MASTER")
        Call LOAD_COMOBOX(cmbredv, "VISION", "VISION_MASTER")
        Call LOAD_COMOBOX(cmbrenv, "VISION", "VISION_MASTER")
        Call LOAD_COMOBOX(cmbledv, "VISION", "VISION_MASTER")
        Call LOAD_COMOBOX(cmblenv, "VISION", "VISION_MASTER")
        Call LOAD_COMOBOX(Cmb_GT, "GLASS_NAME", "GLASS_MASTER")
        Call LOAD_COMOBOX(Cmb_FT, "FRAME_NAME", "FRAME_MASTER")
        Call LOAD_COMOBOX(Cmb_Ftt, "FITTED_NAME", "FITTED_MASTER")
        Call LOAD_COMOBOX(Cmb_grade, "GRADE_TYPE", "GRADE_MASTER")
        Call LOAD_COMOBOX(Cmb_remark, "REMARK_TYPE", "REMARK_MASTER")
        Call LOAD_COMOBOX(Cmb_auth, "AUTHOR_NAME", "AUTHORITY_MASTER")
        Call LOAD_COMOBOX(Cmb_OOC, "OPERATOR_CODE", "OPERATOR_MASTER")
        Call LOAD_COMOBOX(Cmb_DOC, "OPERATOR_CODE", "OPERATOR_MASTER")

    End Sub

    ''' <summary>
    ''' Column and table names can't be SQL parameters, so they are joined into the text. The values
    ''' are appended to the existing Items, so a second call for the same box lists every value
    ''' twice, and an empty table adds nothing.
    ''' </summary>
    Private Sub LOAD_COMOBOX(ByVal CMB_NAME As ComboBox, ByVal FIELD As String, ByVal TABLE_NAME As String)
        Dim i As Integer
        Try
            ' This overwrites the shared SQL variable that the other methods also use.
            SQL = "SELECT " & FIELD & " FROM " & TABLE_NAME
            Dim sda As New SqlDataAdapter(SQL, ConOptical)
            Dim ds As New DataSet
            sda.Fill(ds, TABLE_NAME)
            For i = 0 To ds.Tables(TABLE_NAME).Rows.Count - 1
                CMB_NAME.Items.Add(ds.Tables(TABLE_NAME).Rows(i).Item(FIELD))
            Next


        Catch ex As Exception
            '> IF ANY TIME ERROR OCCURED THEN A MESSAGEBOX IS SHOWN 
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Copies the current row into the edit controls in the order written. A cell holding DBNull
    ''' throws when it is converted to text, so the controls before it are updated and those after
    ''' it keep their old values. If there is no current row, the first line throws. Either way the
    ''' Catch reports the error.
    ''' </summary>
    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGV.CellClick
        Try
            Cmb_OpticalShop.Text = DGV.CurrentRow.Cells("OPTICALSHOP").Value
            Cmb_PatientType.Text = DGV.CurrentRow.Cells("PATIENT_TYPE").Value
            Txt_OrderTime.Text = DGV.CurrentRow.Cells("ORDER_TIME").Value
            ' This overwrites the registration box, which decides the update's match key in
            ' Button3.
            Txt_RegNo.Text = DGV.CurrentRow.Cells("REG_NO").Value
            ' Button3 tests this status text to refuse cancelled or refunded orders.
            Cmb_OD.Text = DGV.CurrentRow.Cells("OD").Value
            Txt_OrderNo.Text = DGV.CurrentRow.Cells("ORDER_NO").Value
            Txt_SerNo.Text = DGV.CurrentRow.Cells("SER_NO_OP").Value
            Txt_PName.Text = DGV.CurrentRow.Cells("PATIENT_NAME").Value
            Txt_NOK.Text = DGV.CurrentRow.Cells("NEXT_OF_KIN").Value
            Txt_Age.Text = DGV.CurrentRow.Cells("AGE").Value
            Txt_Sex.Text = DGV.CurrentRow.Cells("SEX").Value
            Txt_VP.Text = DGV.CurrentRow.Cells("VILLEGE_POST").Value
            Txt_TALUK.Text = DGV.CurrentRow.Cells("TALUK").Value
            Txt_District.Text = DGV.CurrentRow.Cells("DISTRICT").Value
            Txt_State.Text = DGV.CurrentRow.Cells("STATE").Value

            cmbrds.Text = DGV.CurrentRow.Cells("RE_D_SPH").Value
            cmbrns.Text = DGV.CurrentRow.Cells("RE_N_SPH").Value
            cmbra.Text = DGV.CurrentRow.Cells("RE_AXIS").Value
            cmbrc.Text = DGV.CurrentRow.Cells("RE_CYL").Value
            cmbredv.Text = DGV.CurrentRow.Cells("RE_D_VISION").Value
            cmbrenv.Text = DGV.CurrentRow.Cells("RE_N_VISION").Value

            cmblds.Text = DGV.CurrentRow.Cells("LE_D_SPH").Value
            cmblns.Text = DGV.CurrentRow.Cells("LE_N_SPH").Value
            cmbla.Text = DGV.CurrentRow.Cells("LE_AXIS").Value
            cmblc.Text = DGV.CurrentRow.Cells("LE_CYL").Value
            cmbledv.Text = DGV.CurrentRow.Cells("LE_D_VISION").Value
            cmblenv.Text = DGV.CurrentRow.Cells("LE_N_VISION").Value

            Txt_INSTRUCTION.Text = DGV.CurrentRow.Cells("INSTRUCTION").Value
            Cmb_fitted.Text = DGV.CurrentRow.Cells("FITTED").Value
            Cmb_GT.Text = DGV.CurrentRow.Cells("GLASS_TYPE").Value
            Cmb_FT.Text = DGV.CurrentRow.Cells("FRAME_TYPE").Value
            Cmb_Ftt.Text = DGV.CurrentRow.Cells("FITTED_TYPE").Value
            Txt_GA.Text = DGV.CurrentRow.Cells("GLASS_AMOUNT").Value
            Txt_FA.Text = DGV.CurrentRow.Cells("FRAME_AMOUNT").Value
            Txt_FTTA.Text = DGV.CurrentRow.Cells("FITTED_AMOUNT").Value
            Txt_TA.Text = DGV.CurrentRow.Cells("TOTAL_AMOUNT").Value
            Txt_PA.Text = DGV.CurrentRow.Cells("PREPAID_AMOUNT").Value
            Txt_B.Text = DGV.CurrentRow.Cells("BALANCE_AMOUNT").Value

            Txt_DA.Text = DGV.CurrentRow.Cells("DISCOUNT").Value
            Txt_NA.Text = DGV.CurrentRow.Cells("ACTUAL_AMOUNT").Value
            Cmb_grade.Text = DGV.CurrentRow.Cells("GRADE").Value
            Cmb_remark.Text = DGV.CurrentRow.Cells("REMARK").Value
            Cmb_auth.Text = DGV.CurrentRow.Cells("AUTHORITY").Value
            Cmb_OOC.Text = DGV.CurrentRow.Cells("O_USERCODE").Value
            Cmb_DOC.Text = DGV.CurrentRow.Cells("D_USERCODE").Value
            Txt_DB.Text = DGV.CurrentRow.Cells("D_BALANCE").Value
            Cmb_Prepare.Text = DGV.CurrentRow.Cells("PRD_COMPLETE").Value
            Txt_DP.Text = DGV.CurrentRow.Cells("DIS_PERCENTAGE").Value
            Txt_DT.Text = DGV.CurrentRow.Cells("DELIVERY_TIME").Value
            ' A DBNull cell, or a date outside the picker's allowed range, throws here, so the
            ' delivery date is left unchanged.
            DTP_OD.Value = DGV.CurrentRow.Cells("ORDER_DATE").Value
            Dtp_dd.Value = DGV.CurrentRow.Cells("DELIVERY_DATE").Value


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Steps run in this order: refuse on status, ask for confirmation, require a registration or
    ''' serial number, require grid rows, build the UPDATE, then run it. Each refusal leaves without
    ''' touching the database.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        If Trim(Cmb_OD.Text = "CANCEL") Then
            MessageBox.Show("You Can Not Update CANCEL Record", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        ElseIf Trim(Cmb_OD.Text = "REFUND") Then
            MessageBox.Show("You Can Not Update REFUND Record", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            ' Only an explicit No stops here; closing the dialog another way returns Yes or No,
            ' because YesNo has no other result.
            If (MessageBox.Show("YOU WANT UPDATE RECORD", "ALERT", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No) Then
                Exit Sub
            Else

                ' After Btn_Clear both boxes are empty, so an update tried straight after clearing
                ' ends here.
                If Trim(Txt_RegNo.Text) = "" And Trim(Txt_SerNo.Text) = "" Then
                    MessageBox.Show("Updation Failed", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                Else


                    ' Together these two tests leave silently, with no message, unless the grid
                    ' holds at least two rows, so a search must have run first.
                    If DGV.Rows.Count = 0 Then Exit Sub
                    If DGV.Rows.Count - 1 = 0 Then Exit Sub
                    ' A conversion that fails below (an empty or non-numeric order number or
                    ' amount, a fractional percentage) is shown by the Catch, and Finally closes
                    ' the connection opened for the update.
                    Try
                    If DGV.Rows.Count - 1 = 1 Then
                        ' Rows are matched on the order date at midnight plus the order number.
                        ' CInt throws on an empty or non-numeric Txt_OrderNo.
                        SQL = "UPDATE OPTICAL_SHOP SET REG_NO=@REG_NO,ORDER_NO=@ORDER_NO," & _
                        "OPTICALSHOP=@OPTICALSHOP,PATIENT_TYPE=@PATIENT_TYPE,ORDER_DATE=@ORDER_DATE,ORDER_TIME=@ORDER_TIME," & _
                        "DELIVERY_DATE=@DELIVERY_DATE,DELIVERY_TIME=@DELIVERY_TIME,OD=@OD,SER_NO_OP=@SER_NO_OP,PATIENT_NAME=@PATIENT_NAME," & _
                        "NEXT_OF_KIN=@NEXT_OF_KIN,AGE=@AGE,SEX=@SEX,VILLEGE_POST=@VILLEGE_POST,TALUK=@TALUK,DISTRICT=@DISTRICT,STATE=@STATE," & _
                        "RE_D_SPH=@RE_D_SPH,RE_N_SPH=@RE_N_SPH,RE_CYL=@RE_CYL,RE_AXIS=@RE_AXIS,RE_D_VISION=@RE_D_VISION,RE_N_VISION=@RE_N_VISION," & _
                        "LE_D_SPH=@LE_D_SPH,LE_N_SPH=@LE_N_SPH,LE_AXIS=@LE_AXIS,LE_CYL=@LE_CYL,LE_D_VISION=@LE_D_VISION,LE_N_VISION=@LE_N_VISION," & _
                        "INSTRUCTION=@INSTRUCTION,FITTED=@FITTED,GLASS_TYPE=@GLASS_TYPE,FRAME_TYPE=@FRAME_TYPE," & _
                        "FITTED_TYPE=@FITTED_TYPE,GLASS_AMOUNT=@GLASS_AMOUNT,FRAME_AMOUNT=@FRAME_AMOUNT,FITTED_AMOUNT=@FITTED_AMOUNT," & _
                        "TOTAL_AMOUNT=@TOTAL_AMOUNT,PREPAID_AMOUNT=@PREPAID_AMOUNT,DISCOUNT=@DISCOUNT,BALANCE_AMOUNT=@BALANCE_AMOUNT," & _
                        "ACTUAL_AMOUNT=@ACTUAL_AMOUNT,GRADE=@GRADE,REMARK=@REMARK,AUTHORITY=@AUTHORITY,O_USERCODE=@O_USERCODE,D_USERCODE=@D_USERCODE," & _
                        "D_BALANCE=@D_BALANCE,PRD_COMPLETE=@PRD_COMPLETE,DIS_PERCENTAGE=@DIS_PERCENTAGE WHERE ORDER_DATE=CONVERT(DATETIME,'" & DTP_OD.Value.Date.Year & "-" & DTP_OD.Value.Date.Month & "-" & DTP_OD.Value.Date.Day & " 12:00:00 AM',120) AND ORDER_NO='" & CInt(Trim(Txt_OrderNo.Text)) & "'"
                    Else
                        ' Whichever branch builds it, this date-and-number statement is kept only
                        ' when a registration number is present, because an empty one replaces SQL
                        ' just below.
                        SQL = "UPDATE OPTICAL_SHOP SET REG_NO=@REG_NO,ORDER_NO=@ORDER_NO," & _
                        "OPTICALSHOP=@OPTICALSHOP,PATIENT_TYPE=@PATIENT_TYPE,ORDER_DATE=@ORDER_DATE,ORDER_TIME=@ORDER_TIME," & _
                        "DELIVERY_DATE=@DELIVERY_DATE,DELIVERY_TIME=@DELIVERY_TIME,OD=@OD,SER_NO_OP=@SER_NO_OP,PATIENT_NAME=@PATIENT_NAME," & _
                        "NEXT_OF_KIN=@NEXT_OF_KIN,AGE=@AGE,SEX=@SEX,VILLEGE_POST=@VILLEGE_POST,TALUK=@TALUK,DISTRICT=@DISTRICT,STATE=@STATE," & _
                        "RE_D_SPH=@RE_D_SPH,RE_N_SPH=@RE_N_SPH,RE_CYL=@RE_CYL,RE_AXIS=@RE_AXIS,RE_D_VISION=@RE_D_VISION,RE_N_VISION=@RE_N_VISION," & _
                        "LE_D_SPH=@LE_D_SPH,LE_N_SPH=@LE_N_SPH,LE_AXIS=@LE_AXIS,LE_CYL=@LE_CYL,LE_D_VISION=@LE_D_VISION,LE_N_VISION=@LE_N_VISION," & _
                        "INSTRUCTION=@INSTRUCTION,FITTED=@FITTED,GLASS_TYPE=@GLASS_TYPE,FRAME_TYPE=@FRAME_TYPE," & _
                        "FITTED_TYPE=@FITTED_TYPE,GLASS_AMOUNT=@GLASS_AMOUNT,FRAME_AMOUNT=@FRAME_AMOUNT,FITTED_AMOUNT=@FITTED_AMOUNT," & _
                        "TOTAL_AMOUNT=@TOTAL_AMOUNT,PREPAID_AMOUNT=@PREPAID_AMOUNT,DISCOUNT=@DISCOUNT,BALANCE_AMOUNT=@BALANCE_AMOUNT," & _
                        "ACTUAL_AMOUNT=@ACTUAL_AMOUNT,GRADE=@GRADE,REMARK=@REMARK,AUTHORITY=@AUTHORITY,O_USERCODE=@O_USERCODE,D_USERCODE=@D_USERCODE," & _
                        "D_BALANCE=@D_BALANCE,PRD_COMPLETE=@PRD_COMPLETE,DIS_PERCENTAGE=@DIS_PERCENTAGE WHERE ORDER_DATE=CONVERT(DATETIME,'" & DTP_OD.Value.Date.Year & "-" & DTP_OD.Value.Date.Month & "-" & DTP_OD.Value.Date.Day & " 12:00:00 AM',120) AND ORDER_NO='" & CInt(Trim(Txt_OrderNo.Text)) & "'"
                    End If

                    ' Opens the shared connection only if it is closed, but Finally closes it
                    ' every time, even if it was open before this handler ran.
                    If ConOptical.State = ConnectionState.Closed Then ConOptical.Open()
                    If Trim(Txt_RegNo.Text) = "" Then
                        ' Without a registration number, rows are matched on @WHERE_SER_NO_OP, the
                        ' trimmed serial, while @SER_NO_OP writes the box text untrimmed. So a
                        ' serial typed as " S7 " matches "S7" but stores the spaces.
                        SQL = "UPDATE OPTICAL_SHOP SET REG_NO=@REG_NO,ORDER_NO=@ORDER_NO," & _
                        "OPTICALSHOP=@OPTICALSHOP,PATIENT_TYPE=@PATIENT_TYPE,ORDER_DATE=@ORDER_DATE,ORDER_TIME=@ORDER_TIME," & _
                        "DELIVERY_DATE=@DELIVERY_DATE,DELIVERY_TIME=@DELIVERY_TIME,OD=@OD,SER_NO_OP=@SER_NO_OP,PATIENT_NAME=@PATIENT_NAME," & _
                        "NEXT_OF_KIN=@NEXT_OF_KIN,AGE=@AGE,SEX=@SEX,VILLEGE_POST=@VILLEGE_POST,TALUK=@TALUK,DISTRICT=@DISTRICT,STATE=@STATE," & _
                        "RE_D_SPH=@RE_D_SPH,RE_N_SPH=@RE_N_SPH,RE_CYL=@RE_CYL,RE_AXIS=@RE_AXIS,RE_D_VISION=@RE_D_VISION,RE_N_VISION=@RE_N_VISION," & _
                        "LE_D_SPH=@LE_D_SPH,LE_N_SPH=@LE_N_SPH,LE_AXIS=@LE_AXIS,LE_CYL=@LE_CYL,LE_D_VISION=@LE_D_VISION,LE_N_VISION=@LE_N_VISION," & _
                        "INSTRUCTION=@INSTRUCTION,FITTED=@FITTED,GLASS_TYPE=@GLASS_TYPE,FRAME_TYPE=@FRAME_TYPE," & _
                        "FITTED_TYPE=@FITTED_TYPE,GLASS_AMOUNT=@GLASS_AMOUNT,FRAME_AMOUNT=@FRAME_AMOUNT,FITTED_AMOUNT=@FITTED_AMOUNT," & _
                        "TOTAL_AMOUNT=@TOTAL_AMOUNT,PREPAID_AMOUNT=@PREPAID_AMOUNT,DISCOUNT=@DISCOUNT,BALANCE_AMOUNT=@BALANCE_AMOUNT," & _
                        "ACTUAL_AMOUNT=@ACTUAL_AMOUNT,GRADE=@GRADE,REMARK=@REMARK,AUTHORITY=@AUTHORITY,O_USERCODE=@O_USERCODE,D_USERCODE=@D_USERCODE," & _
                        "D_BALANCE=@D_BALANCE,PRD_COMPLETE=@PRD_COMPLETE,DIS_PERCENTAGE=@DIS_PERCENTAGE WHERE " & _
                        "SER_NO_OP=@WHERE_SER_NO_OP"
                    Else
                        ' The ledger statement runs first, on the same open connection and with no
                        ' transaction around the two statements. So the ledger change stays even
                        ' if the order update below fails.
                        Call Updadte_StockLedgerRegNo()
                    End If

                    ' ConOptical was opened above for the stock ledger update and this one; Fill
                    ' above opens and closes a closed connection by itself.
                    Dim cmd As SqlCommand = New SqlCommand
                    cmd.Connection = ConOptical
                    cmd.CommandText = SQL
                    cmd.CommandType = CommandType.Text

                    ' Setting DbType after AddWithValue replaces the type inferred from the
                    ' string, so SqlClient converts the text when the command runs.
                    cmd.Parameters.AddWithValue("@REG_NO", Txt_RegNo.Text).DbType = DbType.String
                    cmd.Parameters.AddWithValue("@OPTICALSHOP", Cmb_OpticalShop.Text).DbType = DbType.String
                    cmd.Parameters.AddWithValue("@PATIENT_TYPE", Cmb_PatientType.Text).DbType = DbType.String
                    ' Only the date part is stored, so ORDER_DATE stays at midnight, which the
                    ' midnight match in the WHERE clause relies on for later updates.
                    cmd.Parameters.AddWithValue("@ORDER_DATE", DTP_OD.Value.Date).DbType = DbType.Date
                    cmd.Parameters.AddWithValue("@ORDER_TIME", Txt_OrderTime.Text).DbType = DbType.Time
                    cmd.Parameters.AddWithValue("@DELIVERY_DATE", Dtp_dd.Value.Date).DbType = DbType.DateTime
                    cmd.Parameters.AddWithValue("@DELIVERY_TIME", Txt_DT.Text).DbType = DbType.Time
                    cmd.Parameters.AddWithValue("@OD", Cmb_OD.Text).DbType = DbType.String
                    ' ORDER_NO is written from the untrimmed box text as Int64, while the WHERE
                    ' clause compares against CInt of the trimmed text.
                    cmd.Parameters.AddWithValue("@ORDER_NO", Txt_OrderNo.Text).DbType = DbType.Int64
                    cmd.Parameters.AddWithValue("@SER_NO_OP", Txt_SerNo.Text).DbType = DbType.String
                    cmd.Parameters.AddWithValue("@PATIENT_NAME", Txt_PName.Text).DbType = DbType.String
                    cmd.Parameters.AddWithValue("@NEXT_OF_KIN", Txt_NOK.Text).DbType = DbType.String
                    cmd.Parameters.AddWithValue("@AGE", Txt_Age.Text).DbType = DbType.String
                    cmd.Parameters.AddWithValue("@SEX", Txt_Sex.Text).DbType = DbType.String
                    cmd.Parameters.AddWithValue("@VILLEGE_POST", Txt_VP.Text).DbType = DbType.String
                    cmd.Parameters.AddWithValue("@TALUK", Txt_TALUK.Text).DbType = DbType.String
                    cmd.Parameters.AddWithValue("@DISTRICT", Txt_District.Text).DbType = DbType.String
                    cmd.Parameters.AddWithValue("@STATE", Txt_State.Text).DbType = DbType.String
                    cmd.Parameters.AddWithValue("@RE_D_SPH", cmbrds.Text).DbType = DbType.String
                    cmd.Parameters.AddWithValue("@RE_N_SPH", cmbrns.Text).DbType = DbType.String
                    cmd.Parameters.AddWithValue("@RE_CYL", cmbrc.Text).DbType = DbType.String
                    cmd.Parameters.AddWithValue("@RE_AXIS", cmbra.Text).DbType = DbType.String
                    cmd.Parameters.AddWithValue("@RE_D_VISION", cmbredv.Text).DbType = DbType.String
                    cmd.Parameters.AddWithValue("@RE_N_VISION", cmbrenv.Text).DbType = DbType.String
                    cmd.Parameters.AddWithValue("@LE_D_SPH", cmblds.Text).DbType = DbType.String
                    cmd.Parameters.AddWithValue("@LE_N_SPH", cmblns.Text).DbType = DbType.String
                    cmd.Parameters.AddWithValue("@LE_CYL", cmblc.Text).DbType = DbType.String
                    cmd.Parameters.AddWithValue("@LE_AXIS", cmbla.Text).DbType = DbType.String
                    cmd.Parameters.AddWithValue("@LE_D_VISION", cmbledv.Text).DbType = DbType.String
                    cmd.Parameters.AddWithValue("@LE_N_VISION", cmblenv.Text).DbType = DbType.String
                    cmd.Parameters.AddWithValue("@INSTRUCTION", Txt_INSTRUCTION.Text).DbType = DbType.String
                    cmd.Parameters.AddWithValue("@FITTED", Cmb_fitted.Text).DbType = DbType.String
                    cmd.Parameters.AddWithValue("@GLASS_TYPE", Cmb_GT.Text).DbType = DbType.String
                    cmd.Parameters.AddWithValue("@FRAME_TYPE", Cmb_FT.Text).DbType = DbType.String
                    cmd.Parameters.AddWithValue("@FITTED_TYPE", Cmb_Ftt.Text).DbType = DbType.String
                    cmd.Parameters.AddWithValue("@GLASS_AMOUNT", Txt_GA.Text).DbType = DbType.Double
                    cmd.Parameters.AddWithValue("@FRAME_AMOUNT", Txt_FA.Text).DbType = DbType.Double
                    cmd.Parameters.AddWithValue("@FITTED_AMOUNT", Txt_FTTA.Text).DbType = DbType.Double
                    cmd.Parameters.AddWithValue("@TOTAL_AMOUNT", Txt_TA.Text).DbType = DbType.Double
                    cmd.Parameters.AddWithValue("@PREPAID_AMOUNT", Txt_PA.Text).DbType = DbType.Double
                    cmd.Parameters.AddWithValue("@DISCOUNT", Txt_DA.Text).DbType = DbType.Double
                    cmd.Parameters.AddWithValue("@BALANCE_AMOUNT", Txt_B.Text).DbType = DbType.Double
                    cmd.Parameters.AddWithValue("@ACTUAL_AMOUNT", Txt_NA.Text).DbType = DbType.Double
                    cmd.Parameters.AddWithValue("@GRADE", Cmb_grade.Text).DbType = DbType.String
                    cmd.Parameters.AddWithValue("@REMARK", Cmb_remark.Text).DbType = DbType.String
                    cmd.Parameters.AddWithValue("@AUTHORITY", Cmb_auth.Text).DbType = DbType.String
                    cmd.Parameters.AddWithValue("@O_USERCODE", Cmb_OOC.Text).DbType = DbType.String
                    cmd.Parameters.AddWithValue("@D_USERCODE", Cmb_DOC.Text).DbType = DbType.String
                    cmd.Parameters.AddWithValue("@D_BALANCE", Txt_DB.Text).DbType = DbType.Double
                    cmd.Parameters.AddWithValue("@PRD_COMPLETE", Cmb_Prepare.Text).DbType = DbType.String
                    cmd.Parameters.AddWithValue("@DIS_PERCENTAGE", Txt_DP.Text).DbType = DbType.Int16
                    ' This parameter is added every time, but only the serial-number statement
                    ' refers to it.
                    cmd.Parameters.AddWithValue("@WHERE_SER_NO_OP", Trim(Txt_SerNo.Text)).DbType = DbType.String
                    ' The success message appears only when exactly one row changed. Zero rows, or
                    ' several rows all changed, show nothing.
                    If cmd.ExecuteNonQuery = 1 Then MessageBox.Show("RECORD SUCCESSFULLY UPDATED", "UPDATE", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    Finally
                        ' This runs after a failure too, so an error in the ledger update still
                        ' closes the connection.
                        ConOptical.Close()
                    End Try
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Links STOCK_LEDGER rows to the typed registration number, matching issue date to the order
    ''' date and the order number. Every matching row is changed, and the count is not checked. The
    ''' statement is kept apart from the shared SQL variable, which holds the caller's update.
    ''' </summary>
    Private Sub Updadte_StockLedgerRegNo()
        ' ExecuteNonQuery needs ConOptical to be open already, and Button3 opens it first. CInt on
        ' a non-numeric order number throws here, and the exception goes up to Button3's Catch
        ' before the order update is built into a command.
        Dim SQL As String = "UPDATE STOCK_LEDGER SET REG_SER_NO=@REG_SER_NO WHERE ISSUE_DATE=CONVERT(DATETIME,'" & DTP_OD.Value.Date.Year & "-" & DTP_OD.Value.Date.Month & "-" & DTP_OD.Value.Date.Day & " 12:00:00 AM',120) AND ORDER_NO='" & CInt(Trim(Txt_OrderNo.Text)) & "'"
        Dim cmd As SqlCommand
        cmd = New SqlCommand
        cmd.CommandText = SQL
        cmd.CommandType = CommandType.Text
        cmd.Connection = ConOptical
        ' The registration number is trimmed here, while the order update writes REG_NO untrimmed.
        cmd.Parameters.AddWithValue("@REG_SER_NO", Trim(Txt_RegNo.Text))
        cmd.ExecuteNonQuery()
        cmd = Nothing
    End Sub

    ''' <summary>
    ''' Resets most edit controls and the grid. Cmb_OpticalShop, Cmb_PatientType, Cmb_fitted,
    ''' Cmb_GT, Cmb_FT, Cmb_Ftt, Cmb_OOC, Cmb_DOC and Cmb_Prepare keep their text.
    ''' </summary>
    Private Sub Btn_Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Clear.Click
        Txt_OrderTime.Clear()
        Cmb_OD.Text = ""
        Txt_OrderNo.Clear()
        Txt_SerNo.Clear()
        Txt_PName.Clear()
        Txt_NOK.Clear()
        Txt_Age.Clear()
        Txt_Sex.Clear()
        Txt_VP.Clear()
        Txt_TALUK.Clear()
        Txt_District.Clear()
        Txt_State.Clear()
        cmbrds.Text = ""
        cmbrns.Text = ""
        cmbra.Text = ""
        cmbrc.Text = ""
        cmbredv.Text = ""
        cmbrenv.Text = ""

        cmblds.Text = ""
        cmblns.Text = ""
        cmbla.Text = ""
        cmblc.Text = ""
        cmbledv.Text = ""
        cmblenv.Text = ""

        Txt_INSTRUCTION.Clear()
        Txt_GA.Clear()
        Txt_FA.Clear()
        Txt_FTTA.Clear()
        Txt_TA.Clear()
        Txt_PA.Clear()
        Txt_B.Clear()
        Txt_DA.Clear()
        Txt_NA.Clear()
        Cmb_grade.Text = ""
        Cmb_remark.Text = ""
        Cmb_auth.Text = ""
        Txt_DB.Clear()
        Txt_DP.Clear()
        Txt_DT.Clear()
        Txt_RegNo.Clear()
        ' Both dates go back to today, and the order date is part of the update's match key.
        DTP_OD.Value = Date.Today
        Dtp_dd.Value = Date.Today
        ' DataSource stays set to the last DataSet; the next search sets both DataSource and
        ' DataMember again.
        DGV.DataMember = Nothing

    End Sub

    ''' <summary>
    ''' LostFocus fires however focus leaves, whether by Tab or by a mouse click, so focus is always
    ''' pulled to the right-eye sphere box.
    ''' </summary>
    Private Sub Txt_State_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_State.LostFocus
        cmbrds.Focus()
    End Sub

    ''' <summary>
    ''' Moves from the last right-eye box to the first left-eye box, whatever control was clicked.
    ''' </summary>
    Private Sub cmbrenv_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbrenv.LostFocus
        cmblds.Focus()
    End Sub

    ''' <summary>
    ''' Moves from the last left-eye box to the fitted box in the same forced way.
    ''' </summary>
    Private Sub cmblenv_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmblenv.LostFocus
        Cmb_fitted.Focus()
    End Sub

    ''' <summary>
    ''' Same search as the registration box; when both boxes have text, the registration number
    ''' still decides the query.
    ''' </summary>
    Private Sub Txt_SerNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_SerNo.KeyPress
        '> IF THE USER PRESSES ENTER KEY THEN SEARCH THE RECORD
        If e.KeyChar.GetHashCode = 851981 Then
            Call GRIDVIEW_RECORD()
        End If
    End Sub


    Private Sub Cmb_FT_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_FT.SelectedIndexChanged
    End Sub

End Class
