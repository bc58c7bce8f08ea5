' Runs the delivery counter for optical orders. An order number plus the date picker's day loads
' one OPTICAL_SHOP row into a DataSet, and its DataView is bound to the text boxes. The save
' button then marks that row delivered and, when an amount is due, gives it the next receipt
' number of the year. Loading also reads HSN codes and tax rates for the glass, frame and fitted
' item into fields that the printed slip uses later. Printing writes a fixed-width text receipt
' and a batch file that types it to the configured printer, then shells the batch. Queries through
' ReturnQueryValue set the shared SQL string first and call next.
Imports System.IO
Imports System.Data.SqlClient
Public Class Delevary
    ''' <summary>
    ''' Views OrderData's OPTICAL_SHOP table; it is rebuilt on every lookup and is the source of
    ''' every binding DATABIND adds.
    ''' </summary>
    Dim DV As DataView
    Dim OrderData As New DataSet
    Public storestatus As Integer = 0
    ''' <summary>
    ''' Filled by GET_PTS_GROUPCODE from the patient type shown, just before a slip is printed.
    ''' </summary>
    Dim PTS_GROUPCODE As String
    ''' <summary>
    ''' Folder path read at load; file names are appended to it directly, so the stored value needs
    ''' its trailing separator.
    ''' </summary>
    Dim ReceiptFileDestination As String
    ''' <summary>
    ''' Server day taken once at form load with the time stripped; the save checks the order date
    ''' against it and the slip prints it, so it stays fixed while the form is open.
    ''' </summary>
    Dim ServerDate As Date

    ''' <summary>
    ''' HSN code and tax rate for each item kind, reset and refilled on each order lookup and
    ''' printed under each item on the itemised slip; a master with no matching name leaves them
    ''' blank.
    ''' </summary>
    Dim HSNCodeFitted As String = ""
    Dim HSNCodeFrame As String = ""
    Dim HSNCodeGlass As String = ""
    Dim TaxFitted As String = ""
    Dim TaxFrame As String = ""
    Dim TaxGlass As String = ""

    ''' <summary>
    ''' Rewrites the four date and time boxes, which DATABIND formats with "G": dates keep only
    ''' their first 11 characters and times drop everything before character 11. A blank order date
    ''' means nothing is loaded, so it returns at once.
    ''' </summary>
    Private Sub UPDATEDELIVERIES()
        Try
            If TXTOD.Text = "" Then Exit Sub
            Dim TEMP As String = ""
            Dim TEMP1 As String = ""
            Dim I As Integer = 0
            ' Both date texts need at least 11 characters; a shorter one makes GetChar throw
            ' before any box is changed, and the catch shows the message.
            For I = 1 To 11
                TEMP = TEMP & GetChar(TXTOD.Text, I)
                TEMP1 = TEMP1 & GetChar(TXTDD.Text, I)
            Next
            TXTOD.Text = TEMP
            TXTDD.Text = TEMP1
            TEMP = "" : TEMP1 = ""
            ' Time keeps characters 11 to the end, including character 11 itself; a 22-character
            ' text yields 12 characters, which is why the midnight test below trims first.
            For I = 11 To Len(TXTOT.Text)
                TEMP = TEMP & GetChar(TXTOT.Text, I)
            Next
            TXTOT.Text = TEMP
            For I = 11 To Len(TXTDT.Text)
                TEMP1 = TEMP1 & GetChar(TXTDT.Text, I)
            Next
            TXTDT.Text = TEMP1
            ' A trimmed time reading exactly midnight is shown as blank.
            If Trim(TXTDT.Text) = "12:00:00 AM" Then TXTDT.Text = ""
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Binds each box's Text to a column of DV's current row. A second binding on the same Text
    ''' property throws, so callers run DATABINDINGCLEAR first. The date and time columns get
    ''' formatting on with the "G" format, and UPDATEDELIVERIES trims that text afterwards.
    ''' </summary>
    Private Sub DATABIND()
        Try
            Txt_IPANo.DataBindings.Add("TEXT", DV, "IPA_NO")
            TxtPrdComplete.DataBindings.Add("TEXT", DV, "PRD_COMPLETE")
            TxtRegNo.DataBindings.Add("TEXT", DV, "REG_NO")
            TxtOpticalShop.DataBindings.Add("TEXT", DV, "OPTICALSHOP")

            TxtPatientName.DataBindings.Add("text", DV, "PATIENT_NAME")

            Txt_SerNo.DataBindings.Add("text", DV, "SER_NO_OP")
            TXTAA.DataBindings.Add("TEXT", DV, "ACTUAL_AMOUNT")
            TXTAUTH.DataBindings.Add("TEXT", DV, "AUTHORITY")
            TXTBA.DataBindings.Add("TEXT", DV, "BALANCE_AMOUNT")
            TXTDD.DataBindings.Add("TEXT", DV, "DELIVERY_DATE", True, DataSourceUpdateMode.OnValidation, Nothing, "G")
            TXTDT.DataBindings.Add("TEXT", DV, "DELIVERY_TIME", True, DataSourceUpdateMode.OnValidation, Nothing, "G")
            TXTFN.DataBindings.Add("TEXT", DV, "NEXT_OF_KIN")
            TXTFA.DataBindings.Add("TEXT", DV, "FRAME_AMOUNT")
            TxtFittedAmount.DataBindings.Add("TEXT", DV, "FITTED_AMOUNT")
            TxtFittedType.DataBindings.Add("TEXT", DV, "FITTED_TYPE")
            TXTG.DataBindings.Add("TEXT", DV, "GRADE")
            TXTFT.DataBindings.Add("TEXT", DV, "FRAME_TYPE")
            TXTGA.DataBindings.Add("TEXT", DV, "GLASS_AMOUNT")
            TXTGT.DataBindings.Add("TEXT", DV, "GLASS_TYPE")
            TXTOD.DataBindings.Add("TEXT", DV, "ORDER_DATE", True, DataSourceUpdateMode.OnValidation, Nothing, "G")
            TXTOT.DataBindings.Add("TEXT", DV, "ORDER_TIME", True, DataSourceUpdateMode.OnValidation, Nothing, "G")
            TXTPA.DataBindings.Add("TEXT", DV, "PREPAID_AMOUNT")
            TXTPT.DataBindings.Add("TEXT", DV, "PATIENT_TYPE")
            TXTR.DataBindings.Add("TEXT", DV, "REMARK")
            TXTS.DataBindings.Add("TEXT", DV, "STATE")
            TXTSEX.DataBindings.Add("TEXT", DV, "SEX")
            TXTTA.DataBindings.Add("TEXT", DV, "TOTAL_AMOUNT")
            TXTT.DataBindings.Add("TEXT", DV, "TALUK")
            TXTAGE.DataBindings.Add("TEXT", DV, "AGE")

            TXTV.DataBindings.Add("TEXT", DV, "VILLEGE_POST")
            TXTD.DataBindings.Add("TEXT", DV, "DISTRICT")
            TxtFitted.DataBindings.Add("TEXT", DV, "FITTED")
            ' TxtStatus shows the OD column, which the save sets to DELIVERY and the save and
            ' print checks read.
            TxtStatus.DataBindings.Add("TEXT", DV, "OD")


            TxtRDS.DataBindings.Add("TEXT", DV, "RE_D_SPH")
            TXTRNS.DataBindings.Add("TEXT", DV, "RE_N_SPH")
            TXTRC.DataBindings.Add("TEXT", DV, "RE_CYL")
            TXTRA.DataBindings.Add("TEXT", DV, "RE_AXIS")
            TXTRDV.DataBindings.Add("TEXT", DV, "RE_D_VISION")
            TXTRNV.DataBindings.Add("TEXT", DV, "RE_N_VISION")


            TXTLDS.DataBindings.Add("TEXT", DV, "LE_D_SPH")
            TXTLNS.DataBindings.Add("TEXT", DV, "LE_N_SPH")
            TXTLC.DataBindings.Add("TEXT", DV, "LE_CYL")
            TXTLA.DataBindings.Add("TEXT", DV, "LE_AXIS")
            TXTLDV.DataBindings.Add("TEXT", DV, "LE_D_VISION")
            TXTLNV.DataBindings.Add("TEXT", DV, "LE_N_VISION")

            TXTINS.DataBindings.Add("TEXT", DV, "INSTRUCTION")
            TXTDISCOUNT.DataBindings.Add("TEXT", DV, "DISCOUNT")
            TxtTax.DataBindings.Add("TEXT", DV, "TAX_AMOUNT")

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Mono validates every bound box when the form closes (.NET the active control only), and
    ''' after a save BINDINGCLEAR has emptied the amount boxes, which refuse: the form closes all
    ''' the same, as under .NET.
    ''' </summary>
    Private Sub Delevary_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        e.Cancel = False
    End Sub

    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Looks up the group code for the patient type in TXTPT; Rows(0) expects at least one matching
    ''' row, and any exception reaches the caller.
    ''' </summary>
    Private Sub GET_PTS_GROUPCODE()
        SQL = "SELECT GROUP_CODE FROM PTS_MASTER WHERE PTS_TYPE=@PTS_TYPE"
        Dim ODP As New SqlDataAdapter(SQL, ConOptical)
        ODP.SelectCommand.Parameters.AddWithValue("@PTS_TYPE", Trim(TXTPT.Text))
        Dim DS As New DataSet
        ODP.Fill(DS, "PTS_MASTER")
        PTS_GROUPCODE = DS.Tables("PTS_MASTER").Rows(0).Item("GROUP_CODE")

    End Sub
    ''' <summary>
    ''' Checks run in this order: prepared, not refunded or cancelled, not already delivered, shop
    ''' rights, order date, then confirmation. A blank status means no order is loaded.
    ''' </summary>
    Private Sub Btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Save.Click
        If Trim(TxtPrdComplete.Text) = "NO" Then
            MessageBox.Show("Order is not Prepared !", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If (Trim(TxtStatus.Text) = "REFUND") Or (Trim(TxtStatus.Text) = "CANCEL") Then
            MessageBox.Show("DELIVERY FAILED !", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If TxtStatus.Text = "DELIVERY" Then
            MessageBox.Show("      DELIVERY FAILED ! " & vbNewLine & "RECORD IS CURRENTLY SAVED", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim ShopName As String
        ShopName = ShopNameReturn()
        If ShopName = "ALL" Then
        ElseIf ShopName <> TxtOpticalShop.Text.Trim Then
            MessageBox.Show("You are not Autherised for " & TxtOpticalShop.Text.Trim & " Optical Shop", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ShopName = Nothing
        '################## Date Validation #####################
        If TXTOD.Text.Trim <> "" AndAlso ServerDate < CDate(TXTOD.Text.Trim).Date Then
            MessageBox.Show("Delivery Date < Order Booking date is not allowed !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If


        Dim DELIVERIES_DATA1 As New DataSet

        Dim MessageBoxValue3 As DialogResult
        MessageBoxValue3 = MessageBox.Show("You Want to Save Record", "Save Delivery", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If MessageBoxValue3 = Windows.Forms.DialogResult.Yes Then
            If TxtStatus.Text = "" Then
                MsgBox("RECORD SAVING FAILED")
                Exit Sub
            End If
            If TxtStatus.Text = "DELIVERY" Then
                MessageBox.Show("RECORD IS CURRENTLY SAVED", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                ' An actual amount of zero saves without a receipt number, and any other amount
                ' takes one; CDbl needs numeric text here.
                If CDbl(Trim(TXTAA.Text)) = 0 Then
                    SQL = "UPDATE OPTICAL_SHOP SET DELIVERY_TIME=GETDATE(),D_USERCODE =@D_USERCODE,D_BALANCE =@D_BALANCE,BALANCE_AMOUNT=@BALANCE_AMOUNT,DELIVERY_DATE=CONVERT(VARCHAR(10),GETDATE(),101),OD=@OD" & " WHERE ORDER_NO=" & CInt(TXTONO.Text) & " AND  ORDER_DATE=CONVERT(DATETIME,'" & DTP1.Value.Date.Year & "-" & DTP1.Value.Date.Month & "-" & DTP1.Value.Date.Day & " 12:00:00 AM',120) "
                Else
                    ' Numbers receipts per year. With no row delivered in the current year the
                    ' number is 1; otherwise it is the highest REC_NO among this year's deliveries
                    ' plus one, so a highest of 41 gives 42. The year comes from the client clock,
                    ' while DELIVERY_DATE is stamped from the server's GETDATE. Both branches
                    ' match the row by order number and the picker's day, the same key the lookup
                    ' used.
                    SQL = "DECLARE @MAX_REC_NO INT " & _
                          "BEGIN IF (SELECT COUNT(*) FROM OPTICAL_SHOP " & _
                          "WHERE YEAR(DELIVERY_DATE)='" & Date.Today.Year & "')=0 " & _
                          "SET @MAX_REC_NO=1 Else SET @MAX_REC_NO=(SELECT ISNULL(MAX(REC_NO),0)+1  " & _
                          "FROM OPTICAL_SHOP WHERE YEAR(DELIVERY_DATE)='" & Date.Today.Year & _
                          "') UPDATE OPTICAL_SHOP SET DELIVERY_TIME=GETDATE(),REC_NO=@MAX_REC_NO,D_USERCODE =@D_USERCODE,D_BALANCE =@D_BALANCE,BALANCE_AMOUNT=@BALANCE_AMOUNT,DELIVERY_DATE=CONVERT(VARCHAR(10),GETDATE(),101),OD=@OD" & " WHERE ORDER_NO=" & CInt(TXTONO.Text) & " AND  ORDER_DATE=CONVERT(DATETIME,'" & DTP1.Value.Date.Year & "-" & DTP1.Value.Date.Month & "-" & DTP1.Value.Date.Day & " 12:00:00 AM',120) END"
                End If

                Dim SNC As Boolean = True
                ' Closing first lets Open succeed whatever state an earlier step left the
                ' connection in, because opening an already open SqlConnection throws.
                ConOptical.Close()
                ConOptical.Open()
                ConSNC.Open()
                Try

                    Dim objCmd As New SqlCommand
                    objCmd.Connection = ConOptical
                    objCmd.CommandText = SQL
                    objCmd.CommandType = CommandType.Text

                    objCmd.Parameters.AddWithValue("@D_USERCODE", USERCODE).DbType = DbType.String
                    ' D_BALANCE keeps the balance outstanding at delivery, while BALANCE_AMOUNT is
                    ' zeroed and OD becomes DELIVERY.
                    objCmd.Parameters.AddWithValue("@D_BALANCE", CDbl(TXTBA.Text)).DbType = DbType.Double
                    objCmd.Parameters.AddWithValue("@BALANCE_AMOUNT", 0).DbType = DbType.Double
                    objCmd.Parameters.AddWithValue("@OD", "DELIVERY").DbType = DbType.String

                    Dim returnvalue As Integer = 0
                    ' Rows affected by the update; the success message below appears only for
                    ' exactly 1.
                    returnvalue = objCmd.ExecuteNonQuery

                    ''Update Referance to Diagonosis if its none.
                    If (Trim(TXTPT.Text) = "OPD" Or _
                        Trim(TXTPT.Text) = "FOLLOW_UP") And _
                            Trim(TxtRegNo.Text) <> "" And _
                            Trim(TXTGT.Text) <> "NULL" Then

                        ' For OPD and FOLLOW_UP patients with a registration number and a glass
                        ' type other than the text NULL, a diagnosis row with the fixed code is
                        ' added on the second connection, unless the patient already has one, so
                        ' repeat deliveries add no duplicates. It runs after the order update with
                        ' no transaction, so a failure here leaves the delivery saved and only
                        ' shows the message.
                        SQL = "SELECT * FROM MEDICAL_RECORD_DTL WHERE MR_NO=@MR_NO AND ICD_TYPE_CODE='O' " & _
                        "AND ICD_CODE='95.31'"
                        Dim MRDRefADP As New SqlDataAdapter(SQL, ConSNC)
                        MRDRefADP.SelectCommand.Parameters.AddWithValue("@MR_NO", Trim(TxtRegNo.Text))
                        Dim MRDRefDS As New DataSet
                        MRDRefADP.Fill(MRDRefDS, "MEDICAL_RECORD_DTL")
                        If MRDRefDS.Tables("MEDICAL_RECORD_DTL").Rows.Count = 0 Then
                            Dim objCmdMRD As New SqlCommand
                            SQL = "INSERT INTO MEDICAL_RECORD_DTL (VISIT_DATE,MR_NO,ICD_CODE,EYE,SYSDATE,LOCATION_CODE,ICD_TYPE_CODE,DOCTOR_CODE) " & _
                                "VALUES(CONVERT(VARCHAR(10),GETDATE(),101),@MR_NO,'95.31','BE',GETDATE(),'LC001','O','')"
                            objCmdMRD.Connection = ConSNC
                            objCmdMRD.CommandText = SQL
                            objCmdMRD.CommandType = CommandType.Text
                            objCmdMRD.Parameters.AddWithValue("@MR_NO", Trim(TxtRegNo.Text))
                            objCmdMRD.ExecuteNonQuery()
                            objCmdMRD = Nothing
                        End If
                        MRDRefADP = Nothing
                        MRDRefDS = Nothing
                    End If
                    '_____________________________
                    If returnvalue = 1 Then
                        MessageBox.Show("RECORD SUCCESSFULLY SAVED")
                        TXTONO.Enabled = True
                    End If
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
                ConOptical.Close()
                ConSNC.Close()
            End If
            ' Only the boxes are emptied; the bindings stay on DV until the next lookup or Button2
            ' removes them.
            BINDINGCLEAR()
            TXTONO.Focus()
        Else
            BINDINGCLEAR()
        End If
    End Sub
    ''' <summary>
    ''' Removes every binding DATABIND added so the next lookup can rebind to its new DV; TXTONO and
    ''' TxtCellNo are never bound.
    ''' </summary>
    Private Sub DATABINDINGCLEAR()
        '--------------------------------------------------|
        '   Code For Clear The Binding                     |
        '--------------------------------------------------|
        Txt_IPANo.DataBindings.Clear()
        TxtPrdComplete.DataBindings.Clear()
        TxtRegNo.DataBindings.Clear()
        TxtOpticalShop.DataBindings.Clear()
        TxtPatientName.DataBindings.Clear()
        TXTAA.DataBindings.Clear()
        TXTAUTH.DataBindings.Clear()
        TXTBA.DataBindings.Clear()
        TXTDD.DataBindings.Clear()
        TXTDT.DataBindings.Clear()
        TxtFitted.DataBindings.Clear()
        TXTFA.DataBindings.Clear()
        TxtFittedAmount.DataBindings.Clear()
        TxtFittedType.DataBindings.Clear()
        TXTG.DataBindings.Clear()
        TXTFT.DataBindings.Clear()
        TXTGA.DataBindings.Clear()
        TXTGT.DataBindings.Clear()
        TXTOD.DataBindings.Clear()
        TXTOT.DataBindings.Clear()
        Txt_SerNo.DataBindings.Clear()
        TXTPA.DataBindings.Clear()
        TXTPT.DataBindings.Clear()
        TXTR.DataBindings.Clear()
        TXTS.DataBindings.Clear()
        TXTSEX.DataBindings.Clear()
        TXTTA.DataBindings.Clear()
        TXTTA.DataBindings.Clear()
        TXTFN.DataBindings.Clear()
        TXTT.DataBindings.Clear()
        TXTAGE.DataBindings.Clear()
        TXTV.DataBindings.Clear()
        TXTD.DataBindings.Clear()
        TxtFitted.DataBindings.Clear()
        TxtStatus.DataBindings.Clear()

        TxtRDS.DataBindings.Clear()
        TXTRNS.DataBindings.Clear()
        TXTRC.DataBindings.Clear()
        TXTRA.DataBindings.Clear()
        TXTRDV.DataBindings.Clear()
        TXTRNV.DataBindings.Clear()
        TXTLDS.DataBindings.Clear()
        TXTLNS.DataBindings.Clear()
        TXTLC.DataBindings.Clear()
        TXTLA.DataBindings.Clear()
        TXTLDV.DataBindings.Clear()
        TXTLNV.DataBindings.Clear()
        TXTINS.DataBindings.Clear()
        TXTDISCOUNT.DataBindings.Clear()
        TxtTax.DataBindings.Clear()
    End Sub
    ''' <summary>
    ''' Empties the boxes, including the unbound order number and cell number, and re-enables
    ''' order-number entry; bindings are left in place.
    ''' </summary>
    Private Sub BINDINGCLEAR()
        '--------------------------------------------------|
        '   Code For Clear THE BOXES                       |
        '--------------------------------------------------|
        Txt_IPANo.Clear()
        TxtPrdComplete.Clear()
        TxtRegNo.Clear()
        TxtOpticalShop.Clear()
        TxtPatientName.Clear()
        TXTAA.Clear()
        TXTAUTH.Clear()
        TXTBA.Clear()
        TXTDD.Clear()
        TXTDT.Clear()
        TxtFitted.Clear()
        TXTFA.Clear()
        TxtFittedAmount.Clear()
        TxtFittedType.Clear()
        TXTG.Clear()
        TXTFT.Clear()
        TXTGA.Clear()
        TXTGT.Clear()
        TXTOD.Clear()
        Txt_SerNo.Clear()
        TXTOT.Clear()
        TXTPA.Clear()
        TXTPT.Clear()
        TXTR.Clear()
        TXTS.Clear()
        TXTSEX.Clear()
        TXTTA.Clear()
        TXTTA.Clear()
        TXTFN.Clear()
        TXTT.Clear()
        TXTAGE.Clear()
        TXTV.Clear()
        TXTD.Clear()
        TxtFitted.Clear()
        TxtRegNo.Clear()
        TXTONO.Clear()
        TxtRDS.Clear()
        TXTRNS.Clear()
        TXTRC.Clear()
        TXTRA.Clear()
        TXTRDV.Clear()
        TXTRNV.Clear()
        TXTLDS.Clear()
        TXTLNS.Clear()
        TXTLC.Clear()
        TXTLA.Clear()
        TXTLDV.Clear()
        TXTLNV.Clear()
        TXTINS.Clear()
        TXTONO.Enabled = True
        TXTDISCOUNT.Clear()
        TxtStatus.Clear()
        TxtCellNo.Clear()
        TxtTax.Clear()
    End Sub
    ''' <summary>
    ''' Full reset: boxes are emptied first, then bindings are dropped so the next lookup starts
    ''' unbound.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        BINDINGCLEAR()
        DATABINDINGCLEAR()
        TXTONO.Focus()

    End Sub
    ''' <summary>
    ''' Each query goes through the shared SQL string, which must be set just before its
    ''' ReturnQueryValue call.
    ''' </summary>
    Private Sub Delevary_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TXTONO.Focus()
        SQL = "SELECT VALUE FROM FRONT_END_PARAMETER_MASTER WHERE CODE='RFD'"
        ReceiptFileDestination = ReturnQueryValue(ConOptical)

        SQL = "SELECT GETDATE()"
        ' The time is dropped so later checks compare whole days.
        ServerDate = CDate(ReturnQueryValue(ConOptical)).Date
    End Sub
    ''' <summary>
    ''' Moves DV's current row forward by one, which refreshes every bound box; a blank patient name
    ''' means nothing is loaded.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Cur_Mngr As CurrencyManager
        If TxtPatientName.Text = "" Then
            Exit Sub
        End If
        Try
            Cur_Mngr = Me.BindingContext(DV)
            Cur_Mngr.Position += 1
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Patient_Registration.MdiParent = OpticalMDI
        Patient_Registration.Show()
        Patient_Registration.BringToFront()
    End Sub

    ''' <summary>
    ''' Moves DV's current row back by one, with the same blank-name guard as the forward move.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Cur_Mngr As CurrencyManager
        If TxtPatientName.Text = "" Then
            Exit Sub
        End If
        Try
            Cur_Mngr = Me.BindingContext(DV)
            Cur_Mngr.Position -= 1
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button5_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Button4.Focus()
    End Sub
    Private Sub OrderCancel_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        TxtRegNo.Focus()
    End Sub

    ''' <summary>
    ''' Returns the cursor to the order number box, ready for the next order.
    ''' </summary>
    Private Sub Btn_Save_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Save.LostFocus
        TXTONO.Focus()
    End Sub

    ''' <summary>
    ''' The lookup runs only when the pressed key's hash code equals the fixed value; a blank order
    ''' number then just clears the boxes.
    ''' </summary>
    Private Sub TXTONO_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TXTONO.KeyPress
        If e.KeyChar.GetHashCode = 851981 Then
            If Trim(TXTONO.Text) = "" Then
                BINDINGCLEAR()
                Exit Sub
            End If
            Try
                ' The order number goes in as a parameter; the day comes from the date picker,
                ' built into the text for CONVERT style 120.
                SQL = "SELECT * FROM OPTICAL_SHOP WHERE ORDER_NO=@ORDER_NO AND  ORDER_DATE=CONVERT(DATETIME,'" & DTP1.Value.Date.Year & "-" & DTP1.Value.Date.Month & "-" & DTP1.Value.Date.Day & " 12:00:00 AM',120)"
                Dim adp As New SqlDataAdapter(SQL, ConOptical)
                adp.SelectCommand.Parameters.AddWithValue("@ORDER_NO", TXTONO.Text)
                ' Cleared before Fill so rows from the previous order do not stay in the table.
                OrderData.Clear()
                adp.Fill(OrderData, "OPTICAL_SHOP")
                DV = New DataView(OrderData.Tables("OPTICAL_SHOP"))
                ' Bindings are dropped and re-added because the old ones still point at the
                ' previous DataView.
                DATABINDINGCLEAR()
                DATABIND()
                UPDATEDELIVERIES()

                Dim Query As String
                ' Reset before the three lookups so an unmatched name leaves blanks instead of the
                ' previous order's values; if a master has several rows for the name, the last one
                ' read wins.
                HSNCodeGlass = "" : TaxGlass = "" : HSNCodeFrame = "" : TaxFrame = "" : HSNCodeFitted = "" : TaxFitted = ""
                Query = "Select HSNCode,TAX_PERCENTAGE from Glass_Master where GLASS_NAME=@NAME"
                ' Each lookup opens the connection only when it is closed and closes it
                ' afterwards.
                If ConOptical.State = ConnectionState.Closed Then
                    ConOptical.Open()
                End If
                Dim cmd As New SqlCommand(Query, ConOptical)
                cmd.Parameters.AddWithValue("@NAME", TXTGT.Text)
                Dim objSDR As SqlDataReader
                objSDR = cmd.ExecuteReader
                While objSDR.Read
                    HSNCodeGlass = objSDR("HSNCode").ToString
                    TaxGlass = objSDR("TAX_PERCENTAGE").ToString

                End While
                objSDR.Close()
                cmd.Dispose()
                ConOptical.Close()

                Query = "Select HSNCode,TAX_PERCENTAGE from Frame_Master where FRAME_NAME=@NAME"
                If ConOptical.State = ConnectionState.Closed Then
                    ConOptical.Open()
                End If
                cmd = New SqlCommand(Query, ConOptical)
                cmd.Parameters.AddWithValue("@NAME", TXTFT.Text)

                objSDR = cmd.ExecuteReader
                While objSDR.Read
                    HSNCodeFrame = objSDR("HSNCode").ToString
                    TaxFrame = objSDR("TAX_PERCENTAGE").ToString

                End While
                objSDR.Close()
                cmd.Dispose()
                ConOptical.Close()


                Query = "Select HSNCode,TAX_PERCENTAGE from Fitted_Master where FITTED_NAME=@NAME"

                If ConOptical.State = ConnectionState.Closed Then
                    ConOptical.Open()
                End If
                cmd = New SqlCommand(Query, ConOptical)
                cmd.Parameters.AddWithValue("@NAME", TxtFittedType.Text)

                objSDR = cmd.ExecuteReader
                While objSDR.Read
                    HSNCodeFitted = objSDR("HSNCode").ToString
                    TaxFitted = objSDR("TAX_PERCENTAGE").ToString

                End While
                objSDR.Close()
                cmd.Dispose()
                ConOptical.Close()

                ' The row count decides the outcome. More than one row for the number and day is
                ' refused and everything is cleared. None leaves the boxes empty and the number
                ' still editable. Exactly one locks the number box and moves focus to save. The
                ' tax lookups above have already run in every case.
                If OrderData.Tables("OPTICAL_SHOP").Rows.Count > 1 Then
                    MessageBox.Show("Duplicate Order No. Error !", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    BINDINGCLEAR()
                    DATABINDINGCLEAR()
                    TXTONO.Focus()
                    Exit Sub
                ElseIf OrderData.Tables("OPTICAL_SHOP").Rows.Count = 0 Then
                Else
                    TXTONO.Enabled = False
                    Btn_Save.Focus()
                End If

                ' Reads the POLICE_STATION column of the patient's registration on the second
                ' connection into TxtCellNo; quotes are doubled because the value is built into
                ' the text.
                If TxtRegNo.Text.Trim <> "" Then
                    SQL = "SELECT POLICE_STATION FROM PATIENT_REGISTRATION_MASTER WHERE MR_NO='" & TxtRegNo.Text.Trim.Replace("'", "''") & "'"
                    TxtCellNo.Text = ReturnQueryValue(ConSNC)
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Slides Label19 3 pixels right per tick; after 400 ticks, 1200 pixels, it jumps back to -300
    ''' and the count restarts.
    ''' </summary>
    Private Sub Timer1_Elapsed(ByVal sender As System.Object, ByVal e As System.Timers.ElapsedEventArgs) Handles Timer1.Elapsed
        Me.Label19.Left += 3
        var_timer += 1
        If var_timer = 400 Then Me.Label19.Left = -300 : var_timer = 0
    End Sub
    ''' <summary>
    ''' Tick counter shared by Timer1_Elapsed calls.
    ''' </summary>
    Dim var_timer As Integer = 0

    ''' <summary>
    ''' Printer name read when the form is shown; it is the target of the type command in both batch
    ''' files.
    ''' </summary>
    Private OpticalReceiptPrinter As String
    ''' <summary>
    ''' Needs a loaded order (nonblank status) and a Yes. The shop's SHOP_OWNER then picks the
    ''' layout: HOSPITAL prints the reprint slip, and any other value, including no match, prints
    ''' the itemised slip.
    ''' </summary>
    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If TxtStatus.Text.Trim = "" Then
            MessageBox.Show("Blank Record Printing not allowed !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If MessageBox.Show("Do You Want To Print Slip", "Sure", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        Call GET_PTS_GROUPCODE()
        SQL = "SELECT SHOP_OWNER FROM SHOP_MASTER WHERE SHOP_NAME='" & TxtOpticalShop.Text.Replace("'", "''") & "'"
        If ReturnQueryValue(ConOptical) = "HOSPITAL" Then
            printslip()
        Else
            PrintSlipContacare()
        End If

    End Sub

    ''' <summary>
    ''' Builds the itemised receipt as fixed-width text: header, an item block padded to a fixed
    ''' height, remark lines, two half-tax lines, then the total in figures and in words. It then
    ''' writes and runs a batch file that types the text to the printer.
    ''' </summary>
    Sub PrintSlipContacare()
        Dim fsReceipt As FileStream = Nothing
        Try
            ' CreateDirectory does nothing when the folder already exists.
            My.Computer.FileSystem.CreateDirectory(ReceiptFileDestination)
            fsReceipt = New FileStream(ReceiptFileDestination & "Receipt.txt", FileMode.Create, FileAccess.Write)
            Dim tw As New StreamWriter(fsReceipt)
            tw.WriteLine()
            tw.WriteLine()
            tw.WriteLine()
            tw.WriteLine()
            tw.WriteLine()

            tw.WriteLine("GSTIN: 23ABCDE1234F1Z5")
            tw.WriteLine("Order No.: " & TXTONO.Text.Trim)

            SQL = Space(6) & TxtRegNo.Text.Trim
            ' The registration number starts at column 7 and the server day at column 31; a number
            ' longer than 24 characters gives Space a negative count, which throws into the catch.
            SQL = SQL & Space(30 - SQL.Length) & ServerDate.Date

            tw.WriteLine(SQL)
            tw.WriteLine()
            tw.WriteLine(Space(6) & TxtPatientName.Text.Trim)
            tw.WriteLine(Space(29) & "(Duplicate)")

            tw.WriteLine()
            tw.WriteLine()
            tw.WriteLine()

            ' Starts at 1 and counts the item-block lines written, so the padding loop below can
            ' size the block.
            Dim LineUsed As Int16 = 1

            ' A fitted order prints one item; otherwise glass then frame print, each only when its
            ' type is set, numbered in that order.
            If TxtFitted.Text.Trim = "Yes" Then
                SQL = " 1."
                ' The item number is padded to 5 columns, the name takes up to 23, and the amount
                ' is right-aligned to end at column 37. Example: " 1." plus 2 spaces is 5, a
                ' 10-character name reaches 15, and amount 1200 gets 18 spaces, 37 in all. A
                ' longer name prints its first 23 characters alone, and the rest goes indented 5
                ' on the amount line.
                SQL = SQL & Space(5 - SQL.Length)
                If TxtFittedType.Text.Trim.Length > 23 Then
                    SQL = SQL & TxtFittedType.Text.Trim.Substring(0, 23)
                    tw.WriteLine(SQL)
                    LineUsed += 1
                    SQL = Space(5) & TxtFittedType.Text.Trim.Substring(23, TxtFittedType.Text.Trim.Length - 23)
                Else
                    SQL = SQL & TxtFittedType.Text.Trim
                End If
                SQL = SQL & Space(37 - SQL.Length - TxtFittedAmount.Text.Trim.Length) & TxtFittedAmount.Text.Trim
                tw.WriteLine(SQL)
                LineUsed += 1

                tw.WriteLine(Space(5) & "HSN Code:" & HSNCodeFitted & " Tax " & TaxFitted & "%")

                LineUsed += 1
            Else
                Dim ItemNo As Int16 = 1
                If TXTGT.Text.Trim <> "" Then
                    SQL = " " & ItemNo & "."
                    ItemNo += 1
                    SQL = SQL & Space(5 - SQL.Length)
                    ' " GLASS" is appended before the 23-character split, so it can land on the
                    ' wrapped line.
                    Dim Item As String = TXTGT.Text.Trim & " GLASS"
                    If Item.Length > 23 Then
                        SQL = SQL & Item.Substring(0, 23)
                        tw.WriteLine(SQL)
                        LineUsed += 1
                        SQL = Space(5) & Item.Substring(23, Item.Length - 23)
                    Else
                        SQL = SQL & Item
                    End If
                    SQL = SQL & Space(37 - SQL.Length - TXTGA.Text.Trim.Length) & TXTGA.Text.Trim
                    tw.WriteLine(SQL)
                    LineUsed += 1
                    Item = Nothing
                    tw.WriteLine(Space(5) & "HSN Code:" & HSNCodeGlass & " Tax " & TaxGlass & "%")

                    LineUsed += 1
                End If
                If TXTFT.Text.Trim <> "" Then
                    SQL = " " & ItemNo & "."
                    ItemNo += 1
                    SQL = SQL & Space(5 - SQL.Length)
                    If TXTFT.Text.Trim.Length > 23 Then
                        SQL = SQL & TXTFT.Text.Trim.Substring(0, 23)
                        tw.WriteLine(SQL)
                        LineUsed += 1
                        SQL = Space(5) & TXTFT.Text.Trim.Substring(23, TXTFT.Text.Trim.Length - 23)
                    Else
                        SQL = SQL & TXTFT.Text.Trim
                    End If
                    SQL = SQL & Space(37 - SQL.Length - TXTFA.Text.Trim.Length) & TXTFA.Text.Trim
                    tw.WriteLine(SQL)
                    LineUsed += 1

                    tw.WriteLine(Space(5) & "HSN Code:" & HSNCodeFrame & " Tax " & TaxFrame & "%")

                    LineUsed += 1

                End If
                ItemNo = 0
            End If

            ' Writes 12 minus LineUsed blank lines, so the item block is always 11 lines while the
            ' items fit in 11. A short fitted item leaves LineUsed at 3, so its 2 lines get 9
            ' blanks.
            For Jmp As Int16 = LineUsed To 11
                tw.WriteLine()
            Next
            LineUsed = 0


            ' The remark picks the two lines before the tax lines: PAID gives two blanks, FREE a
            ' blank and the authority, SUBSIDY the subsidy and the authority. Any other remark
            ' prints nothing there, so everything below moves up two lines.
            If TXTR.Text = "PAID" Then

                tw.WriteLine()
                tw.WriteLine()
            ElseIf TXTR.Text = "FREE" Then

                tw.WriteLine()
                tw.WriteLine("     FREE BY: " & TXTAUTH.Text.Trim)
            ElseIf TXTR.Text = "SUBSIDY" Then
                ' The subsidy is total minus actual, right-aligned in 9 characters after a label
                ' ending at column 28; a total of 1500 and actual of 1000 give 500, padded with 6
                ' spaces.
                tw.WriteLine(Space(28 - "Subsidy Amount: ".Length) & "Subsidy Amount: " & Space(9 - (CDbl(Trim(TXTTA.Text)) - CDbl(Trim(TXTAA.Text))).ToString.Length) & CDbl(Trim(TXTTA.Text)) - CDbl(Trim(TXTAA.Text)))
                tw.WriteLine("     Subsidy by: " & TXTAUTH.Text.Trim)
            End If

            ' Each tax line shows half of TxtTax, and Val gives 0 for blank text; a tax text of
            ' 120 gets 17 leading spaces and prints 60 on both lines.
            tw.WriteLine(Space(15 - TxtTax.Text.Length + "CGST ".Length) & "CGST             " & Val(TxtTax.Text) / 2)
            tw.WriteLine(Space(15 - TxtTax.Text.Length + "SGST ".Length) & "SGST             " & Val(TxtTax.Text) / 2)
            ' The actual amount is right-aligned to end at column 37 and then repeated in words.
            tw.WriteLine(Space(37 - TXTAA.Text.Length) & TXTAA.Text)
            tw.WriteLine(AmtInWord(TXTAA.Text))   ' DISPLAY AMOUNT IN WORDS
            tw.WriteLine()
            tw.WriteLine()
            tw.WriteLine()
            tw.WriteLine()

            ' Closing the writer flushes the text and closes the stream under it; the later
            ' fsReceipt.Close is a repeat close, which is allowed.
            tw.Close()

            fsReceipt.Close()
            Dim fsreceiptbat As New FileStream(ReceiptFileDestination & "Receipt.bat", FileMode.Create, FileAccess.Write)
            Dim tw1 As New StreamWriter(fsreceiptbat)
            ' The batch sends the receipt to the configured printer name through type's output
            ' redirection; Shell starts it without waiting.
            tw1.WriteLine("type " & ReceiptFileDestination & "Receipt.txt> " & OpticalReceiptPrinter)
            tw1.Close()

            fsreceiptbat.Close()
            Shell(ReceiptFileDestination & "Receipt.bat")

        Catch ex As Exception
            ' Closes the receipt file if it was opened, so a later print can recreate it.
            If fsReceipt IsNot Nothing Then fsReceipt.Close()
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reprint layout: token number, order and delivery date and time as trimmed by
    ''' UPDATEDELIVERIES, name, next of kin, address and actual amount. It overwrites the same
    ''' Receipt.txt and batch file as the itemised slip.
    ''' </summary>
    Private Sub printslip()
        Try
            My.Computer.FileSystem.CreateDirectory(ReceiptFileDestination)
            Dim fs As New FileStream(ReceiptFileDestination & "Receipt.txt", FileMode.Create, FileAccess.Write)
            Dim tw As New StreamWriter(fs)

            tw.WriteLine()
            tw.WriteLine(Space(35) & "REPRINT")
            tw.WriteLine()
            tw.WriteLine()

            tw.WriteLine()
            tw.WriteLine()

            tw.WriteLine(Space(15) & "Token No. : " & Trim(TXTONO.Text))
            tw.WriteLine()
            tw.WriteLine()
            tw.WriteLine("O Date     : " & Trim(TXTOD.Text) & "  O Time : " & Trim(TXTOT.Text))
            tw.WriteLine()

            tw.WriteLine("D Date     : " & Trim(TXTDD.Text) & "  D Time : " & Trim(TXTDT.Text))
            tw.WriteLine()

            tw.WriteLine()
            tw.WriteLine("Name       : " & Trim(TxtPatientName.Text))
            tw.WriteLine()
            tw.WriteLine("Next of Kin: " & Trim(TXTFN.Text))
            tw.WriteLine()
            tw.WriteLine("Address    : " & Trim(TXTV.Text) & "," & Trim(TXTT.Text) & ",")
            tw.WriteLine(Space(12) & Trim(TXTD.Text) & "," & Trim(TXTS.Text))
            tw.WriteLine()
            tw.WriteLine(Space(15) & "Opt. Dispensing")
            tw.WriteLine(Space(10) & "_______________________")
            tw.WriteLine(Space(20) & Trim(TXTAA.Text) & " /-")
            tw.WriteLine(Space(10) & "_______________________")
            tw.WriteLine()
            tw.WriteLine()
            tw.WriteLine()
            tw.WriteLine()

            tw.WriteLine()
            tw.WriteLine()
            tw.WriteLine()
            tw.WriteLine()
            tw.WriteLine()
            tw.WriteLine()
            tw.WriteLine()
            tw.Close()
            fs.Close()


            '--------------------------------------------------|
            '   Code For Printing The File                     |
            '--------------------------------------------------|
            Dim fs1 As New FileStream(ReceiptFileDestination & "Receipt.bat", FileMode.Create, FileAccess.Write)
            Dim tw1 As New StreamWriter(fs1)
            ' The same type-to-printer batch as the itemised slip, run without waiting.
            tw1.WriteLine("type " & ReceiptFileDestination & "Receipt.txt> " & OpticalReceiptPrinter)
            tw1.Close()
            fs1.Close()
            Shell(ReceiptFileDestination & "Receipt.bat")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub BtnGlassPrescription_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGlassPrescription.Click
        GlassPrescription.MdiParent = OpticalMDI
        GlassPrescription.Show()
        GlassPrescription.BringToFront()
    End Sub

    ''' <summary>
    ''' Without a configured receipt printer the form closes and the printer setting dialog opens
    ''' modally; disposing the dialog's default instance first makes VB create a fresh one for
    ''' ShowDialog.
    ''' </summary>
    Private Sub Delevary_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        OpticalReceiptPrinter = ReturnSoftwareSetting("[OPTICAL RECEIPT PRINTER]")
        If OpticalReceiptPrinter = "" Then
            Me.Close()
            PrinterSettingOption.Dispose()
            PrinterSettingOption.ShowDialog()
        End If
    End Sub

    Private Sub TXTONO_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXTONO.TextChanged

    End Sub
End Class
