' Looks up one optical order by order number and order date, shows its columns in bound boxes, and
' lets the operator mark it delivered, refunded or cancelled. Looking up an order number fills
' DATASET, builds a new DataView DV over it, rebinds every box, and then trims the date and time
' texts. Delivery updates the order row on its own. Refund and cancel each take two clicks: the
' first loads the reason and authority lists, and the second writes the status change, the stock
' return and a refund or cancel record in one transaction. The status shown in TxtStatus drives
' the checks, and the DTP1 day is the order date in every WHERE clause, so the boxes must still
' hold the loaded order when a write starts.
Imports System.Data.SqlClient
''' <summary>
''' Keeps the loaded order only in DV, DATASET and the box texts, so every write reads its values
''' back from the boxes rather than from the data rows.
''' </summary>
Public Class RefundOrder
    ''' <summary>
    ''' View over the OPTICAL_SHOP table in DATASET. Each lookup replaces it, so the BindingContext
    ''' hands out a fresh CurrencyManager for each new view.
    ''' </summary>
    Dim DV As DataView
    ''' <summary>
    ''' Lives as long as the form. Each lookup clears its rows and fills the OPTICAL_SHOP table
    ''' again, keeping the columns from the first fill.
    ''' </summary>
    Dim DATASET As New DataSet
    Public storestatus As Integer = 0
    ''' <summary>
    ''' Cuts the formatted date and time texts after binding. The date boxes keep characters 1 to 11
    ''' and the time boxes keep character 11 onward, so character 11 lands in both. For a
    ''' 22-character text made of a ten-character date, a space and a time like 10:15:30 AM, the
    ''' date box keeps the date plus the space, and the time box keeps the space plus the time,
    ''' which Trim ignores in the midnight test.
    ''' </summary>
    Private Sub UPDATEDELIVERIES()
        'FOR ORDER DATE
        Try
            ' An empty order date means no row was loaded, so the boxes are left as they are.
            If TXTOD.Text = "" Then
                Exit Sub
            End If
            Dim DD As String = ""
            Dim MM As String = ""
            Dim I As Integer = 0

            ' GetChar counts from 1 and throws when asked past the end of the text. A delivery
            ' date shorter than 11 characters, such as an empty one, therefore ends in the catch
            ' below with its message, and the time boxes stay untrimmed.
            For I = 1 To 11
                DD = DD & GetChar(TXTOD.Text, I)
                MM = MM & GetChar(TXTDD.Text, I)
            Next I
            TXTOD.Text = DD
            TXTDD.Text = MM
            '''FOR ORDER TIME
            DD = ""
            MM = ""
            ' When a time text is shorter than 11 characters, this loop runs zero times and the
            ' box ends up empty.
            For I = 11 To Len(TXTOT.Text)
                DD = DD & GetChar(TXTOT.Text, I)
            Next I
            TXTOT.Text = DD
            For I = 11 To Len(TXTDT.Text)
                MM = MM & GetChar(TXTDT.Text, I)
            Next I
            TXTDT.Text = MM
            ' A delivery time of exactly midnight is shown as an empty box.
            If Trim(TXTDT.Text) = "12:00:00 AM" Then
                TXTDT.Text = ""
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Binds each box's Text to one DV column. The four date and time columns are formatted with
    ''' the general "G" pattern, whose output UPDATEDELIVERIES then cuts. Add throws on a box that
    ''' still has a Text binding, so DATABINDINGCLEAR must run first; otherwise the catch reports
    ''' the error and the bindings after the failing one are never added.
    ''' </summary>
    Private Sub DATABIND()
        Try

            ' Btn_Save_Click refuses delivery while this box reads NO.
            TxtPrdComplete.DataBindings.Add("TEXT", DV, "PRD_COMPLETE")
            TextBox15.DataBindings.Add("TEXT", DV, "REG_NO")
            TextBox16.DataBindings.Add("TEXT", DV, "OPTICALSHOP")
            TXTPN.DataBindings.Add("text", DV, "PATIENT_NAME")
            TXTAA.DataBindings.Add("TEXT", DV, "ACTUAL_AMOUNT")
            Txt_SerNo.DataBindings.Add("TEXT", DV, "SER_NO_OP")
            TXTAUTH.DataBindings.Add("TEXT", DV, "AUTHORITY")
            TXTBA.DataBindings.Add("TEXT", DV, "BALANCE_AMOUNT")
            TXTDD.DataBindings.Add("TEXT", DV, "DELIVERY_DATE", True, DataSourceUpdateMode.OnValidation, Nothing, "G")
            TXTDT.DataBindings.Add("TEXT", DV, "DELIVERY_TIME", True, DataSourceUpdateMode.OnValidation, Nothing, "G")
            TXTFN.DataBindings.Add("TEXT", DV, "NEXT_OF_KIN")
            TXTFA.DataBindings.Add("TEXT", DV, "FRAME_AMOUNT")
            TXTFFA.DataBindings.Add("TEXT", DV, "FITTED_AMOUNT")
            TXTFFT.DataBindings.Add("TEXT", DV, "FITTED_TYPE")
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
            TXTF.DataBindings.Add("TEXT", DV, "FITTED")
            ' TxtStatus shows the OD column, the order status (ORDER, DELIVERY, REFUND or CANCEL
            ' in this form) that the save, refund-start and cancel-start buttons all test.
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

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Marks the loaded order delivered. The checks run in this order: not prepared, already
    ''' refunded or cancelled, confirmation, empty REG_NO or status, already DELIVERY. Only an order
    ''' that passes all of them reaches the UPDATE. Every path past the confirmation prompt,
    ''' including No, ends in BINDINGCLEAR, so the boxes are emptied but stay bound.
    ''' </summary>
    Private Sub Btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Save.Click
        If Trim(TxtPrdComplete.Text) = "NO" Then
            MessageBox.Show("Order is not Prepared", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else

            If (Trim(TxtStatus.Text) = "REFUND") Or (Trim(TxtStatus.Text) = "CANCEL") Then
                MessageBox.Show("DELIVERY FAILED", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Else

                Dim DSDEL As New DataSet
                If MessageBox.Show("You Want to Save Record", "Save Delivery", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    If TextBox15.Text = "" Then
                        MsgBox("RECORD SAVING FAILED")
                    ElseIf TxtStatus.Text = "" Then
                        MsgBox("RECORD SAVING FAILED")
                    Else
                        If TxtStatus.Text = "DELIVERY" Then
                            MessageBox.Show("RECORD IS CURRENTLY SAVED", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Else
                            ' The order is matched on the DTP1 day, written as year-month-day with
                            ' midnight, and month and day are not zero-padded. CInt needs TXTONO
                            ' to hold a whole number.
                            SQL = "UPDATE OPTICAL_SHOP SET D_USERCODE =@D_USERCODE,D_BALANCE =@D_BALANCE,BALANCE_AMOUNT=@BALANCE_AMOUNT,DELIVERY_DATE=@DELIVERY_DATE,OD=@OD WHERE ORDER_NO=" & CInt(TXTONO.Text) & " AND  ORDER_DATE=CONVERT(DATETIME,'" & DTP1.Value.Date.Year & "-" & DTP1.Value.Date.Month & "-" & DTP1.Value.Date.Day & " 12:00:00 AM',120)"
                            Dim CMD As New SqlCommand
                            CMD.Connection = ConOptical
                            CMD.CommandText = SQL
                            CMD.CommandType = CommandType.Text
                            CMD.Parameters.AddWithValue("@D_USERCODE", USERCODE).DbType = DbType.String
                            ' D_BALANCE keeps the balance still owed from TXTBA while
                            ' BALANCE_AMOUNT is set to 0, so after delivery the owed amount
                            ' survives only in D_BALANCE. TXTBA must hold a number for this
                            ' parameter to be built.
                            CMD.Parameters.AddWithValue("@D_BALANCE", CDbl(TXTBA.Text)).DbType = DbType.Double
                            CMD.Parameters.AddWithValue("@BALANCE_AMOUNT", 0).DbType = DbType.Double
                            CMD.Parameters.AddWithValue("@OD", "DELIVERY").DbType = DbType.String
                            CMD.Parameters.AddWithValue("@DELIVERY_DATE", Date.Today).DbType = DbType.DateTime
                            ' ExecuteNonQuery needs an open connection. The Close after the Try
                            ' runs whether or not the update failed, because the catch only shows
                            ' the message.
                            ConOptical.Open()
                            Try
                                CMD.ExecuteNonQuery()

                                MessageBox.Show("RECORD SUCCESSFULLY SAVED")
                            Catch ex As Exception
                                MsgBox(ex.Message)
                            End Try
                            ConOptical.Close()

                        End If


                        ' Runs after both the update and the already-DELIVERY message, so another
                        ' action on the same order needs it looked up again.
                        BINDINGCLEAR()

                    End If
                Else

                    BINDINGCLEAR()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Removes the Text binding from each box that DATABIND binds, leaving the text the boxes show.
    ''' TXTONO is not touched. This must run before DATABIND binds the boxes again.
    ''' </summary>
    Private Sub DATABINDINGCLEAR()
        TxtPrdComplete.DataBindings.Clear()
        TextBox15.DataBindings.Clear()
        TextBox16.DataBindings.Clear()
        TXTPN.DataBindings.Clear()
        TXTAA.DataBindings.Clear()
        TXTAUTH.DataBindings.Clear()
        TXTBA.DataBindings.Clear()
        TXTDD.DataBindings.Clear()
        TXTDT.DataBindings.Clear()
        TXTF.DataBindings.Clear()
        Txt_SerNo.DataBindings.Clear()
        TXTFA.DataBindings.Clear()
        TXTFFA.DataBindings.Clear()
        TXTFFT.DataBindings.Clear()
        TXTG.DataBindings.Clear()
        TXTFT.DataBindings.Clear()
        TXTGA.DataBindings.Clear()
        TXTGT.DataBindings.Clear()
        TXTOD.DataBindings.Clear()
        TXTOT.DataBindings.Clear()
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
        TXTF.DataBindings.Clear()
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
    End Sub

    ''' <summary>
    ''' Empties the text of the bound boxes and of TXTONO, but leaves the bindings and DV in place.
    ''' Afterwards a save stops at RECORD SAVING FAILED, and the refund and cancel start buttons ask
    ''' for an order number, until an order is looked up again.
    ''' </summary>
    Private Sub BINDINGCLEAR()
        TxtPrdComplete.Clear()
        TextBox15.Clear()
        TextBox16.Clear()
        TXTPN.Clear()
        TXTAA.Clear()
        TXTAUTH.Clear()
        TXTBA.Clear()
        TXTDD.Clear()
        TXTDT.Clear()
        TXTF.Clear()
        TXTFA.Clear()
        TXTFFA.Clear()
        TXTFFT.Clear()
        TXTG.Clear()
        TXTFT.Clear()
        TXTGA.Clear()
        Txt_SerNo.Clear()
        TXTGT.Clear()
        TXTOD.Clear()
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
        TXTF.Clear()
        TextBox15.Clear()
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
        TXTDISCOUNT.Clear()
        TxtStatus.Clear()
    End Sub

    ''' <summary>
    ''' Passes no transaction, so the cancel row is written by itself, with no status or stock
    ''' change beside it.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        INSERT_INTO_CANCEL()
    End Sub


    ''' <summary>
    ''' Closes the registration form when this one loads and puts the cursor in the order number
    ''' box; Button4_Click shows that form again.
    ''' </summary>
    Private Sub Delevary_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Patient_Registration.Close()
        TXTONO.Focus()
    End Sub

    ''' <summary>
    ''' Steps DV's CurrencyManager to the next row, which moves every bound box together.
    ''' CurrencyManager keeps Position within the row range, so stepping past the last row stays on
    ''' the last row. Does nothing while TXTPN is empty.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If TXTPN.Text = "" Then
            Exit Sub
        Else
            Try
                Dim CM As CurrencyManager
                CM = CType(Me.BindingContext.Item(DV), CurrencyManager)
                CM.Position += 1
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Mono validates every box when the form closes (.NET the active control only), and a
    ''' binding that DATABINDINGCLEAR removed still checks its box: after a refund or cancel the
    ''' emptied amount boxes refuse. The form closes all the same, as under .NET.
    ''' </summary>
    Private Sub RefundOrder_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        e.Cancel = False
    End Sub

    ''' <summary>
    ''' Focus moves in a fixed chain: Button4 to OrderCancel to TextBox15, and Btn_Save back to
    ''' TXTONO.
    ''' </summary>
    Private Sub Button4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button4.LostFocus
        OrderCancel.Focus()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Close()
        Patient_Registration.Show()
    End Sub

    ''' <summary>
    ''' Same as Button1_Click, but one row back. At the first row, Position stays at 0.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If TXTPN.Text = "" Then
            Exit Sub
        Else
            Try
                Dim CM As CurrencyManager
                CM = CType(Me.BindingContext.Item(DV), CurrencyManager)
                CM.Position -= 1
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Passes focus from Button5 on to Button4.
    ''' </summary>
    Private Sub Button5_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Button4.Focus()
    End Sub

    Private Sub OrderCancel_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles OrderCancel.LostFocus
        TextBox15.Focus()
    End Sub

    Private Sub Btn_Save_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Save.LostFocus
        TXTONO.Focus()
    End Sub
    ''' <summary>
    ''' First step of a refund. Unlike the cancel start in Button1_Click_1, it refuses an order
    ''' still at ORDER status, so only a status other than ORDER, REFUND, CANCEL or empty, such as
    ''' DELIVERY, gets through.
    ''' </summary>
    Private Sub OrderCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OrderCancel.Click
        Try
            If Trim(TXTONO.Text) = "" Then
                MessageBox.Show("Please Enter Order No", "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)
                TXTONO.Focus()
                Exit Sub
            End If

            If Trim(TxtStatus.Text) = "ORDER" Then
                MessageBox.Show("Please Firstly Done Delivery", "Done Delivery", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            If (Trim(TxtStatus.Text) = "REFUND") Or (Trim(TxtStatus.Text) = "CANCEL") Then
                MessageBox.Show("Order is Already " & Trim(TxtStatus.Text), "Failed", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            If Trim(TxtStatus.Text) = "" Then
                MessageBox.Show("Order Refunding Failed", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            Else
                If MessageBox.Show("You Want to Refund", "Alert", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    ' Refund mode: Btn_ReasonOk commits the refund and Button5, the cancel commit,
                    ' is turned off, so only one commit button is live. OrderCancel stays off
                    ' until Btn_ReasonOk turns it back on.
                    OrderCancel.Enabled = False
                    Btn_ReasonOk.Enabled = True
                    Cmb_Reason.Enabled = True
                    Cmb_RefundAuthority.Enabled = True
                    Button1.Enabled = True
                    Button5.Enabled = False
                    Cmb_Reason.Focus()
                    SQL = "SELECT REASON FROM CANCEL_REASON_MASTER WHERE ACTIVE='Y'"
                    ' Fill opens and closes the shared connection by itself when it finds it
                    ' closed, so these lookups need no Open.
                    Dim DAREASON As New SqlDataAdapter(SQL, ConOptical)
                    Dim DSREASON As New DataSet
                    DAREASON.Fill(DSREASON, "CANCEL_REASON_MASTER")
                    For Each DRREASON As DataRow In DSREASON.Tables("CANCEL_REASON_MASTER").Rows
                        Cmb_Reason.Items.Add(Trim(DRREASON("REASON")))
                    Next

                    SQL = "SELECT AUTHOR_NAME FROM AUTHORITY_MASTER WHERE ACTIVE='Y'"
                    DAREASON = New SqlDataAdapter(SQL, ConOptical)
                    ' Clear empties the rows of every table in the set. The authority rows then go
                    ' into a new AUTHORITY_MASTER table beside the emptied reason table.
                    DSREASON.Clear()
                    DAREASON.Fill(DSREASON, "AUTHORITY_MASTER")
                    For Each DRREASON As DataRow In DSREASON.Tables("AUTHORITY_MASTER").Rows
                        Cmb_RefundAuthority.Items.Add(Trim(DRREASON("AUTHOR_NAME")))
                    Next
                    Exit Sub

                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Gives back the stock issued for this order: it removes the ledger entries and adds one to
    ''' the fitted or frame balance, in the caller's transaction.
    ''' </summary>
    Private Sub UPDATESTORE(ByVal Tr As SqlTransaction)

        Try
            ' The ledger rows are deleted first. An error in the balance step below is thrown on to
            ' the caller, which rolls the delete back with its transaction. The shared connection
            ' must already be open, because this method never opens it.
            SQL = "DELETE FROM STOCK_LEDGER WHERE ORDER_NO=" & CInt(TXTONO.Text) & " AND  ISSUE_DATE=CONVERT(DATETIME,'" & DTP1.Value.Date.Year & "-" & DTP1.Value.Date.Month & "-" & DTP1.Value.Date.Day & " 12:00:00 AM',120)"
            Dim CMD As New SqlCommand
            CMD.Connection = ConOptical
            CMD.Transaction = Tr
            CMD.CommandText = SQL
            CMD.CommandType = CommandType.Text
            CMD.ExecuteNonQuery()

            'UPDATE STOCK BALANCE OF FRAME----------------------------------------------
            Dim BALCD As Integer = 0
            ' TXTF decides which stock row gets the item back. Yes picks ITEM_NAME FITTED with
            ' FITTED_TYPE as the article, and any other value picks FRAME with FRAME_TYPE.
            If TXTF.Text = "Yes" Then
                SQL = "SELECT BALANCE FROM STOCK_STATUS WHERE SHOP_NAME=@SHOP_NAME AND ITEM_NAME='FITTED' AND ARTICLE_NAME=@ARTICLE_NAME"
            Else
                SQL = "SELECT BALANCE FROM STOCK_STATUS WHERE SHOP_NAME=@SHOP_NAME AND ITEM_NAME='FRAME' AND ARTICLE_NAME=@ARTICLE_NAME"
            End If

            Dim DASSCD As New SqlDataAdapter(SQL, ConOptical)
            ' The select must join the caller's transaction, because SqlClient refuses a command
            ' on a connection with a pending local transaction unless the command's Transaction is
            ' set.
            DASSCD.SelectCommand.Transaction = Tr
            DASSCD.SelectCommand.Parameters.AddWithValue("@SHOP_NAME", TextBox16.Text)
            DASSCD.SelectCommand.Parameters.AddWithValue("@ARTICLE_NAME", If(TXTF.Text = "Yes", TXTFFT.Text, TXTFT.Text))
            Dim DSASSCD As New DataSet
            DSASSCD.Clear()
            DASSCD.Fill(DSASSCD, "STOCK_STATUS")
            ' Rows(0) needs a matching STOCK_STATUS row for this shop, item and article. With
            ' none, the exception goes to the caller, which rolls the ledger delete back.
            BALCD = DSASSCD.Tables("STOCK_STATUS").Rows(0).Item(0)
            ' The new balance goes into the statement as a literal: a read balance of 4 becomes
            ' BALANCE=5. CMD still holds the DELETE's connection and transaction and had no
            ' parameters, so the two added here are its only ones.
            If TXTF.Text = "Yes" Then
                SQL = "UPDATE STOCK_STATUS SET BALANCE=" & BALCD + 1 & " WHERE SHOP_NAME=@SHOP_NAME AND ITEM_NAME='FITTED' AND ARTICLE_NAME=@ARTICLE_NAME"
                CMD.Parameters.AddWithValue("@ARTICLE_NAME", TXTFFT.Text)
            Else
                ' A non-fitted order whose FRAME_TYPE reads NULL returns here with its ledger rows
                ' already deleted and no balance changed. That delete then commits along with the
                ' rest of the caller's work.
                If Trim(TXTFT.Text) = "NULL" Then
                    Exit Sub
                End If
                SQL = "UPDATE STOCK_STATUS SET BALANCE=" & BALCD + 1 & " WHERE SHOP_NAME=@SHOP_NAME AND ITEM_NAME='FRAME' AND ARTICLE_NAME=@ARTICLE_NAME"
                CMD.Parameters.AddWithValue("@ARTICLE_NAME", TXTFT.Text)
            End If
            CMD.Parameters.AddWithValue("@SHOP_NAME", TextBox16.Text)

            CMD.CommandText = SQL
            CMD.CommandType = CommandType.Text
            CMD.ExecuteNonQuery()
            'UPDATE STOCK BALANCE OF FRAME----------------------------------------------
        Catch ex As Exception
            ' Rethrows the same exception unchanged so that the caller's catch can roll back.
            Throw
        End Try


    End Sub
    ''' <summary>
    ''' Looks the order up when the key's hash equals the tested value. An empty order number clears
    ''' the boxes instead.
    ''' </summary>
    Private Sub TXTONO_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TXTONO.KeyPress
        If e.KeyChar.GetHashCode = 851981 Then
            If Trim(TXTONO.Text) = "" Then
                BINDINGCLEAR()
                Exit Sub
            End If

            Try
                ' ORDER_NO is sent as the box's text for the server to compare with the column.
                ' ORDER_DATE must equal the DTP1 day at midnight, so the picker must show the
                ' order's date before the lookup.
                SQL = "SELECT * FROM OPTICAL_SHOP WHERE ORDER_NO=@ORDER_NO AND  ORDER_DATE=CONVERT(DATETIME,'" & DTP1.Value.Date.Year & "-" & DTP1.Value.Date.Month & "-" & DTP1.Value.Date.Day & " 12:00:00 AM',120)"
                Dim DAPatientid As New SqlDataAdapter(SQL, ConOptical)
                DAPatientid.SelectCommand.Parameters.AddWithValue("@ORDER_NO", TXTONO.Text)
                ' Clearing the rows first keeps the new order's rows from being appended after the
                ' old ones.
                DATASET.Clear()
                DAPatientid.Fill(DATASET, "OPTICAL_SHOP")

                ' The order of these calls matters. Old bindings must go before DATABIND binds the
                ' boxes to the new view, and UPDATEDELIVERIES must follow DATABIND because it
                ' trims the texts the new bindings just wrote.
                DV = New DataView(DATASET.Tables("OPTICAL_SHOP"))
                DATABINDINGCLEAR()
                DATABIND()
                UPDATEDELIVERIES()

            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub
    Private Sub Btn_ReasonOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ReasonOk.Click
        ' The connection is opened before Try. An Exit Sub inside Try still runs Finally, so it is
        ' closed when validation fails. The status, the stock and the refund record are one
        ' transaction: an exception in any of them rolls all three back.
        ConOptical.Open()
        Dim Tr As SqlTransaction = ConOptical.BeginTransaction
        Try
            If Trim(Cmb_Reason.Text) = "" Then
                MessageBox.Show("Please Select Reason", "Reason Must", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Cmb_Reason.Focus()
                Exit Sub
            End If
            If Trim(Cmb_RefundAuthority.Text) = "" Then
                MessageBox.Show("Please Select Authority", "Authority Must", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Cmb_RefundAuthority.Focus()
                Exit Sub
            End If

            ' OrderCancel is turned back on before the update, so it is enabled again even if a
            ' later step fails.
            OrderCancel.Enabled = True
            SQL = "UPDATE OPTICAL_SHOP SET OD='REFUND' WHERE ORDER_NO=" & CInt(TXTONO.Text) & " AND  ORDER_DATE=CONVERT(DATETIME,'" & DTP1.Value.Date.Year & "-" & DTP1.Value.Date.Month & "-" & DTP1.Value.Date.Day & " 12:00:00 AM',120)"
            Dim CMD As New SqlCommand
            CMD.Connection = ConOptical
            CMD.Transaction = Tr
            CMD.CommandText = SQL
            CMD.CommandType = CommandType.Text
            Dim COUNT As Integer = 0

            COUNT = CMD.ExecuteNonQuery()
            ' Exactly one order row must match. With any other count, the stock step, the refund
            ' record, the Commit and the success message are all skipped.
            If COUNT = 1 Then

                ' The stock step is skipped only when both FRAME_TYPE and FITTED_TYPE read NULL.
                ' Otherwise UPDATESTORE chooses fitted or frame from TXTF.
                If Trim(TXTFT.Text) = "NULL" And Trim(TXTFFT.Text) = "NULL" Then
                Else
                    Call UPDATESTORE(Tr)
                End If


                ' REFUND reads the loaded boxes, so it must run before BINDINGCLEAR empties them.
                Call REFUND(Tr)
                Tr.Commit()
                Call BINDINGCLEAR()
                Call DATABINDINGCLEAR()
                MessageBox.Show("Successfully Optical Refunded", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Btn_ReasonOk.Enabled = False
                Button5.Enabled = False
                OrderCancel.Enabled = True
                Button1.Enabled = True
                Cmb_Reason.Enabled = False
                Cmb_RefundAuthority.Enabled = False
            End If

        Catch ex As Exception
            ' Commit and Rollback leave Connection as Nothing, so an exception thrown after Commit
            ' does not attempt a second rollback.
            If Tr.Connection IsNot Nothing Then Tr.Rollback()
            MsgBox(ex.Message)
        Finally
            ConOptical.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Writes one REFUND_DB row copied from the loaded order, plus the chosen reason and authority.
    ''' The shared connection must already be open, with the caller's transaction.
    ''' </summary>
    Private Sub REFUND(ByVal Tr As SqlTransaction)
        SQL = "INSERT INTO REFUND_DB(SHOP_NAME,PATIENT_NAME,GLASS_TYPE,FRAME_TYPE,FITTED_TYPE,GLASS_AMOUNT,FRAME_AMOUNT,FITTED_AMOUNT,TOTAL_AMOUNT,PREPAID_AMOUNT,ACTUAL_AMOUNT,REMARK,DISCOUNT,BALANCE_AMOUNT,REG_NO,SER_NO_OP,ORDER_DATE,ORDER_NO,REFUND_DATE,REFUND_AUTHORITY,REASON,OPERATOR_CODE) VALUES(@SHOP_NAME,@PATIENT_NAME,@GLASS_TYPE,@FRAME_TYPE,@FITTED_TYPE,@GLASS_AMOUNT,@FRAME_AMOUNT,@FITTED_AMOUNT,@TOTAL_AMOUNT,@PREPAID_AMOUNT,@ACTUAL_AMOUNT,@REMARK,@DISCOUNT,@BALANCE_AMOUNT,@REG_NO,@SER_NO_OP,@ORDER_DATE,@ORDER_NO,@REFUND_DATE,@REFUND_AUTHORITY,@REASON,@OPERATOR_CODE)"
        Dim CMDREFUND As New SqlCommand
        CMDREFUND.CommandText = SQL
        CMDREFUND.CommandType = CommandType.Text
        CMDREFUND.Connection = ConOptical
        CMDREFUND.Transaction = Tr
        CMDREFUND.Parameters.AddWithValue("@SHOP_NAME", Trim(TextBox16.Text)).DbType = DbType.String
        CMDREFUND.Parameters.AddWithValue("@PATIENT_NAME", Trim(TXTPN.Text)).DbType = DbType.String
        CMDREFUND.Parameters.AddWithValue("@GLASS_TYPE", Trim(TXTGT.Text)).DbType = DbType.String
        CMDREFUND.Parameters.AddWithValue("@FRAME_TYPE", Trim(TXTFT.Text)).DbType = DbType.String
        CMDREFUND.Parameters.AddWithValue("@FITTED_TYPE", Trim(TXTFFT.Text)).DbType = DbType.String
        ' Every amount box must hold a number, because CDbl throws on empty text. The caller's
        ' catch then rolls back the REFUND status and the stock, and reports the error.
        CMDREFUND.Parameters.AddWithValue("@GLASS_AMOUNT", CDbl(TXTGA.Text)).DbType = DbType.Double
        CMDREFUND.Parameters.AddWithValue("@FRAME_AMOUNT", CDbl(TXTFA.Text)).DbType = DbType.Double
        CMDREFUND.Parameters.AddWithValue("@FITTED_AMOUNT", CDbl(TXTFFA.Text)).DbType = DbType.Double
        CMDREFUND.Parameters.AddWithValue("@TOTAL_AMOUNT", CDbl(TXTTA.Text)).DbType = DbType.Double
        CMDREFUND.Parameters.AddWithValue("@PREPAID_AMOUNT", CDbl(TXTPA.Text)).DbType = DbType.Double
        CMDREFUND.Parameters.AddWithValue("@ACTUAL_AMOUNT", CDbl(TXTAA.Text)).DbType = DbType.Double
        CMDREFUND.Parameters.AddWithValue("@REMARK", Trim(TXTR.Text)).DbType = DbType.String
        CMDREFUND.Parameters.AddWithValue("@DISCOUNT", CDbl(TXTDISCOUNT.Text)).DbType = DbType.Double
        ' For an order delivered through Btn_Save_Click and then looked up again, BALANCE_AMOUNT
        ' was set to 0 at delivery. This copies 0, and the earlier balance stays only in
        ' D_BALANCE.
        CMDREFUND.Parameters.AddWithValue("@BALANCE_AMOUNT", CDbl(TXTBA.Text)).DbType = DbType.Double
        CMDREFUND.Parameters.AddWithValue("@REG_NO", Trim(TextBox15.Text)).DbType = DbType.String
        CMDREFUND.Parameters.AddWithValue("@SER_NO_OP", Trim(Txt_SerNo.Text)).DbType = DbType.String
        ' ORDER_DATE comes from the DTP1 day, the same date the lookup and the status update
        ' matched, not from TXTOD.
        CMDREFUND.Parameters.AddWithValue("@ORDER_DATE", DTP1.Value.Date).DbType = DbType.DateTime
        CMDREFUND.Parameters.AddWithValue("@ORDER_NO", CInt(Trim(TXTONO.Text))).DbType = DbType.Int32
        CMDREFUND.Parameters.AddWithValue("@REFUND_DATE", Date.Today).DbType = DbType.DateTime
        CMDREFUND.Parameters.AddWithValue("@REFUND_AUTHORITY", Trim(Cmb_RefundAuthority.Text)).DbType = DbType.String
        CMDREFUND.Parameters.AddWithValue("@REASON", Trim(Cmb_Reason.Text)).DbType = DbType.String
        CMDREFUND.Parameters.AddWithValue("@OPERATOR_CODE", USERCODE).DbType = DbType.String
        CMDREFUND.ExecuteNonQuery()

    End Sub

    ''' <summary>
    ''' First step of a cancel. Unlike the refund start, it lets an order at ORDER status through;
    ''' after the order number check, only REFUND, CANCEL or an empty status is stopped.
    ''' </summary>
    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            If Trim(TXTONO.Text) = "" Then
                MessageBox.Show("Please Enter Order No", "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)
                TXTONO.Focus()
                Exit Sub
            End If
            If (Trim(TxtStatus.Text) = "REFUND") Or (Trim(TxtStatus.Text) = "CANCEL") Then
                MessageBox.Show("Order is Already " & Trim(TxtStatus.Text), "Failed", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            If Trim(TxtStatus.Text) = "" Then
                MessageBox.Show("Order Canceling Failed", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            Else
                If MessageBox.Show("You Want to Cancel Order", "Alert", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    ' Cancel mode: Button5 commits the cancel and Btn_ReasonOk is turned off,
                    ' while Button1 stays off until Button5_Click_1 turns it back on. The reason
                    ' and authority lists are filled the same way as for a refund.
                    Button1.Enabled = False
                    Button5.Enabled = True
                    Btn_ReasonOk.Enabled = False
                    OrderCancel.Enabled = True
                    Cmb_Reason.Enabled = True
                    Cmb_RefundAuthority.Enabled = True
                    Cmb_Reason.Focus()
                    SQL = "SELECT REASON FROM CANCEL_REASON_MASTER WHERE ACTIVE='Y'"
                    Dim DAREASON As New SqlDataAdapter(SQL, ConOptical)
                    Dim DSREASON As New DataSet
                    DAREASON.Fill(DSREASON, "CANCEL_REASON_MASTER")
                    For Each DRREASON As DataRow In DSREASON.Tables("CANCEL_REASON_MASTER").Rows
                        Cmb_Reason.Items.Add(Trim(DRREASON("REASON")))
                    Next

                    SQL = "SELECT AUTHOR_NAME FROM AUTHORITY_MASTER WHERE ACTIVE='Y'"
                    DAREASON = New SqlDataAdapter(SQL, ConOptical)
                    DSREASON.Clear()
                    DAREASON.Fill(DSREASON, "AUTHORITY_MASTER")
                    For Each DRREASON As DataRow In DSREASON.Tables("AUTHORITY_MASTER").Rows
                        Cmb_RefundAuthority.Items.Add(Trim(DRREASON("AUTHOR_NAME")))
                    Next
                    Exit Sub

                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub Button5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' As in Btn_ReasonOk_Click, Finally closes this connection even when validation leaves
        ' through Exit Sub, and the status, the stock and the cancel record are one transaction.
        ConOptical.Open()
        Dim Tr As SqlTransaction = ConOptical.BeginTransaction
        Try
            If Trim(Cmb_Reason.Text) = "" Then
                MessageBox.Show("Please Select Reason", "Reason Must", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Cmb_Reason.Focus()
                Exit Sub
            End If
            If Trim(Cmb_RefundAuthority.Text) = "" Then
                MessageBox.Show("Please Select Authority", "Authority Must", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Cmb_RefundAuthority.Focus()
                Exit Sub
            End If

            ' Button1 is turned back on before the update runs, whatever the outcome.
            Button1.Enabled = True
            SQL = "UPDATE OPTICAL_SHOP SET OD='CANCEL' WHERE ORDER_NO=" & CInt(TXTONO.Text) & " AND  ORDER_DATE=CONVERT(DATETIME,'" & DTP1.Value.Date.Year & "-" & DTP1.Value.Date.Month & "-" & DTP1.Value.Date.Day & " 12:00:00 AM',120)"
            Dim CMD As New SqlCommand
            CMD.Connection = ConOptical
            CMD.Transaction = Tr
            CMD.CommandText = SQL
            CMD.CommandType = CommandType.Text
            Dim COUNT As Integer = 0

            COUNT = CMD.ExecuteNonQuery()
            ' As with the refund, only a single matched row leads on to the stock step, the cancel
            ' record and the Commit.
            If COUNT = 1 Then

                If Trim(TXTFT.Text) = "NULL" And Trim(TXTFFT.Text) = "NULL" Then
                Else
                    Call UPDATESTORE(Tr)
                End If


                ' Receiving Tr here makes the cancel row commit or roll back together with the
                ' status change and the stock return.
                Call INSERT_INTO_CANCEL(Tr)
                Tr.Commit()
                Call BINDINGCLEAR()
                Call DATABINDINGCLEAR()
                MessageBox.Show("Successfully Order Cancel", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Btn_ReasonOk.Enabled = False
                Button5.Enabled = False
                OrderCancel.Enabled = True
                Button1.Enabled = True
                Cmb_Reason.Enabled = False
                Cmb_RefundAuthority.Enabled = False
            End If

        Catch ex As Exception
            If Tr.Connection IsNot Nothing Then Tr.Rollback()
            MsgBox(ex.Message)
        Finally
            ConOptical.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Records the cancel date, the order key, the reason, the authority and the operator. The
    ''' caller must have opened the connection (and may pass its transaction).
    ''' </summary>
    Private Sub INSERT_INTO_CANCEL(Optional ByVal Tr As SqlTransaction = Nothing)
        ' The order number is written into the statement text as a whole number from CInt, so
        ' TXTONO must parse; the other values go in as parameters.
        SQL = "INSERT INTO CANCEL_MASTER(CANCEL_DATE,ORDER_DATE,ORDER_NO,REASON,AUTHORITY,OPERATOR_CODE) VALUES(@CANCEL_DATE,@ORDER_DATE," & CInt(Trim(TXTONO.Text)) & ",@REASON,@AUTHORITY,@OPERATOR_CODE)"
        Dim CMDCANCEL As New SqlCommand
        CMDCANCEL.Connection = ConOptical
        CMDCANCEL.Transaction = Tr
        CMDCANCEL.CommandText = SQL
        CMDCANCEL.CommandType = CommandType.Text
        ' DbType.Date sends only the day, so the cancel date is today's date and the order date is
        ' the DTP1 day.
        CMDCANCEL.Parameters.AddWithValue("@CANCEL_DATE", Date.Today).DbType = DbType.Date
        CMDCANCEL.Parameters.AddWithValue("@ORDER_DATE", DTP1.Value.Date).DbType = DbType.Date
        ' These three values get their SQL type from AddWithValue, which infers it from the .NET
        ' string values.
        CMDCANCEL.Parameters.AddWithValue("@REASON", Trim(Cmb_Reason.Text))
        CMDCANCEL.Parameters.AddWithValue("@AUTHORITY", Trim(Cmb_RefundAuthority.Text))
        CMDCANCEL.Parameters.AddWithValue("@OPERATOR_CODE", USERCODE)
        CMDCANCEL.ExecuteNonQuery()
    End Sub

End Class
