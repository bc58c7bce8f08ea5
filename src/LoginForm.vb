Imports System.Data.SqlClient
''' <summary>
''' Sign-in of the hospital module: checks the operator's password in OPERATOR_MASTER (SNC) and
''' enables the MDIEHMS menu items of the rights in the operator's AUTHORITY_SETTING_EHMS rows
''' (the rights that the USER_CODE 'MENU' rows list). Items that MDIEHMS never disables need no
''' right.
''' </summary>
Public Class LoginForm

    Private Sub LoginForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only active operators are offered: the name is shown and the code is the value.
        Dim Da As New SqlDataAdapter("SELECT OPERATOR_CODE,OPERATOR_NAME FROM OPERATOR_MASTER WHERE ACTIVE='Y' ORDER BY OPERATOR_NAME", ConSNC)
        Dim Dt As New DataTable
        Da.Fill(Dt)
        CmbUserName.DataSource = Dt
        CmbUserName.DisplayMember = "OPERATOR_NAME"
        CmbUserName.ValueMember = "OPERATOR_CODE"
        Da = Nothing
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.Close()
    End Sub

    Private Sub BtnLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLogin.Click
        ' SelectedValue is Nothing when no operator is selected, for example when the list is
        ' empty.
        If CmbUserName.SelectedValue Is Nothing Then
            MessageBox.Show("Please Select UserName", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CmbUserName.Focus()
            Exit Sub
        End If
        ' ACTIVE is checked again here, so an operator deactivated after the list was loaded gets
        ' no password back.
        Dim Cmd As New SqlCommand("SELECT OPERATOR_PASSWORD FROM OPERATOR_MASTER WHERE OPERATOR_CODE=@CODE AND ACTIVE='Y'", ConSNC)
        Cmd.Parameters.AddWithValue("@CODE", CmbUserName.SelectedValue.ToString)
        ConSNC.Open()
        ' ExecuteScalar returns Nothing when no row matches, and that is treated below as a wrong
        ' password.
        Dim Password As Object = Cmd.ExecuteScalar
        ConSNC.Close()
        ' OrElse stops before ToString when there is no row. Only the stored password is trimmed:
        ' a stored "abc" with a trailing space matches "abc", but a typed "abc " does not.
        If Password Is Nothing OrElse TxtPassword.Text <> Password.ToString.Trim Then
            MessageBox.Show("Invalid Password", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtPassword.Clear()
            TxtPassword.Focus()
            Exit Sub
        End If
        ' USERCODE has to be set before MenuSetting, whose query filters by it.
        USERCODE = CmbUserName.SelectedValue.ToString.Trim
        MenuSetting()
        MDIEHMS.TSUserName.Text = CmbUserName.Text
        Me.Close()
    End Sub

    Private Sub MenuSetting()
        ' LogoutMenuSetting runs first, and the rights below only switch items on, on top of the
        ' state it leaves.
        MDIEHMS.LogoutMenuSetting()
        Dim Da As New SqlDataAdapter("SELECT AUTHORITY FROM AUTHORITY_SETTING_EHMS WHERE USER_CODE=@USER_CODE", ConSNC)
        Da.SelectCommand.Parameters.AddWithValue("@USER_CODE", USERCODE)
        Dim Dt As New DataTable
        Da.Fill(Dt)
        With MDIEHMS
            For Each DR As DataRow In Dt.Rows
                ' Trimming and upper-casing let "new registration " match its Case. An authority
                ' text that matches no Case is ignored, and a repeated row only enables the same
                ' item twice.
                Select Case DR("AUTHORITY").ToString.Trim.ToUpper
                    Case "NEW REGISTRATION" : .TSMNewPtsReg.Enabled = True
                    Case "UPDATE REGISTRATION" : .TSMUpdatePtsRegistration.Enabled = True
                    Case "MEDICAL RECORD ENTRY" : .TsmMREntry.Enabled = True
                    Case "FOLLOWUP ENTRY" : .TsmFUPEntry.Enabled = True
                    Case "ADMISSION AND BILLING" : .TSMSINewAdmission.Enabled = True
                    Case "REFUND BILL" : .TSMSIRefund.Enabled = True
                    Case "CANCEL BILL" : .TSMSICancelBill.Enabled = True
                    Case "DUPLICATE RECEIPT PRINT" : .TSMReprint.Enabled = True
                    Case "BILL DETAIL" : .TSMCashDetail.Enabled = True
                    Case "CHARGE LIST" : .TSMChargeList.Enabled = True
                    Case "SURGERY CHARGE DESCRIPTION" : .TSMChargeDescription.Enabled = True
                    Case "ADMISSION OPTION" : .TSMSIAdmissionOption.Enabled = True
                    Case "CHANGE PATIENT STATUS" : .TSMIChangePatientStatus.Enabled = True
                    Case "ROOM TRANSFER" : .TSMIRoomTransfer.Enabled = True
                    Case "RECEIVE PATIENT" : .TSMIReceivePatient.Enabled = True
                    Case "HOLD ROOM" : .TSMIHoldRoom.Enabled = True
                    Case "RELEASE ROOM" : .TSMIReleaseRoom.Enabled = True
                    Case "DISCHARGE PATIENT ENTRY" : .TSMIDischargePatient.Enabled = True
                    Case "DESIGN DISCHARGE MEDICINE TEMPLATE" : .TSMIMedicineTemplate.Enabled = True
                    Case "ADD MEDICINE" : .TSMIAddMedicine.Enabled = True
                    Case "FOLLOW-UP PLACE MASTER" : .TSMIFallowupPlaceMaster.Enabled = True
                    Case "WARD PANEL" : .TSMIWardPanel.Enabled = True
                    ' This right enables the report menu and every item in its drop-down.
                    Case "ADMISSION REPORTS"
                        .TSMAdmissionReport.Enabled = True
                        For Each Item As ToolStripItem In .TSMAdmissionReport.DropDownItems
                            Item.Enabled = True
                        Next
                    ' Both this right and the proxy right also enable the parent TSMMasterSetting,
                    ' so either one makes that menu reachable.
                    Case "REGISTRATION SMS SERVICE"
                        .TSMMasterSetting.Enabled = True
                        .TSMSMSService.Enabled = True
                    Case "PROXY SERVER SETTING"
                        .TSMMasterSetting.Enabled = True
                        .TSMProxySetting.Enabled = True
                    Case "DEFAULT SOFTWARE SETTING" : .TSMDefaultSoftwareSetting.Enabled = True
                    Case "USER ACCOUNT MASTER" : .TSMUserMaster.Enabled = True
                    Case "USER AUTHORITY SETTING" : .TSMMenuAuthoritySetting.Enabled = True
                    Case "DATA BASE SETTING" : .TSMDataBaseSetting.Enabled = True
                    Case "BACKUP" : .TSMBackUp.Enabled = True
                End Select
            Next
            ' The toolbar buttons follow the menu items they repeat.
            .TSNewPtsRegistration.Enabled = .TSMNewPtsReg.Enabled
            .TSBAdmission.Enabled = .TSMSINewAdmission.Enabled
            .TSDischargePatient.Enabled = .TSMIDischargePatient.Enabled
            .TSMenuAuthoritySetting.Enabled = .TSMMenuAuthoritySetting.Enabled
            .TSDataBaseSetting.Enabled = .TSMDataBaseSetting.Enabled
            .TSBackup.Enabled = .TSMBackUp.Enabled
            ' Whatever the rights, after sign-in the login items are off and logout and change
            ' password are on.
            .TSMLogin.Enabled = False
            .TSLogin.Enabled = False
            .TSMLogout.Enabled = True
            .TSLogout.Enabled = True
            .TSMChangePassword.Enabled = True
        End With
        Da = Nothing
    End Sub

End Class
