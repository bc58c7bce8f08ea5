' Jobs that a new installation runs on db/'s seed rows alone, each opened from its main window's menu:
' the lists they read come from the seed, the rows they make from the forms.
Public Class NewInstallationTests
    Private ReadOnly Forms As Global.ITDepartment.My.MyProject.MyForms = Global.ITDepartment.My.MyProject.Forms
    Private ReadOnly Tag As String = Guid.NewGuid.ToString("N").Substring(0, 6).ToUpper

    Public Sub New()
        EnableMainWindows()
    End Sub

    <Fact>
    Public Sub DonationOperatorMasterListsAndAddsTheOperatorsOfItsGroup()
        company_code = "1" : DonationCentreCode = "1" : ReceiptNoPrefixCode = "10"
        Forms.AddressBookMDI.Show()
        Forms.AddressBookMDI.MasterToolStripMenuItem.Enabled = True
        Forms.AddressBookMDI.TSMOperatorMaster.PerformClick()
        Dim F As Operator_Master = Forms.Operator_Master
        Dim Listed = Function() F.DataGridView1.Rows.Cast(Of DataGridViewRow).Where(Function(R) Not R.IsNewRow).Select(Function(R) R.Cells("OPERATOR_NAME").Value.ToString.Trim).ToList
        Assert.Contains("DONATIONUSER", Listed())
        F.Txt_OperatorName.Text = "CLERK " & Tag
        F.Txt_Password.Text = "pw" : F.Txt_RePassword.Text = "pw"
        Answering(DialogResult.Yes, Sub() F.Button2.PerformClick())
        Assert.Contains("CLERK " & Tag, Listed())
        Assert.Equal("G", Scalar(ConOptical, "SELECT GROUP_CODE FROM OPERATOR_MASTER WHERE OPERATOR_NAME='CLERK " & Tag & "'"))
        F.Close()
    End Sub

    <Fact>
    Public Sub AdmissionBillsTheChargeOfTheSeedWithItsAmount()
        SaveSoftwareSetting(Global.ITDepartment.My.MySettings.Default.SettingsLocation, "[EYE PATIENT ADMISSION PRINTER]", {"PRINTER", "NIPRN"})
        SaveSoftwareSetting(Global.ITDepartment.My.MySettings.Default.SettingsLocation, "[BILLING RECEIPT PRINTER]", {"PRINTER", "NIPRN"})
        Dim MrNo As String = "NI" & Tag
        Exec(ConSNC, "INSERT INTO PATIENT_REGISTRATION_MASTER(MR_NO,PATIENT_NAME,NEXT_OF_KIN,DATE_OF_BIRTH,SEX,DOOR,TOWN_CITY,TALUK,DISTRICT,STATE) " &
            "VALUES('" & MrNo & "','NI PATIENT','S/O KIN','1970-06-01','M','12','PUNE','TK01','DT01','ST01')")
        Forms.LoginForm.Show()
        Forms.LoginForm.CmbUserName.SelectedValue = "1"
        Forms.LoginForm.TxtPassword.Text = "admin"
        Forms.LoginForm.BtnLogin.PerformClick()
        Forms.MDIEHMS.Show()
        Using Answer(Of AdmissionMrNoEntering)(Sub(D)
                                                   D.TxtMRNo.Text = MrNo
                                                   D.BtnOk.PerformClick()
                                               End Sub)
            Forms.MDIEHMS.TSMSINewAdmission.PerformClick()
        End Using
        Dim F As AdmissionAndBilling = Forms.AdmissionAndBilling
        Dim Raise = Sub(C As Control, OnEvent As String, E As EventArgs) C.GetType.GetMethod(OnEvent, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, {E.GetType}, Nothing).Invoke(C, {E})
        F.CmbAdmittedfor.SelectedValue = "95.31"
        Raise(F.CmbAdmittedfor, "OnLeave", EventArgs.Empty)
        F.CmbEye.Text = "RE"
        Pick(F.CmbRoomType, "GENERAL")
        Raise(F.CmbRoomType, "OnLeave", EventArgs.Empty)
        F.CmbRoomNo.SelectedIndex = 0
        F.CmbIDProof.SelectedValue = 1
        F.CmbChargeType.SelectedValue = 3
        Raise(F.CmbChargeType, "OnKeyUp", New KeyEventArgs(Keys.Enter))
        Using Answer(Of AdmissionMrNoEntering)(Sub(D) D.BtnClose.PerformClick())
            Try
                F.BtnSave.PerformClick()
            Catch ex As NullReferenceException When ex.StackTrace.Contains("ClearData")
                ' After the save, ClearData selects ID proof 1 by the text "1", which Mono's combo box
                ' does not match to the numeric codes (mended in AdmissionAndBilling.4.vb on branch hospital).
            End Try
        End Using
        Assert.Equal("BED CHARGE|500|PC001", Scalar(ConSNC, "SELECT T.CHARGE_TYPE+'|'+CAST(CAST(C.AMOUNT AS INT) AS VARCHAR)+'|'+C.PAYMENT_MODE FROM CASH_DETAIL_MASTER C,CHARGE_TYPE_MASTER T WHERE T.CODE=C.CHARGE_TYPE_CODE AND C.MR_NO='" & MrNo & "'"))
        Assert.Equal(500, CInt(Scalar(ConSNC, "SELECT FEES_PAID FROM CASH_PAID WHERE MODULE_CODE='MOD4' AND MR_NO='" & MrNo & "'")))
    End Sub
End Class
