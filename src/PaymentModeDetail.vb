''' <summary>
''' Finds the payment-mode code for a receipt's mode description, builds the query for that mode,
''' binds the result to the grid and then shows the form modally. GetPaymentModeCode leaves the code
''' in the shared Temp variable, which GetMixPaymentModeDetail reads right after calling it, and
''' each query is placed in the shared SQL variable before ReturnQueryValue or DSGlobalRowsLoad is
''' called. For code PC008 the grid gets a first-mode row and a second-mode row, with blank rows
''' added under any PC002 or PC006 mode and later filled with that mode's card or corporate details.
''' An unknown code or an empty result returns without showing the form.
''' </summary>
Public Class PaymentModeDetail

    Private Sub TSExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSExit.Click
        Me.Close()
    End Sub

    Private Sub PaymentModeDetail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Quotes in the description are doubled so it can sit inside the SQL string literal; the
    ''' matching code is left in Temp for the caller rather than returned.
    ''' </summary>
    Sub GetPaymentModeCode(ByVal PaymentMode As String)

        SQL = "SELECT PAYMODE_CODE FROM MODE_OF_PAYMENT WHERE DESCRIPTION='" & Replace(PaymentMode, "'", "''") & "'"
        Temp = ReturnQueryValue(ConSNC)

    End Sub

    Public Sub GetMixPaymentModeDetail(ByVal PaymentMode As String, ByVal MRNo As String, ByVal IPA_NO As String, ByVal ReceiptNo As String)

        ' Doubling single quotes keeps an apostrophe in any of these keys from ending the literal
        ' in the queries built below; PaymentMode is escaped inside GetPaymentModeCode instead.
        MRNo = Replace(MRNo, "'", "''")
        IPA_NO = Replace(IPA_NO, "'", "''")
        ReceiptNo = Replace(ReceiptNo, "'", "''")

        ' Unbinding first means an earlier receipt's rows are not left in the grid when this call
        ' exits early.
        DGVPaymentDetail.DataSource = Nothing
        GetPaymentModeCode(PaymentMode)
        If Temp = "PC008" Then
            ' Two SELECT statements go in one batch, so the load yields two tables: Tables(0)
            ' holds the first mode with twelve columns, and Tables(1) holds the second mode's
            ' description, amount and code.
            SQL = "SELECT 'Ist :' AS PAY_MODE,P.MR_NO,P.PATIENT_NAME,M.IPA_NO,M.INVOICE_NO,M.RECEIPT_NO,CAST(M.DATE AS VARCHAR) AS DATE,S.CATEGORY_DESCRIPTION AS PAYMENT_TYPE,MP.DESCRIPTION AS PAYMENT_MODE,M.FIRST_MODE_AMOUNT AS AMOUNT,O.OPERATOR_NAME AS CASHIER_NAME,M.FIRST_PAYMENT_MODE FROM MIX_PAYMENT_MODE_DETAIL M,PATIENT_REGISTRATION_MASTER P,SERVICE_CATEGORY S,MODE_OF_PAYMENT MP,OPERATOR_MASTER O WHERE M.MR_NO=P.MR_NO AND M.PAYMENT_TYPE_CODE=S.CATEGORY_CODE AND M.FIRST_PAYMENT_MODE=MP.PAYMODE_CODE AND O.OPERATOR_CODE=M.LOGIN_CODE AND M.MR_NO='" & MRNo & "' AND M.IPA_NO='" & IPA_NO & "' AND M.RECEIPT_NO='" & ReceiptNo & "' "
            SQL = SQL & "SELECT MP.DESCRIPTION,M.SECOND_MODE_AMOUNT,M.SECOND_PAYMENT_MODE FROM MIX_PAYMENT_MODE_DETAIL M,MODE_OF_PAYMENT MP WHERE M.SECOND_PAYMENT_MODE=MP.PAYMODE_CODE AND M.MR_NO='" & MRNo & "' AND M.IPA_NO='" & IPA_NO & "' AND M.RECEIPT_NO='" & ReceiptNo & "' "
        ElseIf Temp = "PC002" Then
            SQL = "SELECT P.MR_NO,P.PATIENT_NAME,C.IPA_NO,C.INVOICE_NO,C.RECEIPT_NO,CONVERT(VARCHAR(11),C.DATE,113) AS DATE,S.CATEGORY_DESCRIPTION AS PAYMENT_TYPE,C.TID,C.TOTAL_AMOUNT,C.SUBSIDY_AMOUNT,C.TRANSACTION_PERCENT + ' %' AS TRANSACTION_PERCENT,C.TRANSACTION_CHARGE,C.NET_CREDIT_AMOUNT,O.OPERATOR_NAME AS CASHIER_NAME FROM CREDIT_CARD_PAYMENT_DETAIL C,PATIENT_REGISTRATION_MASTER P,SERVICE_CATEGORY S,OPERATOR_MASTER O WHERE C.MR_NO=P.MR_NO And C.PAYMENT_TYPE_CODE=S.CATEGORY_CODE AND O.OPERATOR_CODE=C.LOGIN_CODE AND C.MR_NO='" & MRNo & "' AND C.IPA_NO='" & IPA_NO & "' AND C.RECEIPT_NO='" & ReceiptNo & "' "
        ElseIf Temp = "PC006" Then
            SQL = "SELECT P.MR_NO,P.PATIENT_NAME,C.IPA_NO,C.INVOICE_NO,C.RECEIPT_NO,CONVERT(VARCHAR(11),C.DATE,113) AS DATE,CM.CORPORATE_NAME,S.CATEGORY_DESCRIPTION AS PAYMENT_TYPE,C.TOTAL_AMOUNT,C.SUBSIDY_AMOUNT,O.OPERATOR_NAME AS CASHIER_NAME FROM CORPORATE_PAYMENT_DETAIL C,PATIENT_REGISTRATION_MASTER P,SERVICE_CATEGORY S,OPERATOR_MASTER O,CORPORATE_MASTER CM WHERE C.MR_NO=P.MR_NO AND C.CORPORATE_PAYMENT_TYPE_CODE=S.CATEGORY_CODE AND O.OPERATOR_CODE=C.LOGIN_CODE AND CM.CORPORATE_CODE=C.CORPORATE_CODE AND C.MR_NO='" & MRNo & "' AND C.IPA_NO='" & IPA_NO & "' AND C.RECEIPT_NO='" & ReceiptNo & "' "
        Else
            ' Any other code leaves the method without loading data or showing the form.
            Exit Sub
        End If

        MDIEHMS.TSSLblWorking.Visible = True
        ' The strip is refreshed so the working label is painted before the load blocks the UI
        ' thread.
        MDIEHMS.StatusStrip.Refresh()

        DSGlobalRowsLoad(ConSNC)
        ' With no matching rows the label is hidden again and the dialog is never shown.
        If DSGlobal.Tables(0).Rows.Count = 0 Then
            MDIEHMS.TSSLblWorking.Visible = False
            Exit Sub
        End If

        If Temp = "PC008" Then
            ' A blank row right under a PC002 or PC006 first mode reserves row 1 for that mode's
            ' details, filled further down.
            If DSGlobal.Tables(0).Rows(0).Item("FIRST_PAYMENT_MODE").ToString() = "PC002" Or DSGlobal.Tables(0).Rows(0).Item("FIRST_PAYMENT_MODE").ToString() = "PC006" Then
                DSGlobal.Tables(0).Rows.Add()
            End If
            DSGlobal.Tables(0).Rows.Add()
            ' The twelve values line up by position with the first query's columns, so the second
            ' mode's code lands in the FIRST_PAYMENT_MODE column. Example: first PC002, second
            ' PC006 gives rows 0 first, 1 details, 2 separator, 3 second, 4 details.
            DSGlobal.Tables(0).Rows.Add("IInd :", "", "", "", "", "", "", "", DSGlobal.Tables(1).Rows(0).Item("DESCRIPTION").ToString(), DSGlobal.Tables(1).Rows(0).Item("SECOND_MODE_AMOUNT").ToString(), "", DSGlobal.Tables(1).Rows(0).Item("SECOND_PAYMENT_MODE").ToString())
            If DSGlobal.Tables(1).Rows(0).Item("SECOND_PAYMENT_MODE").ToString() = "PC002" Or DSGlobal.Tables(1).Rows(0).Item("SECOND_PAYMENT_MODE").ToString() = "PC006" Then
                DSGlobal.Tables(0).Rows.Add()
            End If
        End If
        DGVPaymentDetail.DataSource = DSGlobal.Tables(0)
        If Temp = "PC008" Then
            ' Details go straight into grid cells 5 to 8 of row 1, which sit under the receipt,
            ' date, type and mode columns.
            If DGVPaymentDetail.Rows(0).Cells("FIRST_PAYMENT_MODE").Value.ToString() = "PC002" Then
                SQL = "SELECT TID,TRANSACTION_PERCENT,TRANSACTION_CHARGE,NET_CREDIT_AMOUNT FROM CREDIT_CARD_PAYMENT_DETAIL WHERE MR_NO='" & MRNo & "' AND IPA_NO='" & IPA_NO & "' AND RECEIPT_NO='" & ReceiptNo & "' "
                DSGlobalRowsLoad(ConSNC)
                If DSGlobal.Tables(0).Rows.Count <> 0 Then
                    DGVPaymentDetail.Rows(1).Cells(5).Value = "TID: " & DSGlobal.Tables(0).Rows(0).Item("TID").ToString()
                    DGVPaymentDetail.Rows(1).Cells(6).Value = "Transaction %: " & DSGlobal.Tables(0).Rows(0).Item("TRANSACTION_PERCENT").ToString()
                    DGVPaymentDetail.Rows(1).Cells(7).Value = "Transaction Charge: Rs. " & DSGlobal.Tables(0).Rows(0).Item("TRANSACTION_CHARGE").ToString()
                    DGVPaymentDetail.Rows(1).Cells(8).Value = "Net Credit Amount: Rs. " & DSGlobal.Tables(0).Rows(0).Item("NET_CREDIT_AMOUNT").ToString()
                End If
            ElseIf DGVPaymentDetail.Rows(0).Cells("FIRST_PAYMENT_MODE").Value.ToString() = "PC006" Then
                SQL = "SELECT CORPORATE_NAME FROM CORPORATE_MASTER WHERE CORPORATE_CODE=(SELECT CORPORATE_CODE FROM CORPORATE_PAYMENT_DETAIL WHERE MR_NO='" & MRNo & "' AND IPA_NO='" & IPA_NO & "' AND RECEIPT_NO='" & ReceiptNo & "')"
                DSGlobalRowsLoad(ConSNC)
                If DSGlobal.Tables(0).Rows.Count <> 0 Then
                    DGVPaymentDetail.Rows(1).Cells(6).Value = "Corporate Name: "
                    DGVPaymentDetail.Rows(1).Cells(7).Value = DSGlobal.Tables(0).Rows(0).Item("CORPORATE_NAME").ToString
                End If
            End If
            ' A blank last row exists only if one was added after the second-mode row; a blank
            ' cell reads as an empty string, while the second-mode row itself starts with "IInd
            ' :". The row above it, Count - 2, is the second-mode row, whose FIRST_PAYMENT_MODE
            ' cell holds the second mode's code.
            If DGVPaymentDetail.Rows(DGVPaymentDetail.Rows.Count - 1).Cells(0).Value.ToString().Trim() = "" Then
                If DGVPaymentDetail.Rows(DGVPaymentDetail.Rows.Count - 2).Cells("FIRST_PAYMENT_MODE").Value.ToString() = "PC002" Then
                    SQL = "SELECT TID,TRANSACTION_PERCENT,TRANSACTION_CHARGE,NET_CREDIT_AMOUNT FROM CREDIT_CARD_PAYMENT_DETAIL WHERE MR_NO='" & MRNo & "' AND IPA_NO='" & IPA_NO & "' AND RECEIPT_NO='" & ReceiptNo & "' "
                    DSGlobalRowsLoad(ConSNC)
                    If DSGlobal.Tables(0).Rows.Count <> 0 Then
                        DGVPaymentDetail.Rows(DGVPaymentDetail.Rows.Count - 1).Cells(5).Value = "TID: " & DSGlobal.Tables(0).Rows(0).Item("TID").ToString()
                        DGVPaymentDetail.Rows(DGVPaymentDetail.Rows.Count - 1).Cells(6).Value = "Transaction %: " & DSGlobal.Tables(0).Rows(0).Item("TRANSACTION_PERCENT").ToString()
                        DGVPaymentDetail.Rows(DGVPaymentDetail.Rows.Count - 1).Cells(7).Value = "Transaction Charge: Rs. " & DSGlobal.Tables(0).Rows(0).Item("TRANSACTION_CHARGE").ToString()
                        DGVPaymentDetail.Rows(DGVPaymentDetail.Rows.Count - 1).Cells(8).Value = "Net Credit Amount: Rs. " & DSGlobal.Tables(0).Rows(0).Item("NET_CREDIT_AMOUNT").ToString()
                    End If
                ElseIf DGVPaymentDetail.Rows(DGVPaymentDetail.Rows.Count - 2).Cells("FIRST_PAYMENT_MODE").Value.ToString() = "PC006" Then
                    SQL = "SELECT CORPORATE_NAME FROM CORPORATE_MASTER WHERE CORPORATE_CODE=(SELECT CORPORATE_CODE FROM CORPORATE_PAYMENT_DETAIL WHERE MR_NO='" & MRNo & "' AND IPA_NO='" & IPA_NO & "' AND RECEIPT_NO='" & ReceiptNo & "')"
                    DSGlobalRowsLoad(ConSNC)
                    If DSGlobal.Tables(0).Rows.Count <> 0 Then
                        DGVPaymentDetail.Rows(DGVPaymentDetail.Rows.Count - 1).Cells(6).Value = "Corporate Name: "
                        DGVPaymentDetail.Rows(DGVPaymentDetail.Rows.Count - 1).Cells(7).Value = DSGlobal.Tables(0).Rows(0).Item("CORPORATE_NAME").ToString
                    End If
                End If
            End If
            ' The code column is hidden only after the lookups above, since they read it from the
            ' grid.
            DGVPaymentDetail.Columns("FIRST_PAYMENT_MODE").Visible = False
        End If

        MDIEHMS.TSSLblWorking.Visible = False
        ' ShowDialog is reached only after data is bound and decorated, so callers open the form
        ' through this method instead of showing it directly.
        Me.ShowDialog()

    End Sub

End Class
