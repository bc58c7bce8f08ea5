' Forms shared by the modules and the NPCB module, opened as their main windows open them.
Public Class SharedFormsTests
    ''' <summary>
    ''' The project's default form instances, so each test drives the same forms the main windows
    ''' open.
    ''' </summary>
    Private ReadOnly Forms As Global.ITDepartment.My.MyProject.MyForms = Global.ITDepartment.My.MyProject.Forms

    <Fact>
    Public Sub ChangePasswordFromTheOpticalMenuSavesTheNewPassword()
        ' Deleting first lets the fixed code 9081 be inserted again on a rerun.
        Exec(ConOptical, "DELETE FROM OPERATOR_MASTER WHERE OPERATOR_CODE='9081'")
        Exec(ConOptical, "INSERT INTO OPERATOR_MASTER(OPERATOR_CODE,OPERATOR_NAME,PASSWORD,GROUP_CODE,ACTIVE) VALUES('9081','Test Eighty One','old81','O','Y')")
        ' The form takes its operator from the global USERCODE and shows that operator's name, as
        ' asserted below.
        USERCODE = "9081" : FormName = ""
        Forms.OpticalMDI.Show()
        Forms.OpticalMDI.TSMChangePassword.Enabled = True
        Forms.OpticalMDI.TSMChangePassword.PerformClick()
        Dim F As ChangePassword = Forms.ChangePassword
        Assert.Equal("Test Eighty One", F.CmbUserName.Text)
        F.TxtOldPassword.Text = "old81" : F.TxtNewPassword.Text = "new81" : F.TxtConfirmPassword.Text = "new81"
        Using Answer(Of Form)(Nothing)
            F.BtnSave.PerformClick()
        End Using
        Assert.Equal("new81", Scalar(ConOptical, "SELECT PASSWORD FROM OPERATOR_MASTER WHERE OPERATOR_CODE='9081'"))
    End Sub

    <Fact>
    Public Sub ChangePasswordOfTheHospitalKeepsTheOldOneWhenTheOldIsWrong()
        Exec(ConSNC, "DELETE FROM OPERATOR_MASTER WHERE OPERATOR_CODE='9082'")
        ' The hospital table keeps the password in OPERATOR_PASSWORD and not in PASSWORD, so the
        ' form writes to a different column for this module.
        Exec(ConSNC, "INSERT INTO OPERATOR_MASTER(OPERATOR_CODE,OPERATOR_NAME,GROUP_CODE,OPERATOR_PASSWORD,ACTIVE) VALUES('9082','Test Eighty Two','001','old82','Y')")
        USERCODE = "9082"
        Forms.MDIEHMS.Show()
        Forms.MDIEHMS.TSMChangePassword.Enabled = True
        Forms.MDIEHMS.TSMChangePassword.PerformClick()
        Dim F As ChangePassword = Forms.ChangePassword
        F.TxtOldPassword.Text = "wrong" : F.TxtNewPassword.Text = "new82" : F.TxtConfirmPassword.Text = "new82"
        Using Answer(Of Form)(Nothing)
            F.BtnSave.PerformClick()
            ' This is checked inside the block, right after the wrong-password attempt, before the
            ' same form is retried with the right old password.
            Assert.Equal("old82", Scalar(ConSNC, "SELECT OPERATOR_PASSWORD FROM OPERATOR_MASTER WHERE OPERATOR_CODE='9082'"))
            F.TxtOldPassword.Text = "old82"
            F.BtnSave.PerformClick()
        End Using
        Assert.Equal("new82", Scalar(ConSNC, "SELECT OPERATOR_PASSWORD FROM OPERATOR_MASTER WHERE OPERATOR_CODE='9082'"))
    End Sub

    <Fact>
    Public Sub ProxySettingSetsTheProxyThatTheSmsSendersRead()
        Forms.MDIEmailSmsSystem.Show()
        Forms.MDIEmailSmsSystem.TSMProxySetting.Enabled = True
        Using Answer(Of ProxySetting)(Sub(F)
                                          F.ChkProxyOn.Checked = True
                                          F.TxtProxyIP.Text = "127.0.0.1" : F.TxtProxyPort.Text = "3128"
                                          F.TxtUserName.Text = "proxyuser" : F.TxtPassword.Text = "proxypass"
                                          F.BtnApply.PerformClick()
                                      End Sub)
            Forms.MDIEmailSmsSystem.TSMProxySetting.PerformClick()
        End Using
        EnableMainWindows()
        ' Apply is expected to set the globals that the SMS senders read; the port is compared as
        ' text.
        Assert.Equal({"On", "127.0.0.1", "3128", "proxyuser", "proxypass"}, {VarProxySetting, ProxyIP, CStr(ProxyPort), NetUserName, NetPassword})
        ' Clearing the global and calling NetLogin shows that it reads the setting back from the
        ' file.
        VarProxySetting = "" : NetLogin()
        Assert.Equal("On", VarProxySetting)
        ' Writes "Off" and reloads it, so later tests run without the proxy.
        SaveSoftwareSetting(Global.ITDepartment.My.Settings.SettingsLocation, "[PROXY SETTING]", {"Proxy", "Off"}) : NetLogin()
    End Sub

    <Fact>
    Public Sub AboutOpensInsideTheEmailAndSmsWindow()
        Forms.MDIEmailSmsSystem.Show()
        Forms.MDIEmailSmsSystem.AboutTSM.PerformClick()
        Assert.Same(Forms.MDIEmailSmsSystem, Forms.AboutESAS.MdiParent)
        ' The label is expected to show the assembly version in full, prefixed with "Version ".
        Assert.Equal("Version " & Global.ITDepartment.My.MyProject.Application.Info.Version.ToString, Forms.AboutESAS.LblVersion.Text)
        Forms.AboutESAS.Close()
    End Sub

    <Fact>
    Public Sub NpcbAccountSettingWritesTheAccountTheWebPanelSignsInWith()
        Forms.MDINPCB.Show()
        Using Answer(Of NPCBAccountSetting)(Sub(F)
                                                F.TxtUserID.Text = "npcbuser" : F.TxtPassword.Text = "npcbpass"
                                                F.BtnSave.PerformClick()
                                            End Sub)
            Forms.MDINPCB.TSMINPCBAccountSetting.PerformClick()
        End Using
        ' The file holds two lines, the user ID and then the password.
        Assert.Equal({"npcbuser", "npcbpass"}, IO.File.ReadAllLines("C:\Windows\NPCB\NPCB.txt"))
        IO.File.Delete("C:\Windows\NPCB\NPCB.txt")
    End Sub

    <Fact>
    Public Sub NpcbEntryPanelTakesTheDataSheetAndMovesToTheNextPatient()
        Dim Sheet As New DataTable
        For Each Col As String In {"MR_NO", "PATIENT_NAME", "SURGERY_DATE", "UPLOAD_STATUS"}
            ' SURGERY_DATE is typed Date and the other columns are strings, matching the values
            ' added below.
            Sheet.Columns.Add(Col, If(Col = "SURGERY_DATE", GetType(Date), GetType(String)))
        Next
        Sheet.Rows.Add("M1", "Asha", Date.Today, "N")
        Sheet.Rows.Add("M2", "Ravi", Date.Today, "N")
        Forms.MDINPCB.Show()
        ' As the data sheet's Generate button leaves it.
        Forms.GenerateDataSheet.DataGridView1.DataSource = Sheet
        ' The panel is expected to take the sheet already bound to the data sheet form's grid.
        Forms.MDINPCB.TSMINPCBEntryPanle.PerformClick()
        Dim P As NPCBEntryPanel = Forms.NPCBEntryPanel
        Assert.Equal("M1", P.DataGridView1.CurrentRow.Cells("MR_NO").Value)
        ' The click handler is called directly; it is expected to mark the current row "Y" and
        ' move to the next one.
        P.BtnRecordEntryDone_Click(Nothing, EventArgs.Empty)
        Assert.Equal({"Y", "N"}, Sheet.Rows.Cast(Of DataRow).Select(Function(R) R("UPLOAD_STATUS").ToString))
        Assert.Equal("M2", P.DataGridView1.CurrentRow.Cells("MR_NO").Value)
        ' The message counts the rows marked "Y" against all rows: 1 of 2.
        Assert.Equal("Entered 1 of 2", P.LblMessage.Text)
        P.Close()
    End Sub

    <Fact>
    Public Sub DataSheetForGlaucomaListsThePatientOperatedForIt()
        ' A patient registered, admitted with a vision the admission lists, and operated today with
        ' the seed's glaucoma surgery, as the registration, admission and medical record forms write them.
        Dim Tag = Guid.NewGuid.ToString("N").Substring(0, 6).ToUpper
        ' Tag-based MR and IPA numbers keep this patient apart from other rows and other runs.
        Dim MrNo = "T18" & Tag, IpaNo = "T18A" & Tag
        ' One batch of four inserts registers the patient, admits them, records the vision and
        ' records today's surgery.
        Exec(ConSNC, "INSERT INTO PATIENT_REGISTRATION_MASTER(MR_NO,PATIENT_NAME,NEXT_OF_KIN,DATE_OF_BIRTH,SEX,DOOR,TALUK,DISTRICT,STATE) VALUES('" & MrNo & "','GLAUCOMA " & Tag & "','KIN','1960-01-01','F','7','TK01','DT01','ST01') " &
            "INSERT INTO IP_ADMISSION(IPA_NO,MR_NO,ADMISSION_DATE,PATIENT_TYPE) VALUES('" & IpaNo & "','" & MrNo & "',GETDATE(),1) " &
            "INSERT INTO CLINICAL_DETAIL(MR_NO,IPA_NO,PRE_OP,PRE_OP1) VALUES('" & MrNo & "','" & IpaNo & "','6/60','6/60') " &
            "INSERT INTO MEDICAL_RECORD_DTL(VISIT_DATE,MR_NO,IPA_NO,ICD_CODE,ICD_TYPE_CODE,EYE,CAMP_CODE) VALUES('" & Today.ToString("yyyy-MM-dd") & "','" & MrNo & "','" & IpaNo & "','12.64','T','RE','')")
        Forms.MDINPCB.Show()
        Forms.MDINPCB.TSMIDataSheet.PerformClick()
        Dim F As GenerateDataSheet = Forms.GenerateDataSheet
        Pick(F.CmbSurgeryType, "Glaucoma")
        ' The range from yesterday to today takes in the visit dated today.
        F.DTP1.Value = Today.AddDays(-1) : F.DTP2.Value = Today
        F.BtnGenerateReport.PerformClick()
        ' Single throws unless exactly one row has this MR number; the values are compared after
        ' trimming.
        Dim Row = F.DataGridView1.Rows.Cast(Of DataGridViewRow).Single(Function(R) Convert.ToString(R.Cells("MR_NO").Value).Trim = MrNo)
        Assert.Equal({"GLAUCOMA " & Tag, "Glaucoma", "General"}, {Row.Cells("PATIENT_NAME").Value.ToString.Trim, Row.Cells("TYPE_OF_OPERATION").Value.ToString.Trim, Row.Cells("CATEGORY").Value.ToString})
        F.Close()
    End Sub

    <Fact>
    Public Sub SoftwareUpdateShowsTheNewestVersionAboveThisOne()
        Exec(ConSydaraBen, "DELETE FROM SOFTWARE_UPDATE_DETAIL WHERE SOFTWARE_CODE='ESAS'")
        ' The three versions are inserted out of order; 99.1 is expected to be shown ahead of
        ' 99.0, which comes after it.
        Exec(ConSydaraBen, "INSERT INTO SOFTWARE_UPDATE_DETAIL(SOFTWARE_CODE,VERSION,UPDATE_DESCRIPTION,DOWNLOAD_LOCATION) VALUES" &
             "('ESAS','0.9','Old','x'),('ESAS','99.1','Newest','\\server\setup'),('ESAS','99.0','Older','y')")
        Dim Shown As String = ""
        Using Answer(Of SoftwareUpdate)(Sub(F)
                                            Shown = F.TxtUpdateDescription.Text & "|" & F.TxtDownloadLocation.Text
                                            F.Close()
                                        End Sub)
            SoftwareUpdateDetail("ESAS")
        End Using
        ' Cleanup runs before the assertion, so a failed check does not leave the rows behind.
        Exec(ConSydaraBen, "DELETE FROM SOFTWARE_UPDATE_DETAIL WHERE SOFTWARE_CODE='ESAS'")
        Assert.Equal("Newest|\\server\setup", Shown)
    End Sub
End Class
