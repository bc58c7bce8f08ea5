' Prepares the new registration form when it loads. It fills lookup data sets, applies master
' settings, shows the operator's collection for the server's current day on the parent window's
' toolbar, sets up a web proxy, reads front-end control parameters, and applies the user's reprint
' and category authorities. Most queries share the SQL field and the ConSNC connection, used
' either by ReturnQueryValue right after SQL is assigned or by a SqlDataAdapter built from it, so
' each assignment must stay directly before its use. Queries for one user bind USERCODE as a
' parameter, and ClearData runs last, after every setting is applied.
Imports System.Data.SqlClient
Imports System.Net         'For internet settings
Imports System.Net.Mail
Partial Public Class NewPtsRegistration
    Inherits System.Windows.Forms.Form

    Private Sub NewPtsRegistration_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Gives the referral grid one blank row before any other loading happens.
        DGVCampReferralValue.Rows.Add()
        LoadAddressDetails()
        MasterSetting()
        ' Uses the date part of ServerDate as it stands at this point; UserCollection, called
        ' next, reloads ServerDate from the database server.
        DTPDOB.Value = ServerDate.Date
        UserCollection()
        ReprintAuthority()
        Me.Text = Me.Text + " | " + ServerDate
        NetLogin()
        ' Built after NetLogin, so it uses the proxy address, port and network credentials held at
        ' that point.
        proxy = New WebProxy(ProxyIP, ProxyPort)
        proxy.Credentials = New System.Net.NetworkCredential(NetUserName, NetPassword)

        ' Each control value is read by setting SQL and then calling ReturnQueryValue on the
        ' shared connection, filling SMSPrefix, SMS and BeforCampDays in turn.
        SQL = "SELECT CONTROL_VALUE FROM FRONT_END_CONTROL_PARAMETERS WHERE FEPCONTROL_CODE='NRSMSP'"
        SMSPrefix = ReturnQueryValue(ConSNC)
        SQL = "SELECT CONTROL_VALUE FROM FRONT_END_CONTROL_PARAMETERS WHERE FEPCONTROL_CODE='NRSMS'"
        SMS = ReturnQueryValue(ConSNC)

        SQL = "SELECT CONTROL_VALUE FROM FRONT_END_CONTROL_PARAMETERS WHERE FEPCONTROL_CODE='ABCDE'"
        BeforCampDays = ReturnQueryValue(ConSNC)
        SQL = "SELECT AUTHORITY FROM AUTHORITY_SETTING_EHMS WHERE MODULE='REG CATEGORY' AND USER_CODE=@USERCODE"
        Dim ADPCategory As New SqlDataAdapter(SQL, ConSNC)
        ' If(USERCODE, "") binds an empty string when USERCODE is Nothing, because SqlClient does
        ' not send a parameter whose value is Nothing and the query would then fail.
        ADPCategory.SelectCommand.Parameters.AddWithValue("@USERCODE", If(USERCODE, ""))
        Dim DTCategory As New DataTable
        ADPCategory.Fill(DTCategory)
        ' Only the first row's AUTHORITY is used; with no row, Temp becomes empty.
        If DTCategory.Rows.Count > 0 Then
            Temp = DTCategory.Rows(0)(0).ToString
        Else
            Temp = ""
        End If
        ADPCategory = Nothing
        ' A category authority locks the combo to that value; without one, the user may pick any
        ' category.
        If Temp <> "" Then
            CmbPatientCategory.SelectedValue = Temp
            CmbPatientCategory.Enabled = False
        Else
            CmbPatientCategory.Enabled = True
        End If
        ClearData()
    End Sub
    Sub ReprintAuthority()
        ' Any matching row grants reprint; the selected columns are never read, only the row
        ' count.
        SQL = "SELECT * FROM AUTHORITY_SETTING_EHMS WHERE USER_CODE=@USERCODE AND AUTHORITY='REPRINT' AND MODULE='REGISTRATION'"
        Dim ADPReprint As New SqlDataAdapter(SQL, ConSNC)
        ADPReprint.SelectCommand.Parameters.AddWithValue("@USERCODE", If(USERCODE, ""))
        Dim DSReprint As New DataSet
        ADPReprint.Fill(DSReprint)
        ' Tables(0) exists even when no rows match, because the query still returns an empty
        ' result set.
        If DSReprint.Tables(0).Rows.Count = 0 Then
            BtnReprint.Enabled = False
        Else
            BtnReprint.Enabled = True
        End If
    End Sub
    Sub UserCollection()
        MDIEHMS.TSCollection.Visible = True
        MDIEHMS.TSCollectionLabel.Visible = True
        SQL = "SELECT GETDATE()"
        ' Takes the day from the database server's clock, not the client's, so every day window
        ' below follows server time.
        ServerDate = CDate(ReturnQueryValue(ConSNC)).Date


        ' The eight SELECTs are joined into one batch, and each ends with a space so the next
        ' statement stays separate. Dates go in as MM/dd/yyyy literals, and ranges run from the
        ' day up to, but not including, the next day, which covers the whole day whatever time
        ' part DATE holds.
        SQL = "SELECT SUM(FEES_PAID) AS REGISTRATION_AMOUNT FROM CASH_PAID WHERE MODULE_CODE='MOD1' AND OPERATOR_CODE=@USERCODE " & _
                "AND DATE='" & ServerDate.ToString("MM/dd/yyyy") & "' "
        SQL = SQL & "SELECT SUM(AMOUNT) AS BILLING_AMOUNT FROM CASH_DETAIL_MASTER WHERE CATEGORY_CODE IN ('CATC001','CATC003') AND PAYMENT_MODE='PC001'" & _
                "AND USER_CODE=@USERCODE AND DATE='" & ServerDate.ToString("MM/dd/yyyy") & "' AND BILL_STATUS<>'CANCEL' "
        SQL = SQL & "SELECT SUM(SUBSIDY_AMOUNT) AS SUBSIDY_AMOUNT FROM CASH_PAYMENT_DETAIL WHERE CATEGORY_CODE='CATC003' AND PAYMENT_MODE='PC001'" & _
                " AND DATE='" & ServerDate.ToString("MM/dd/yyyy") & "' AND RECEIPT_NO NOT IN (SELECT RECEIPT_NO FROM BILL_STATUS_MASTER WHERE BILL_MODE='CANCEL'" & _
                " AND DATE >= '" & ServerDate.ToString("MM/dd/yyyy") & "' AND DATE < '" & ServerDate.AddDays(1).ToString("MM/dd/yyyy") & "') " & _
                "AND RECEIPT_NO IN (SELECT RECEIPT_NO FROM CASH_DETAIL_MASTER WHERE CATEGORY_CODE='CATC003' AND USER_CODE=@USERCODE AND DATE='" & ServerDate.ToString("MM/dd/yyyy") & "') "
        ' A constant zero result set keeps the positions of the later result sets fixed.
        SQL = SQL & "SELECT 0 AS ADM_AMOUNT "
        SQL = SQL & "SELECT SUM(REFUND_AMOUNT) AS REFUND_AMOUNT FROM BILL_STATUS_MASTER WHERE BILL_MODE='REFUND' AND DATE >= '" & ServerDate.ToString("MM/dd/yyyy") & "' " & _
                    "AND DATE < '" & ServerDate.AddDays(1).ToString("MM/dd/yyyy") & "' AND CASHIER_CODE=@USERCODE AND REFUND_MODE='PC001' "
        SQL = SQL & "SELECT SUM(M.FIRST_MODE_AMOUNT) AS FIRST_MODE_AMOUNT
        FROM MIX_PAYMENT_MODE_DETAIL M
        WHERE M.FIRST_PAYMENT_MODE='PC001' 
        AND M.DATE >= '" & ServerDate.ToString("MM/dd/yyyy") & "' AND M.DATE < '" & ServerDate.AddDays(1).ToString("MM/dd/yyyy") & "' AND M.LOGIN_CODE=@USERCODE AND M.RECEIPT_NO NOT IN (SELECT RECEIPT_NO FROM BILL_STATUS_MASTER WHERE BILL_MODE='CANCEL'" & _
                " AND DATE >= '" & ServerDate.ToString("MM/dd/yyyy") & "' AND DATE < '" & ServerDate.AddDays(1).ToString("MM/dd/yyyy") & "') "
        SQL = SQL & "SELECT SUM(M.SECOND_MODE_AMOUNT) AS SECOND_MODE_AMOUNT
        FROM MIX_PAYMENT_MODE_DETAIL M
        WHERE M.SECOND_PAYMENT_MODE='PC001' 
        AND M.DATE >= '" & ServerDate.ToString("MM/dd/yyyy") & "' AND M.DATE < '" & ServerDate.AddDays(1).ToString("MM/dd/yyyy") & "' AND M.LOGIN_CODE=@USERCODE AND M.RECEIPT_NO NOT IN (SELECT RECEIPT_NO FROM BILL_STATUS_MASTER WHERE BILL_MODE='CANCEL'" & _
                " AND DATE >= '" & ServerDate.ToString("MM/dd/yyyy") & "' AND DATE < '" & ServerDate.AddDays(1).ToString("MM/dd/yyyy") & "') "
        SQL = SQL & "SELECT SUM(C.AMOUNT) AS ADM_AMOUNT 
        FROM CASH_DETAIL_MASTER C,MIX_PAYMENT_MODE_DETAIL M
        WHERE C.RECEIPT_NO='' AND C.PAYMENT_MODE='PC008' 
        AND M.INVOICE_NO=C.INVOICE_NO AND M.MR_NO=C.MR_NO AND M.FIRST_PAYMENT_MODE='PC001'
        AND C.DATE='" & ServerDate.ToString("MM/dd/yyyy") & "' AND C.USER_CODE=@USERCODE
        AND C.INVOICE_NO IN (SELECT C.INVOICE_NO FROM BILL_STATUS_MASTER B,CASH_DETAIL_MASTER C WHERE B.BILL_MODE='CANCEL' AND B.DATE >= '" & ServerDate.ToString("MM/dd/yyyy") & "' AND B.DATE < '" & ServerDate.AddDays(1).ToString("MM/dd/yyyy") & "' AND B.RECEIPT_NO=C.RECEIPT_NO) "

        Dim CollectionAMount As Double = 0
        Dim ADPCash As New SqlDataAdapter(SQL, ConSNC)
        ADPCash.SelectCommand.Parameters.AddWithValue("@USERCODE", If(USERCODE, ""))
        Dim DSCash As New DataSet
        ' Fill names the result sets RECORD, RECORD1 and so on, but the code reads them by
        ' position 0 to 7, so the order of the SELECTs must match. Each SUM yields one row, and a
        ' NULL sum gives an empty string from ToString, which the checks below skip.
        ADPCash.Fill(DSCash, "RECORD")
        ' Tables 0 and 1 add, 2 and 4 subtract, and 3, 5, 6 and 7 add. For example, registration
        ' 500, billing 1200, subsidy 200 and refund 100 with nothing else gives 500 + 1200 - 200 +
        ' 0 - 100 = 1400.
        If DSCash.Tables(0).Rows(0)(0).ToString.Trim <> "" Then
            CollectionAMount += DSCash.Tables(0).Rows(0)(0)
        End If
        If DSCash.Tables(1).Rows(0)(0).ToString.Trim <> "" Then
            CollectionAMount += DSCash.Tables(1).Rows(0)(0)
        End If
        If DSCash.Tables(2).Rows(0)(0).ToString.Trim <> "" Then
            CollectionAMount -= DSCash.Tables(2).Rows(0)(0)
        End If


        If DSCash.Tables(3).Rows(0)(0).ToString.Trim <> "" Then
            CollectionAMount += DSCash.Tables(3).Rows(0)(0)
        End If

        If DSCash.Tables(4).Rows(0)(0).ToString.Trim <> "" Then
            CollectionAMount -= DSCash.Tables(4).Rows(0)(0)
        End If

        ' IIf evaluates both arms, so ToString runs even for an empty value; the resulting string
        ' is converted to Double implicitly, which relies on Option Strict Off.
        CollectionAMount += IIf(DSCash.Tables(5).Rows(0)(0).ToString.Trim = "", 0, DSCash.Tables(5).Rows(0)(0).ToString)
        CollectionAMount += IIf(DSCash.Tables(6).Rows(0)(0).ToString.Trim = "", 0, DSCash.Tables(6).Rows(0)(0).ToString)

        CollectionAMount += IIf(DSCash.Tables(7).Rows(0)(0).ToString.Trim = "", 0, DSCash.Tables(7).Rows(0)(0).ToString)

        DSCash = Nothing
        ADPCash = Nothing
        ' The Double total is converted to text implicitly for the toolbar.
        MDIEHMS.TSCollection.Text = CollectionAMount
        CollectionAMount = 0
    End Sub
    Sub LoadAddressDetails()
        ' Only active taluks are taken, each joined through district, state and country, so a
        ' taluk whose chain is broken at any level is left out.
        SQL = "SELECT T.TALUK_CODE,D.DISTRICT_NAME,S.STATE_NAME,C.COUNTRY_NAME,D.UNDER_PROJECT " & _
                "FROM TALUK_MASTER T,DISTRICT_MASTER D,STATE_MASTER S,COUNTRY_MASTER C " & _
                "WHERE T.DISTRICT_CODE = D.DISTRICT_CODE And D.STATE_CODE = S.STATE_CODE " & _
                "And S.COUNTRY_CODE = C.COUNTRY_CODE AND T.ACTIVE=1"
        ADPAddress = New SqlDataAdapter(SQL, ConSNC)
        ' Fill adds rows to the ADDRESS table of DSAddress; ADPAddress is then reused for the unit
        ' query.
        ADPAddress.Fill(DSAddress, "ADDRESS")

        ' Active units go into the UNIT table of DSUnitControlMaster.
        SQL = "SELECT * FROM UNIT_CONTROL_MASTER WHERE ACTIVE='Y'"
        ADPAddress = New SqlDataAdapter(SQL, ConSNC)
        ADPAddress.Fill(DSUnitControlMaster, "UNIT")
    End Sub

End Class
