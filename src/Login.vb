Imports System.Data.SqlClient

Public Class Login
    Dim i As Integer = 0
    Dim j As Short = 0
    Private Sub Login_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing


    End Sub

    Private Sub Login_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' Lists active operators whose GROUP_CODE contains the current OPERATOR_GROUP_CODE
            ' anywhere. For example, a current code "O" matches the stored codes "O", "OM" and
            ' "MO". Any query failure is shown in a message box, and the combo box then keeps
            ' whatever items it already had.
            Dim sqlDa As New SqlDataAdapter("SELECT OPERATOR_NAME FROM OPERATOR_MASTER WHERE ACTIVE='Y' AND (GROUP_CODE LIKE @GROUP_CODE + '%' OR GROUP_CODE LIKE '%' + @GROUP_CODE + '%' OR GROUP_CODE LIKE '%' + @GROUP_CODE)", ConOptical)
            ' If the global code is Nothing, an empty string is bound instead, and each pattern
            ' then becomes '%'. That matches every active operator whose GROUP_CODE is not NULL.
            sqlDa.SelectCommand.Parameters.AddWithValue("@GROUP_CODE", If(CStr(OPERATOR_GROUP_CODE), ""))
            Dim Ds As New DataSet
            sqlDa.Fill(Ds, "OPERATOR_MASTER")
            Dim i As Integer
            CmbUserName.Items.Clear()
            For i = 0 To Ds.Tables("OPERATOR_MASTER").Rows.Count - 1
                CmbUserName.Items.Add(Ds.Tables("OPERATOR_MASTER").Rows(i).Item("OPERATOR_NAME").ToString)

            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' These two steps sit outside the Try, so the spare text box is hidden and the user-name
        ' box gets focus even when loading the names failed.
        TextBox1.Visible = False
        CmbUserName.Focus()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()

    End Sub


    ''' <summary>
    ''' Checks the typed password against the stored one for the chosen operator. On a match it
    ''' stores USERCODE and unlocks menus on one of three MDI forms, chosen by OPERATOR_GROUP_CODE:
    ''' "O", "G" or "S". Extra master menus are unlocked only when RETURN_CODE_FOR_MASTER finds an
    ''' "M" in the operator's group code. Every failure, including no selected name or no matching
    ''' row, lands in the single handler at the end, and the form then stays open.
    ''' </summary>
    Private Sub CHECK()
        Try
            Dim SqlDs As New DataSet
            SQL = "SELECT OPERATOR_NAME,PASSWORD FROM OPERATOR_MASTER WHERE OPERATOR_NAME =@OPERATOR_NAME"
            Dim SqlDa As New SqlDataAdapter(SQL, ConOptical)
            ' This lookup uses SelectedItem, so a name typed into the combo box without being
            ' picked makes ToString throw on Nothing. RETURNUSERCODE uses the combo box's Text
            ' instead.
            SqlDa.SelectCommand.Parameters.AddWithValue("@OPERATOR_NAME", CmbUserName.SelectedItem.ToString)
            SqlDa.Fill(SqlDs, "OPERATOR_MASTER")
            ' Only the stored value is trimmed. For example, a stored "abc  " accepts the typed
            ' "abc", but a typed "abc " is rejected. Rows(0) throws when the name has no row.
            If Txt_Password.Text = Trim(SqlDs.Tables("OPERATOR_MASTER").Rows(0)("PASSWORD").ToString) Then
                ' USERCODE must be set here, before any RETURN_CODE_FOR_MASTER call below, because
                ' that query filters on USERCODE.
                USERCODE = RETURNUSERCODE()
                If OPERATOR_GROUP_CODE = "O" Then
                    OpticalMDI.PROVIDE_AUTHORITY()
                    OpticalMDI.TSMLogin.Enabled = False
                    OpticalMDI.TSMLogout.Enabled = True
                    OpticalMDI.TSLogout.Enabled = True
                    OpticalMDI.TSMChangePassword.Enabled = True
                    OpticalMDI.TSLogin.Enabled = False
                    ' The master, tools, backup and authority menus stay in whatever state they
                    ' had unless the operator's group code contains "M".
                    If RETURN_CODE_FOR_MASTER() = 1 Then
                        OpticalMDI.TSMMaster.Enabled = True
                        OpticalMDI.ExitToolStripMenuItem1.Enabled = True
                        OpticalMDI.TSMTools.Enabled = True
                        OpticalMDI.TSDataBaseSetting.Enabled = True
                        OpticalMDI.TSBackup.Enabled = True
                        OpticalMDI.TSMenuAuthoritySetting.Enabled = True
                    End If


                    ' Shows the logged-in name in the optical MDI status bar.
                    OpticalMDI.ToolStripStatusLabel2.Text = CmbUserName.Text
                    OpticalMDI.TSMGlassPrescription.Enabled = True
                    OpticalMDI.TSGlassPrescription.Enabled = True
                ElseIf OPERATOR_GROUP_CODE = "G" Then
                    AddressBookMDI.ToolStripStatusLabel2.Text = CmbUserName.Text
                    AddressBookMDI.AddNewPersonToolStripMenuItem.Enabled = True

                    AddressBookMDI.TSMISendSMS.Enabled = True
                    AddressBookMDI.UtilityToolStripMenuItem.Enabled = True
                    AddressBookMDI.TSMLogin.Enabled = False
                    AddressBookMDI.TSMLogOut.Enabled = True
                    AddressBookMDI.TSMChangePassword.Enabled = True
                    AddressBookMDI.TSMTools.Enabled = True
                    AddressBookMDI.TSSMSServiceSetting.Enabled = True
                    AddressBookMDI.TSProxyServiceSetting.Enabled = True

                    If RETURN_CODE_FOR_MASTER() = 1 Then
                        AddressBookMDI.MasterToolStripMenuItem.Enabled = True
                        AddressBookMDI.TSMBackEndSetting.Enabled = True
                    End If
                    ' The reminder form gets its own handler. A failed reminder query therefore
                    ' still lets the remaining menu items below be enabled and the login form
                    ' close.
                    If My.Settings.SMSService = True Then
                        Try
                            Call ShowMessageForm()
                        Catch ex As Exception
                            MsgBox(ex.Message)
                        End Try
                    End If


                    AddressBookMDI.TSNewDonation.Enabled = True
                    AddressBookMDI.TSSMSSending.Enabled = True
                    AddressBookMDI.TSDataBaseSetting.Enabled = True
                    AddressBookMDI.TSBackup.Enabled = True
                    AddressBookMDI.TSLogin.Enabled = False
                    AddressBookMDI.TSLogout.Enabled = True

                ElseIf OPERATOR_GROUP_CODE = "S" Then
                    MDIEmailSmsSystem.TSMLogin.Enabled = False
                    MDIEmailSmsSystem.TSLogin.Enabled = False
                    MDIEmailSmsSystem.TSMLogout.Enabled = True
                    MDIEmailSmsSystem.TSMChangePassword.Enabled = True
                    MDIEmailSmsSystem.TSMDataBaseSetting.Enabled = True
                    MDIEmailSmsSystem.TSDataBaseSetting.Enabled = True
                    MDIEmailSmsSystem.TSMBackUp.Enabled = True
                    MDIEmailSmsSystem.TSBackup.Enabled = True

                    MDIEmailSmsSystem.TSMDefaultSoftwareSetting.Enabled = True
                    MDIEmailSmsSystem.TSAddNewPerson.Enabled = True
                    MDIEmailSmsSystem.TSMAddNewPerson.Enabled = True
                    MDIEmailSmsSystem.TSMEmailMessanger.Enabled = True
                    MDIEmailSmsSystem.TSMSMSMessanger.Enabled = True
                    MDIEmailSmsSystem.TSEmailMessanger.Enabled = True
                    MDIEmailSmsSystem.TSSmsService.Enabled = True
                    MDIEmailSmsSystem.TSMUpdateRecord.Enabled = True
                    MDIEmailSmsSystem.TSMProxySetting.Enabled = True
                    If RETURN_CODE_FOR_MASTER() = 1 Then
                        MDIEmailSmsSystem.TSMMasterSetting.Enabled = True
                    End If
                    ' The name shown in this status bar comes from the combo box's Text, the same
                    ' source the user-code lookup uses.
                    MDIEmailSmsSystem.TSUserName.Text = CmbUserName.Text


                End If

                ' Closes the form only after a correct password. A group code other than "O", "G"
                ' or "S" enables nothing but still closes the form.
                Me.Close()
            Else
                ' On a wrong password the field is cleared and refocused, so the user can retry
                ' without reselecting the name.
                MessageBox.Show("Invalid Password", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Txt_Password.Clear()
                Txt_Password.Focus()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Runs two queries against ConSydaraBen, both limited to the current donation centre and
    ''' company. The first finds donations whose message status is 'FAILED'. The second finds sadhu
    ''' bhojan entries dated today. SendMessage is opened inside AddressBookMDI if either result has
    ''' a row. Exceptions propagate to the handler around the call in CHECK.
    ''' </summary>
    Private Sub ShowMessageForm()
        SQL = "SELECT M.ID_NO,M.RECEIPT_NO,M.DONATION_DATE,D.DONATOR_NAME,D.AMOUNT,DIS.COUNTRY_CODE,G.MOB_NO1,G.MOB_NO2 " & _
         "FROM MESSAGE_SEND M INNER JOIN SYDARA_DB G ON M.ID_NO=G.ID_NO INNER JOIN DONATION_DB D ON D.ID_NO=M.ID_NO INNER JOIN " & _
                "DISTRICT_MASTER DIS ON DIS.DISTRICT_CODE=G.DISTRICT " & _
                "WHERE M.STATUS='FAILED' AND M.RECEIPT_NO=D.RECIEPT_NO " & _
                "AND M.DONATION_DATE=D.DONATION_DATE AND M.DONATION_CENTRE=D.DONATION_CENTRE AND M.COMPANY_CODE = D.COMPANY_CODE And D.STATUS Is NULL AND " & _
                "M.DONATION_CENTRE=@DONATION_CENTRE AND M.COMPANY_CODE=@COMPANY_CODE ORDER BY D.DONATION_DATE DESC"
        Dim SqlDa As New SqlDataAdapter(SQL, ConSydaraBen)
        SqlDa.SelectCommand.Parameters.AddWithValue("@DONATION_CENTRE", If(DonationCentreCode, ""))
        SqlDa.SelectCommand.Parameters.AddWithValue("@COMPANY_CODE", If(company_code, ""))
        Dim SqlDs As New DataSet
        ' Rows are kept only when the donation's STATUS is NULL and receipt, date, centre and
        ' company agree across the joined tables.
        SqlDa.Fill(SqlDs, "FAILEDSMS")

        SQL = "SELECT * FROM SADHU_BHOJAN_TABLE S INNER JOIN DONATION_DB D ON S.ID_NO=D.ID_NO " & _
                "WHERE S.BHOJAN_DATE=@BHOJAN_DATE" & _
                " AND S.DONATION_CENTRE=@DONATION_CENTRE AND S.COMPANY_CODE=@COMPANY_CODE" & _
                " AND D.STATUS IS NULL " & _
                " AND S.RECEIPT_NO=D.RECIEPT_NO AND S.DONATION_DATE=D.DONATION_DATE AND S.COMPANY_CODE=D.COMPANY_CODE " & _
                "AND S.DONATION_CENTRE=D.DONATION_CENTRE"
        Dim SqlDaBhojan As New SqlDataAdapter(SQL, ConSydaraBen)
        ' Date.Today carries no time part, so the match is against today's date at midnight.
        SqlDaBhojan.SelectCommand.Parameters.AddWithValue("@BHOJAN_DATE", Date.Today)
        SqlDaBhojan.SelectCommand.Parameters.AddWithValue("@DONATION_CENTRE", If(DonationCentreCode, ""))
        SqlDaBhojan.SelectCommand.Parameters.AddWithValue("@COMPANY_CODE", If(company_code, ""))
        Dim SqlDsBhojan As New DataSet
        SqlDaBhojan.Fill(SqlDsBhojan, "SADHUBHOJAN")
        ' Both counts are already loaded, so the non-short-circuit Or just tests whether either
        ' set is non-empty.
        If SqlDs.Tables("FAILEDSMS").Rows.Count <> 0 Or SqlDsBhojan.Tables("SADHUBHOJAN").Rows.Count <> 0 Then
            SendMessage.MdiParent = AddressBookMDI
            SendMessage.Show()
        End If
        SqlDa = Nothing
        SqlDs = Nothing
    End Sub
    ''' <summary>
    ''' Returns 1 when the operator with code USERCODE has an "M" anywhere in GROUP_CODE, and 0
    ''' otherwise. For example, "OM" gives 1 and "O" gives 0. No return type is declared, so the
    ''' value comes back as Object, and callers compare it with = 1.
    ''' </summary>
    Private Function RETURN_CODE_FOR_MASTER()
        Dim SqlDa As New SqlDataAdapter("SELECT * FROM OPERATOR_MASTER WHERE (GROUP_CODE LIKE '%M' OR GROUP_CODE LIKE '%M%' OR GROUP_CODE LIKE 'M%') AND OPERATOR_CODE=@OPERATOR_CODE", ConOptical)
        ' A USERCODE of Nothing is sent as an empty string, which matches no operator code unless
        ' one is stored empty.
        SqlDa.SelectCommand.Parameters.AddWithValue("@OPERATOR_CODE", If(USERCODE, ""))
        Dim Ds1 As New DataSet
        SqlDa.Fill(Ds1, "OPERATOR_MASTER")
        If Ds1.Tables("OPERATOR_MASTER").Rows.Count <> 0 Then
            Return 1
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Reads the operator's RIGHT_CODE and sets whether the OrderStatus prepare group is enabled.
    ''' "00P" and "0PS" enable it, and "00S" and "000" disable it. "00A" and any unlisted code leave
    ''' it as it was.
    ''' </summary>
    Private Sub PROVIDEAUTHORITY(ByVal USER_CODE As String)
        Try

            Dim Ds As New DataSet
            SQL = "SELECT RIGHT_CODE FROM OPERATOR_MASTER WHERE OPERATOR_CODE=@OPERATOR_CODE"
            Dim SqlDa As New SqlDataAdapter(SQL, ConOptical)
            SqlDa.SelectCommand.Parameters.AddWithValue("@OPERATOR_CODE", If(USER_CODE, ""))
            SqlDa.Fill(Ds, "OPERATOR_MASTER")
            ' A missing row, or a NULL RIGHT_CODE that cannot convert to String, throws here and
            ' is reported by the handler below.
            Dim code As String = Ds.Tables("OPERATOR_MASTER").Rows(0).Item(0)


            If code = "00A" Then

            ElseIf code = "00S" Then ''''SUPERVISOR AUTHORITY CODE IS 00S
                OrderStatus.GrbPrepare.Enabled = False
            ElseIf code = "00P" Then
                OrderStatus.GrbPrepare.Enabled = True
            ElseIf code = "000" Then
                OrderStatus.GrbPrepare.Enabled = False
            ElseIf code = "0PS" Then 'Production and supervisor both
                OrderStatus.GrbPrepare.Enabled = True

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the OPERATOR_CODE for the trimmed name in the combo box and returns it trimmed.
    ''' </summary>
    Private Function RETURNUSERCODE() As String
        Dim Ds As New DataSet
        Try

            SQL = "SELECT OPERATOR_CODE FROM OPERATOR_MASTER WHERE OPERATOR_NAME=@OPERATOR_NAME"
            Dim SqlDa As New SqlDataAdapter(SQL, ConOptical)
            SqlDa.SelectCommand.Parameters.AddWithValue("@OPERATOR_NAME", Trim(CmbUserName.Text))
            SqlDa.Fill(Ds, "OPERATOR_MASTER")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' This line is outside the Try. If the fill failed, the table is absent and this throws.
        ' If the name has no row, Rows(0) throws. Either error reaches CHECK's handler, so the
        ' login is abandoned.
        Return Trim(Ds.Tables("OPERATOR_MASTER").Rows(0).Item("OPERATOR_CODE").ToString)
    End Function

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        CHECK()
    End Sub


    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only a key whose character hash code is 851981 triggers a login attempt.
    ''' </summary>
    Private Sub Txt_Password_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Password.KeyPress
        If e.KeyChar.GetHashCode = 851981 Then

            ' The error marker is set or cleared, but CHECK runs either way. An empty password is
            ' still compared against the stored value.
            If Txt_Password.Text = "" Then
                ErrorProvider1.SetError(Txt_Password, "Please Fill Password")
            Else
                ErrorProvider1.SetError(Txt_Password, "")
            End If
            CHECK()
        End If
    End Sub


    ''' <summary>
    ''' Flags an empty password when the field loses focus and clears the flag otherwise.
    ''' </summary>
    Private Sub Txt_Password_LostFocus1(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_Password.LostFocus
        If Txt_Password.Text = "" Then
            ErrorProvider1.SetError(Txt_Password, "Please Enter Password")
        Else
            ErrorProvider1.SetError(Txt_Password, "")

        End If
    End Sub

    ''' <summary>
    ''' Flags an empty user name on leaving the combo box. It uses a separate ErrorProvider from the
    ''' password field, so each control keeps its own marker.
    ''' </summary>
    Private Sub CmbUserName_LostFocus1(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbUserName.LostFocus
        If CmbUserName.Text = "" Then
            ErrorProvider2.SetError(CmbUserName, "Please Select UserName")
        Else
            ErrorProvider2.SetError(CmbUserName, "")
        End If
    End Sub

End Class
