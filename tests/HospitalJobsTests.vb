' Tests of the hospital module's (MDIEHMS) jobs, each through the form as MDIEHMS's menus open it
' after EHMSADMIN signs in on LoginForm, on rows inserted here. Keys start with T96 so that the
' rows are these tests' own; each setup deletes them first, so a second run finds the same data.
Public Class HospitalJobsTests
    ''' <summary>
    ''' Default instances of the application's forms, read from its My.Forms. Each property returns
    ''' the one live instance, or builds a new one after the old one is disposed, so every test and
    ''' helper shares the same MDIEHMS and LoginForm.
    ''' </summary>
    Private ReadOnly Forms As Global.ITDepartment.My.MyProject.MyForms = Global.ITDepartment.My.MyProject.Forms

    ''' <summary>Signs EHMSADMIN in once, then clicks the menu item; returns the child it opened.</summary>
    Private Function Open(ByVal item As ToolStripItem) As Form
        ' The sign-in is skipped when USERCODE already holds "1", the same value picked as the
        ' user below. Only a first Open, or one after a logout, goes through LoginForm.
        If USERCODE <> "1" Then
            ' Disposing first makes the My.Forms property build a fresh LoginForm, so nothing left
            ' from an earlier sign-in or a closed dialog carries into this one.
            Forms.LoginForm.Dispose()
            Forms.LoginForm.Show()
            ' Pumps pending messages so the newly shown form finishes its setup before its
            ' controls are filled.
            Application.DoEvents()
            Forms.LoginForm.CmbUserName.SelectedValue = "1"
            Forms.LoginForm.TxtPassword.Text = "admin"
            Forms.LoginForm.BtnLogin.PerformClick()
        End If
        ' The MDI parent must be shown before the click, because the menu handlers open their
        ' children inside it and ActiveMdiChild is read from it.
        Forms.MDIEHMS.Show()
        EnableMainWindows()
        ' A menu item that opens a modal window blocks here until that window closes, so such
        ' tests wrap Open in Answer. A non-modal child returns at once.
        item.PerformClick()
        Application.DoEvents()
        ' For a job that opens modally, its window is already gone by now, so the returned child
        ' is not that job's form and callers ignore it.
        Return Forms.MDIEHMS.ActiveMdiChild
    End Function

    ''' <summary>
    ''' While a modal window is up: runs act once on the first modal form of type T, and answers
    ''' every message box with result. Stops when the test's Using block ends.
    ''' </summary>
    Private Function Answer(Of T As Form)(ByVal result As DialogResult, ByVal act As Action(Of T)) As IDisposable
        ' A Windows Forms timer ticks on the UI thread through the message loop. That loop keeps
        ' pumping while ShowDialog or a message box is up, so the handler can reach the modal
        ' window the test is blocked on.
        Dim Tm As New Timer With {.Interval = 50}
        AddHandler Tm.Tick, Sub()
                                ' A copy of OpenForms is walked, because setting DialogResult
                                ' closes a form and would change the collection during the loop.
                                For Each F As Form In Application.OpenForms.Cast(Of Form).ToList
                                    ' Message boxes are recognised by their form type's name. Each
                                    ' one found on a tick is closed with result, so a chain of
                                    ' prompts is answered one tick after another.
                                    If F.GetType.Name = "MessageBoxForm" Then
                                        F.DialogResult = result
                                    ElseIf TypeOf F Is T AndAlso F.Modal AndAlso act IsNot Nothing Then
                                        ' act is cleared before it runs, so later ticks don't run
                                        ' it again while the same modal form is still open. A
                                        ' second opening of the form needs a second Answer.
                                        Dim A = act : act = Nothing
                                        ' BeginInvoke defers the action until after this tick
                                        ' returns. The action can then click buttons that raise
                                        ' their own message boxes, which the still-running timer
                                        ' answers.
                                        F.BeginInvoke(Sub() A(F))
                                    End If
                                Next
                            End Sub
        Tm.Start()
        ' The caller's Using disposes the timer, which stops it. Handing it back as IDisposable
        ' gives the caller nothing else to touch.
        Return Tm
    End Function


    Private Sub DoubleClickRow(ByVal grid As DataGridView, ByVal col As String, ByVal value As String)
        ' First throws when no row matches. Every row read before the match needs a value in col,
        ' since ToString is called on it.
        Dim R As DataGridViewRow = grid.Rows.Cast(Of DataGridViewRow).First(Function(X) X.Cells(col).Value.ToString.Trim = value)
        ' Setting the current cell first means handlers that read CurrentRow or CurrentCell see
        ' the chosen row, as after a real double click.
        grid.CurrentCell = R.Cells(col)
        ' OnCellDoubleClick is protected, so it is called by reflection. It raises CellDoubleClick
        ' with the column and row indices, as a real double click would.
        GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grid, {New DataGridViewCellEventArgs(R.Cells(col).ColumnIndex, R.Index)})
    End Sub

    Private Sub Patient(ByVal MrNo As String, ByVal Name As String)
        ' Delete and insert go in one batch, so rerunning with the same MR No replaces the row
        ' instead of colliding with it. The address codes TK01, DT01 and ST01 are fixed values
        ' that later assertions read back.
        Exec(ConSNC, "DELETE FROM PATIENT_REGISTRATION_MASTER WHERE MR_NO='" & MrNo & "' " &
            "INSERT INTO PATIENT_REGISTRATION_MASTER(MR_NO,PATIENT_NAME,NEXT_OF_KIN,DATE_OF_BIRTH,SEX,DOOR,TOWN_CITY,TALUK,DISTRICT,STATE) " &
            "VALUES('" & MrNo & "','" & Name & "','T96 KIN','1970-06-01','M','12','PUNE','TK01','DT01','ST01')")
    End Sub

    ''' <summary>A patient's stay in room RoomType/RoomNo, and the room's state.</summary>
    Private Sub Stay(ByVal MrNo As String, ByVal IpaNo As String, ByVal RoomType As String, ByVal RoomNo As String, ByVal status As String, ByVal flag As String, ByVal roomMrNo As String)
        ' The patient's name is derived from the IPA No. For example, T96A9 gives T96 PATIENT
        ' T96A9, which the IPA No tracking test expects.
        Patient(MrNo, "T96 PATIENT " & IpaNo)
        ' Every row keyed by this room type, IPA No or room is removed before the inserts, so a
        ' stay is rebuilt on each run. The admission starts two days back and is discharged at the
        ' current server time. The surgery code is always T96ICD, and a Nothing roomMrNo becomes
        ' the SQL NULL literal rather than a quoted string.
        Exec(ConSNC, "DELETE FROM ROOM_MASTER WHERE ROOM_TYPE='" & RoomType & "' INSERT INTO ROOM_MASTER(ROOM_TYPE,ACTIVE) VALUES('" & RoomType & "','Y') " &
            "DELETE FROM IP_ADMISSION WHERE IPA_NO='" & IpaNo & "' DELETE FROM IN_PATIENT_DETAIL WHERE IPA_NO='" & IpaNo & "' " &
            "DELETE FROM CURRENT_ROOM_STATUS WHERE ROOM_TYPE='" & RoomType & "' AND ROOM_NO='" & RoomNo & "' " &
            "INSERT INTO IP_ADMISSION(IPA_NO,MR_NO,ADMISSION_DATE,DISCHARGE_DATE,ROOM_TYPE,ROOM_NO,DISCHARGE_STATUS,SURGERY_CODE) VALUES('" & IpaNo & "','" & MrNo & "','" & Today.AddDays(-2).ToString("yyyy-MM-dd") & "',GETDATE(),'" & RoomType & "','" & RoomNo & "','" & status & "','T96ICD') " &
            "INSERT INTO IN_PATIENT_DETAIL(IPA_NO,PATIENT_STATUS,DATE) VALUES('" & IpaNo & "','ADMITTED',GETDATE()) " &
            "INSERT INTO CURRENT_ROOM_STATUS(ROOM_TYPE,ROOM_NO,OCCUPY_FLAG_CODE,MR_NO,ACTIVE) VALUES('" & RoomType & "','" & RoomNo & "','" & flag & "'," & If(roomMrNo Is Nothing, "NULL", "'" & roomMrNo & "'") & ",'Y')")
    End Sub

    Private Sub ChargeHead()
        ' Two charge types share head 961: type 961 with nature MOD4 and rate 450, and type 962
        ' with MOD2 and rate 80. A report filtered to one kind therefore shows one row. Only 961
        ' gets a package amount, 12000.
        Exec(ConSNC, "DELETE FROM CHARGE_HEAD_MASTER WHERE CODE=961 DELETE FROM CHARGE_TYPE_MASTER WHERE CODE IN (961,962) DELETE FROM CHARGE_DESCRIPTION WHERE CODE=961 " &
            "INSERT INTO CHARGE_HEAD_MASTER(CODE,CHARGE_HEAD,ACTIVE) VALUES(961,'T96 HEAD','Y') " &
            "INSERT INTO CHARGE_TYPE_MASTER(CODE,CHARGE_TYPE,CHARGE_HEAD_CODE,CHARGE_NATURE,GENERAL,ACTIVE) VALUES(961,'T96 WARD CHARGE',961,'MOD4',450,'Y') " &
            "INSERT INTO CHARGE_TYPE_MASTER(CODE,CHARGE_TYPE,CHARGE_HEAD_CODE,CHARGE_NATURE,GENERAL,ACTIVE) VALUES(962,'T96 OPD TEST',961,'MOD2',80,'Y') " &
            "INSERT INTO CHARGE_DESCRIPTION(CODE,PACKAGE_AMOUNT,ACTIVE) VALUES(961,12000,'Y')")
    End Sub

    '''<summary>Registers a new paying patient through New Pt's Registration; returns his MR No.</summary>
    Private Function Register(ByVal Name As String) As String
        ' The three settings entries are written before the form is opened. The same three writes
        ' come before every registration that saves.
        SaveSoftwareSetting(Global.ITDepartment.My.MySettings.Default.SettingsLocation, "[EYE PATIENT REGISTRATION PRINTER]", {"PRINTER", "T96PRN"})
        SaveSoftwareSetting(Global.ITDepartment.My.MySettings.Default.SettingsLocation, "[PROXY IP]", {"Proxy", "127.0.0.1"})
        SaveSoftwareSetting(Global.ITDepartment.My.MySettings.Default.SettingsLocation, "[PROXY PORT]", {"Proxy", "3128"})
        ' New Pt's Registration opens as a non-modal child, so Open returns it at once and its
        ' controls are filled here.
        Dim F As NewPtsRegistration = Open(Forms.MDIEHMS.TSMNewPtsReg)
        Pick(F.CmbPatientCategory, "FULL PAYMENT") : Pick(F.CmbPatientType, "GENERAL") : Pick(F.CmbBlock, "HOME BLOCK")
        RegisterPatient(F, Name)
        ' The MR No is looked up by name, so Name must be unique. Callers add a random GUID
        ' fragment for that.
        Return Scalar(ConSNC, "SELECT MR_NO FROM PATIENT_REGISTRATION_MASTER WHERE PATIENT_NAME='" & Name & "'")
    End Function

    <Fact>
    Public Sub ChargeListShowsTheHeadsAdmissionChargesWithTheRoomRate()
        ChargeHead()
        Dim F As ChargeList = Open(Forms.MDIEHMS.TSMChargeList)
        Pick(F.CmbChargeHead, "T96 HEAD")
        F.RdbAdmission.Checked = True
        F.BtnGenerateReport.PerformClick()
        ' With Admission chosen, the grid must hold one row, T96 WARD CHARGE at 450. The head's
        ' other type, T96 OPD TEST at 80, must be left out. The editable new row at the grid's end
        ' is not counted.
        Assert.Equal(1, F.DataGridView1.Rows.Cast(Of DataGridViewRow).Count(Function(R) Not R.IsNewRow))
        Assert.Equal("T96 WARD CHARGE", F.DataGridView1.Rows(0).Cells("CHARGE_TYPE").Value)
        Assert.Equal(450D, CDec(F.DataGridView1.Rows(0).Cells("GENERAL").Value))
        F.Close()
    End Sub

    <Fact>
    Public Sub SurgeryChargeDescriptionShowsTheHeadsPackages()
        ChargeHead()
        Dim F As SurgeryChargeDescription = Open(Forms.MDIEHMS.TSMChargeDescription)
        ' Picking the head alone fills the grid, with no report button pressed. Only charge 961
        ' has a CHARGE_DESCRIPTION row, so one row with 12000 is expected.
        Pick(F.CmbChargeHead, "T96 HEAD")
        Assert.Equal(1, F.DataGridView1.Rows.Cast(Of DataGridViewRow).Count(Function(R) Not R.IsNewRow))
        Assert.Equal("T96 WARD CHARGE", F.DataGridView1.Rows(0).Cells("CHARGE_TYPE").Value)
        Assert.Equal(12000D, CDec(F.DataGridView1.Rows(0).Cells("PACKAGE_AMOUNT").Value))
        F.Close()
    End Sub

    <Fact>
    Public Sub AdmissionOptionSettingKeepsTheChoicesForTheNextOpening()
        ' The option form opens modally, so its choices are made from the timer. OK answers any
        ' message box Apply shows.
        Using Answer(Of AdmissionOptionSetting)(DialogResult.OK, Sub(F)
                                                                       F.RdbAdmission.Checked = True
                                                                       F.RdbDisable.Checked = True
                                                                       F.BtnApply.PerformClick()
                                                                   End Sub)
            Open(Forms.MDIEHMS.TSMSIAdmissionOption)
        End Using
        ' Apply must persist to the application settings: ChargeList becomes Admission, and
        ' AccountHeadDisplay becomes false from the Disable choice.
        Assert.Equal("Admission", Global.ITDepartment.My.MySettings.Default.ChargeList)
        Assert.False(Global.ITDepartment.My.MySettings.Default.AccountHeadDisplay)
        ' Stays Nothing if the action never runs, so the final assertion fails rather than passing
        ' on stale data.
        Dim Shown As Boolean() = Nothing
        Using Answer(Of AdmissionOptionSetting)(DialogResult.OK, Sub(F)
                                                                       ' Read before Close, while the reopened form still
                                                                       ' shows what it loaded from the settings.
                                                                       Shown = {F.RdbAdmission.Checked, F.RdbDisable.Checked}
                                                                       F.BtnClose.PerformClick()
                                                                   End Sub)
            Open(Forms.MDIEHMS.TSMSIAdmissionOption)
        End Using
        Assert.Equal({True, True}, Shown)
    End Sub

    <Fact>
    Public Sub UserMasterUpdatesTheDoubleClickedAccount()
        ' Seeds account 961 with a known password and ACTIVE Y, so the assertion can tell which
        ' fields the edit changed.
        Exec(ConSNC, "DELETE FROM OPERATOR_MASTER WHERE OPERATOR_CODE='961' " &
            "INSERT INTO OPERATOR_MASTER(OPERATOR_CODE,OPERATOR_NAME,GROUP_CODE,OPERATOR_PASSWORD,ACTIVE) VALUES('961','T96 CASHIER','001','old96','Y')")
        ' Yes answers each confirmation during the edit. The double click loads the account into
        ' the edit fields before they are overwritten.
        Using Answer(Of UserMaster)(DialogResult.Yes, Sub(F)
                                                            DoubleClickRow(F.DataGridView1, "OPERATOR_CODE", "961")
                                                            F.TxtPassword.Text = "new96" : F.TxtRePassword.Text = "new96"
                                                            F.CmbActive.Text = "N"
                                                            F.BtnEdit.PerformClick()
                                                            F.BtnClose.PerformClick()
                                                        End Sub)
            Open(Forms.MDIEHMS.TSMUserMaster)
        End Using
        ' The name must stay as seeded, while the password and ACTIVE take the edited values.
        Assert.Equal("T96 CASHIER|new96|N", Scalar(ConSNC, "SELECT OPERATOR_NAME+'|'+OPERATOR_PASSWORD+'|'+ACTIVE FROM OPERATOR_MASTER WHERE OPERATOR_CODE='961'"))
    End Sub

    <Fact>
    Public Sub MenuAuthoritySettingReplacesTheUsersRightsButKeepsHisModules()
        ' User 962 starts with two rights rows: REFUND BILL in module ADMISSION, and EHMS in
        ' SOFTWARE MODULE.
        Exec(ConSNC, "DELETE FROM OPERATOR_MASTER WHERE OPERATOR_CODE='962' DELETE FROM AUTHORITY_SETTING_EHMS WHERE USER_CODE='962' " &
            "INSERT INTO OPERATOR_MASTER(OPERATOR_CODE,OPERATOR_NAME,GROUP_CODE,OPERATOR_PASSWORD,ACTIVE) VALUES('962','T96 WARDEN','001','pw','Y') " &
            "INSERT INTO AUTHORITY_SETTING_EHMS(USER_CODE,AUTHORITY,MODULE) VALUES('962','REFUND BILL','ADMISSION') " &
            "INSERT INTO AUTHORITY_SETTING_EHMS(USER_CODE,AUTHORITY,MODULE) VALUES('962','EHMS','SOFTWARE MODULE')")
        Dim F As MenuAuthoritySetting = Open(Forms.MDIEHMS.TSMMenuAuthoritySetting)
        F.CmbUserName.SelectedValue = "962"
        F.BtnSubmit.PerformClick()
        ' Column 0 is the tick box. Only REFUND BILL may show as ticked, so the SOFTWARE MODULE
        ' row is not offered as a right in this grid.
        Dim Ticked = F.DGVAuthoritySetting.Rows.Cast(Of DataGridViewRow).Where(Function(R) CBool(R.Cells(0).Value)).Select(Function(R) R.Cells("ColAuthority").Value.ToString).ToList
        Assert.Equal({"REFUND BILL"}, Ticked)
        For Each R As DataGridViewRow In F.DGVAuthoritySetting.Rows
            ' Leaves HOLD ROOM as the only ticked row and unticks all others, REFUND BILL
            ' included.
            R.Cells(0).Value = (R.Cells("ColAuthority").Value.ToString = "HOLD ROOM")
        Next
        Answering(DialogResult.Yes, Sub() F.BtnApply.PerformClick())
        ' After Apply the user must have exactly two rows: the new HOLD ROOM right, stored under
        ' module WARD, and the untouched SOFTWARE MODULE row. REFUND BILL is gone.
        Assert.Equal(2, CInt(Scalar(ConSNC, "SELECT COUNT(*) FROM AUTHORITY_SETTING_EHMS WHERE USER_CODE='962'")))
        Assert.Equal(2, CInt(Scalar(ConSNC, "SELECT COUNT(*) FROM AUTHORITY_SETTING_EHMS WHERE USER_CODE='962' AND (AUTHORITY+'/'+MODULE IN ('HOLD ROOM/WARD','EHMS/SOFTWARE MODULE'))")))
        F.Close()
    End Sub

    ''' <summary>Ticks or unticks one of EHMSADMIN's rights in Tools > User Authority Setting.</summary>
    Private Sub SetRight(ByVal authority As String, ByVal ticked As Boolean)
        Dim F As MenuAuthoritySetting = Open(Forms.MDIEHMS.TSMMenuAuthoritySetting)
        F.CmbUserName.SelectedValue = "1"
        F.BtnSubmit.PerformClick()
        ' First throws if the authority is not listed in the grid. The value set replaces whatever
        ' tick the row loaded with.
        F.DGVAuthoritySetting.Rows.Cast(Of DataGridViewRow).First(Function(R) R.Cells("ColAuthority").Value.ToString = authority).Cells(0).Value = ticked
        Answering(DialogResult.Yes, Sub() F.BtnApply.PerformClick())
        F.Close()
    End Sub

    <Fact>
    Public Sub LogoutShutsTheRightsItemsAndEachMasterSettingRightGivesItsOwnItem()
        ' The right is removed before logout, so the next sign-in shows whether the proxy item
        ' follows its own right.
        SetRight("PROXY SERVER SETTING", False)
        Dim M As MDIEHMS = Forms.MDIEHMS
        M.TSMLogout.PerformClick()
        ' Or makes Shut false if any one of the four items is still enabled after logout.
        Dim Shut As Boolean = Not (M.TsmMREntry.Enabled Or M.TsmFUPEntry.Enabled Or M.TSMSMSService.Enabled Or M.TSMProxySetting.Enabled)
        SignIn()
        ' Read from the menus right after SignIn, before the right is put back.
        Dim Given As Boolean() = {M.TSMSMSService.Enabled, M.TSMProxySetting.Enabled}
        ' The right is restored before any assertion, so a failing check does not leave EHMSADMIN
        ' without it for later tests.
        SetRight("PROXY SERVER SETTING", True)
        Assert.True(Shut)
        ' SMS service stays enabled while proxy setting is disabled, so each item depends on its
        ' own right and not on a shared one.
        Assert.Equal({True, False}, Given)
    End Sub

    <Fact>
    Public Sub LoginFromTheMenuDisposesTheLoginForm()
        Dim M As MDIEHMS = Forms.MDIEHMS
        ' Open clicks Logout, signing in first if needed, so the Login item below starts from a
        ' logged-out state.
        Open(M.TSMLogout)
        Dim Dialog As LoginForm = Nothing
        ' Login from the menu shows LoginForm modally. The action keeps a reference to that
        ' instance and signs in through it.
        Using Answer(Of LoginForm)(DialogResult.OK, Sub(F)
                                                         Dialog = F
                                                         F.CmbUserName.SelectedValue = "1"
                                                         F.TxtPassword.Text = "admin"
                                                         F.BtnLogin.PerformClick()
                                                     End Sub)
            M.TSMLogin.PerformClick()
        End Using
        ' The kept reference is to the dialog that was actually shown, so IsDisposed checks that
        ' very instance after the menu handler returns.
        Assert.True(Dialog.IsDisposed)
    End Sub

    <Fact>
    Public Sub FollowupPlaceMasterAddsThePlaceWithItsDays()
        ' The random part keeps each run's place name unique.
        Dim Place As String = "T96 PLACE " & Guid.NewGuid.ToString("N").Substring(0, 8).ToUpper
        ' Clears places left by earlier runs, matched by prefix since their random suffixes
        ' differ.
        Exec(ConSNC, "DELETE FROM REV_FOLLOWUP_PLACE WHERE FOLLOWUP_PLACE LIKE 'T96 PLACE%'")
        Using Answer(Of FollowupPlaceMaster)(DialogResult.Yes, Sub(F)
                                                                     F.TxtFollowupPlace.Text = Place
                                                                     F.ChkMonday.Checked = True : F.ChkFriday.Checked = True
                                                                     F.BtnAdd.PerformClick()
                                                                     F.BtnClose.PerformClick()
                                                                 End Sub)
            Open(Forms.MDIEHMS.TSMIFallowupPlaceMaster)
        End Using
        ' Days are joined Sunday to Saturday as 0 or 1, then ACTIVE is appended. Monday and Friday
        ' ticked give 0,1,0,0,0,1,0 and then Y, which is 0100010Y.
        Assert.Equal("0100010Y", Scalar(ConSNC, "SELECT CAST(CAST(SUN AS INT) AS VARCHAR)+CAST(CAST(MON AS INT) AS VARCHAR)+CAST(CAST(TUE AS INT) AS VARCHAR)+CAST(CAST(WED AS INT) AS VARCHAR)+" &
            "CAST(CAST(THU AS INT) AS VARCHAR)+CAST(CAST(FRI AS INT) AS VARCHAR)+CAST(CAST(SAT AS INT) AS VARCHAR)+ACTIVE FROM REV_FOLLOWUP_PLACE WHERE FOLLOWUP_PLACE='" & Place & "'"))
    End Sub

    <Fact>
    Public Sub HoldRoomHoldsTheFreedRoomOfAPatientDischargedToday()
        ' A discharged stay, status DIS, in a room flagged OFC003 with no MR No. The hold job must
        ' pick this room up.
        Stay("T96MR1", "T96A1", "T96 HOLD", "961", "DIS", "OFC003", Nothing)
        Dim F As HoldRoom = Open(Forms.MDIEHMS.TSMIHoldRoom)
        Pick(F.CmbRoomType, "T96 HOLD")
        F.BtnSubmit.PerformClick()
        ' Only the seeded room of this test's own room type can match, so exactly one row is
        ' expected.
        Assert.Equal(1, F.DGVPatientDetail.Rows.Count)
        F.ChkAll.Checked = True
        Answering(DialogResult.Yes, Sub() F.BtnHoldRoom.PerformClick())
        ' Holding must write the discharged patient's MR No into the room and change its flag from
        ' OFC003 to OFC002.
        Assert.Equal("T96MR1|OFC002", Scalar(ConSNC, "SELECT MR_NO+'|'+OCCUPY_FLAG_CODE FROM CURRENT_ROOM_STATUS WHERE ROOM_TYPE='T96 HOLD' AND ROOM_NO='961'"))
        F.Close()
    End Sub

    <Fact>
    Public Sub ReleaseRoomFreesTheHeldRoom()
        ' The opposite state: a room flagged OFC002 that still carries the patient's MR No.
        Stay("T96MR2", "T96A2", "T96 RELEASE", "962", "DIS", "OFC002", "T96MR2")
        Dim F As ReleaseRoom = Open(Forms.MDIEHMS.TSMIReleaseRoom)
        Pick(F.CmbRoomType, "T96 RELEASE")
        F.BtnSubmit.PerformClick()
        Assert.Equal(1, F.DGVPatientDetail.Rows.Count)
        F.ChkAll.Checked = True
        Answering(DialogResult.Yes, Sub() F.BtnRelease.PerformClick())
        ' ISNULL is needed because in SQL Server a string joined to NULL gives NULL. A released
        ' room must have no MR No and flag OFC003, so the result is |OFC003.
        Assert.Equal("|OFC003", Scalar(ConSNC, "SELECT ISNULL(MR_NO,'')+'|'+OCCUPY_FLAG_CODE FROM CURRENT_ROOM_STATUS WHERE ROOM_TYPE='T96 RELEASE' AND ROOM_NO='962'"))
        ' The released room must also leave the grid.
        Assert.Equal(0, F.DGVPatientDetail.Rows.Count)
        F.Close()
    End Sub

    <Fact>
    Public Sub ReceivePatientMarksTheAdmittedPatientReceived()
        ' T96ICD is the surgery code every Stay writes, so its description is what the grid shows
        ' as ADMITTED_FOR.
        Exec(ConSNC, "DELETE FROM ICD_CODE_MASTER WHERE ICD_CODE='T96ICD' INSERT INTO ICD_CODE_MASTER(ICD_CODE,ICD_TYPE_CODE,ICD_DESCRIPTION) VALUES('T96ICD','O','T96 CATARACT')")
        ' An admitted stay, status ADM, whose IN_PATIENT_DETAIL row has no receive date yet.
        Stay("T96MR3", "T96A3", "T96 RECEIVE", "963", "ADM", "OFC001", "T96MR3")
        Dim F As ReceivePatient = Open(Forms.MDIEHMS.TSMIReceivePatient)
        F.TxtIPANo.Text = "T96A3"
        F.BtnSubmit.PerformClick()
        Assert.Equal(1, F.DGVPatientDetail.Rows.Count)
        Assert.Equal("T96 CATARACT", F.DGVPatientDetail.Rows(0).Cells("ADMITTED_FOR").Value)
        F.ChkAll.Checked = True
        Answering(DialogResult.Yes, Sub() F.BtnReceivePatients.PerformClick())
        ' Receiving must stamp a RECEIVE_DATE and write the signed-in user's code, 1, as
        ' RECEIVE_BY.
        Assert.Equal("1", Scalar(ConSNC, "SELECT RECEIVE_BY FROM IN_PATIENT_DETAIL WHERE IPA_NO='T96A3' AND RECEIVE_DATE IS NOT NULL"))
        Assert.Equal(0, F.DGVPatientDetail.Rows.Count)
        F.Close()
    End Sub

    ' Cancel keeps the first three characters of the next of kin, or all of a shorter one.
    <Fact>
    Public Sub NewRegistrationCancelKeepsAShortNextOfKin()
        SaveSoftwareSetting(Global.ITDepartment.My.MySettings.Default.SettingsLocation, "[EYE PATIENT REGISTRATION PRINTER]", {"PRINTER", "T96PRN"})
        Dim F As NewPtsRegistration = Open(Forms.MDIEHMS.TSMNewPtsReg)
        ' Two characters, fewer than the three that Cancel keeps.
        F.TxtNOK.Text = "RA"
        F.BtnCancel.PerformClick()
        ' The short value comes back padded with one space to three characters.
        Assert.Equal("RA ", F.TxtNOK.Text)
        F.Close()
    End Sub

    <Fact>
    Public Sub WardPanelSavesTheRoomsFloorAndActivity()
        ' Seeds one room, two floors and a toilet type. The room starts on floor T96F1 with ward
        ' type MALE and ACTIVE Y.
        Exec(ConSNC, "DELETE FROM ROOM_MASTER WHERE ROOM_TYPE='T96 PANEL' DELETE FROM CURRENT_ROOM_STATUS WHERE ROOM_TYPE='T96 PANEL' " &
            "DELETE FROM FLOOR_MASTER WHERE FLOOR_CODE IN ('T96F1','T96F2') DELETE FROM TOILET_TYPE_MASTER WHERE TOILET_TYPE_CODE='T96T' " &
            "INSERT INTO ROOM_MASTER(ROOM_TYPE,ACTIVE) VALUES('T96 PANEL','Y') " &
            "INSERT INTO FLOOR_MASTER(FLOOR_CODE,FLOOR_DESCRIPTION) VALUES('T96F1','T96 GROUND') INSERT INTO FLOOR_MASTER(FLOOR_CODE,FLOOR_DESCRIPTION) VALUES('T96F2','T96 FIRST') " &
            "INSERT INTO TOILET_TYPE_MASTER(TOILET_TYPE_CODE,TOILET_DESCRIPTION) VALUES('T96T','T96 ATTACHED') " &
            "INSERT INTO CURRENT_ROOM_STATUS(ROOM_TYPE,ROOM_NO,FLOOR_CODE,TOILET_TYPE_CODE,PATIENT_TYPE,PACKAGE,WARD_TYPE,OCCUPY_FLAG_CODE,ACTIVE) VALUES('T96 PANEL','964','T96F1','T96T','PAY','','MALE','OFC003','Y')")
        Dim F As WardPanel = Open(Forms.MDIEHMS.TSMIWardPanel)
        Pick(F.CmbRoomType, "T96 PANEL")
        ' ALL on both filters lets the room through whatever its floor and toilet type.
        F.CmbFloor.SelectedValue = "ALL" : F.CmbToiletType.SelectedValue = "ALL"
        F.BtnSubmit.PerformClick()
        Assert.Equal(1, F.DGVWardDetail.Rows.Count)
        ' The edits are made in the grid cells, which Save reads.
        F.DGVWardDetail.Rows(0).Cells("ColFloor").Value = "T96F2"
        F.DGVWardDetail.Rows(0).Cells("ColActive").Value = False
        Answering(DialogResult.Yes, Sub() F.BtnSave.PerformClick())
        ' Floor and ACTIVE must take the edits, with the unticked cell giving N. Toilet type and
        ' ward type must stay as seeded.
        Assert.Equal("T96F2|T96T|MALE|N", Scalar(ConSNC, "SELECT FLOOR_CODE+'|'+TOILET_TYPE_CODE+'|'+WARD_TYPE+'|'+ACTIVE FROM CURRENT_ROOM_STATUS WHERE ROOM_TYPE='T96 PANEL' AND ROOM_NO='964'"))
        F.Close()
    End Sub

    <Fact>
    Public Sub MREntryListsTheTypesCodesAndNamesTheChosenCode()
        ' Type T96 gets exactly two ICD codes, so the code list for that type can be checked in
        ' full.
        Exec(ConSNC, "DELETE FROM TYPE_MASTER WHERE TYPE_CODE='T96' DELETE FROM ICD_CODE_MASTER WHERE ICD_TYPE_CODE='T96' " &
            "INSERT INTO TYPE_MASTER(TYPE_CODE,TYPE_DESCRIPTION) VALUES('T96','T96 TYPE') " &
            "INSERT INTO ICD_CODE_MASTER(ICD_CODE,ICD_TYPE_CODE,ICD_DESCRIPTION) VALUES('T96C1','T96','T96 GLAUCOMA') " &
            "INSERT INTO ICD_CODE_MASTER(ICD_CODE,ICD_TYPE_CODE,ICD_DESCRIPTION) VALUES('T96C2','T96','T96 SQUINT')")
        Dim F As MREntry = Open(Forms.MDIEHMS.TsmMREntry)
        Pick(F.CmbType, "T96 TYPE")
        ' Items are sorted before the comparison, so their load order doesn't matter. A blank item
        ' is expected alongside the two codes.
        Assert.Equal({"", "T96C1", "T96C2"}, F.CmbICode.Items.Cast(Of Object).Select(Function(X) X.ToString).OrderBy(Function(X) X).ToArray)
        ' FindStringExact selects by the shown text. Choosing the code must fill in its
        ' description.
        F.CmbICode.SelectedIndex = F.CmbICode.FindStringExact("T96C2")
        Assert.Equal("T96 SQUINT", F.CmbIDescription.Text)
        F.Close()
    End Sub

    <Fact>
    Public Sub PatientTrackingFindsThePatientByName()
        ' A unique name, so the search finds this patient alone.
        Dim Name As String = "T96 TRACKED " & Guid.NewGuid.ToString("N").Substring(0, 6).ToUpper
        Patient("T96MR4", Name)
        Dim F As PatientTracking = Open(Forms.MDIEHMS.TSEnquiry)
        F.CmbPatientName.Text = Name
        F.BtnGenerateReport.PerformClick()
        ' The message text is compared character for character with what the form writes.
        Assert.Equal("1 Records founded !", F.LblMessage.Text)
        Assert.Equal("T96MR4", F.DataGridView1.Rows(0).Cells("MR_NO").Value)
        ' The district code DT01, set by Patient, is expected to show as HOME DISTRICT.
        Assert.Equal("HOME DISTRICT", F.DataGridView1.Rows(0).Cells("DISTRICT_NAME").Value)
        F.Close()
    End Sub

    <Fact>
    Public Sub DischargeMedicineTemplateAddsTheMedicineToANewGroup()
        ' Seeds a medicine, a day count of 96 and a time slice, each of which the form's combos
        ' must offer. The group T96GROUP starts empty.
        Exec(ConSNC, "DELETE FROM NEW_DISCHARGE_MEDICINE1 WHERE SURCAT='T96GROUP' DELETE FROM EYE_DROPS WHERE DNAME='T96 DROPS' " &
            "DELETE FROM DAYS_MASTER WHERE DAYS_COUNT=96 DELETE FROM DISCH_MEDICINE_TIME WHERE TSLICE='T96 NOON' " &
            "INSERT INTO EYE_DROPS(DNAME,ACTIVE) VALUES('T96 DROPS','Y') INSERT INTO DAYS_MASTER(DAYS_COUNT) VALUES(96) INSERT INTO DISCH_MEDICINE_TIME(TSLICE) VALUES('T96 NOON')")
        Dim F As DesignDischargeMedicineTemplate = Open(Forms.MDIEHMS.TSMIMedicineTemplate)
        ' The group name is typed rather than picked, since the group does not exist yet.
        F.CmbMedicineGroupName.Text = "T96GROUP"
        Pick(F.CmbMedicineName, "T96 DROPS") : Pick(F.CmbDays, "96") : Pick(F.CmbTimming1, "T96 NOON")
        F.NUDSequence.Value = 3
        Answering(DialogResult.Yes, Sub() F.BtnAdd.PerformClick())
        ' The time slice goes into C1 while C2 stays empty, which gives the double bar. Sequence
        ' is 3 as set, and LINK_RC is 0 for the first row of a new group.
        Assert.Equal("T96 DROPS|96|T96 NOON||3|0", Scalar(ConSNC, "SELECT MEDICINE+'|'+CAST(DAYS AS VARCHAR)+'|'+C1+'|'+C2+'|'+CAST(SEQUENCE AS VARCHAR)+'|'+CAST(LINK_RC AS VARCHAR) FROM NEW_DISCHARGE_MEDICINE1 WHERE SURCAT='T96GROUP'"))
        F.Close()
    End Sub

    ''' <summary>
    ''' Runs once per category. FULL PAYMENT must give an MR No starting with P, a fee of 100 and
    ''' transaction RECPT. FREE must give F, 0 and HPA.
    ''' </summary>
    <Theory>
    <InlineData("FULL PAYMENT", "P", 100, "RECPT")>
    <InlineData("FREE", "F", 0, "HPA")>
    Public Sub NewRegistrationSavesThePatientWithTheCategorysNumberAndFee(ByVal category As String, ByVal prefix As String, ByVal fee As Integer, ByVal transaction As String)
        SaveSoftwareSetting(Global.ITDepartment.My.MySettings.Default.SettingsLocation, "[EYE PATIENT REGISTRATION PRINTER]", {"PRINTER", "T96PRN"})
        SaveSoftwareSetting(Global.ITDepartment.My.MySettings.Default.SettingsLocation, "[PROXY IP]", {"Proxy", "127.0.0.1"})
        SaveSoftwareSetting(Global.ITDepartment.My.MySettings.Default.SettingsLocation, "[PROXY PORT]", {"Proxy", "3128"})
        Dim Name As String = "T96 NEW " & Guid.NewGuid.ToString("N").Substring(0, 6).ToUpper
        Dim F As NewPtsRegistration = Open(Forms.MDIEHMS.TSMNewPtsReg)
        Pick(F.CmbPatientCategory, category) : Pick(F.CmbPatientType, "GENERAL") : Pick(F.CmbBlock, "HOME BLOCK")
        F.CmbIDProof.SelectedValue = 1
        F.TxtPatientName.Text = Name : F.TxtNOK.Text = "T96 KIN"
        ' An age of forty years and three days. Only the birth year is checked below.
        F.DTPDOB.Value = Today.AddYears(-40).AddDays(-3)
        F.TxtDoor.Text = "T96 DOOR" : F.TxtLocality.Text = "T96 STREET" : F.TxtTaluck.Text = "T96 TOWN"
        ' OK answers the message boxes that Save raises.
        Answering(DialogResult.OK, Sub() F.BtnSave.PerformClick())
        Dim MrNo As String = Scalar(ConSNC, "SELECT MR_NO FROM PATIENT_REGISTRATION_MASTER WHERE PATIENT_NAME='" & Name & "'")
        Assert.StartsWith(prefix, MrNo)
        ' The new MR No must also be reported in the form's message text.
        Assert.Contains("MR No is: " & MrNo, F.TxtMessage.Text)
        ' TALUK, DISTRICT and STATE must hold the codes TK01, DT01 and ST01 rather than the typed
        ' town text. The birth year comes from the date picker.
        Assert.Equal("TK01|DT01|ST01|IN|LC001|" & Today.AddYears(-40).ToString("yyyy"), Scalar(ConSNC, "SELECT TALUK+'|'+DISTRICT+'|'+STATE+'|'+COUNTRY+'|'+BASE_UNIT+'|'+CAST(YEAR(DATE_OF_BIRTH) AS VARCHAR) FROM PATIENT_REGISTRATION_MASTER WHERE MR_NO='" & MrNo & "'"))
        ' The category code is read back from the combo itself, so the check holds whatever code
        ' each category maps to.
        Assert.Equal(F.CmbPatientCategory.SelectedValue.ToString & "|PT001|LC001", Scalar(ConSNC, "SELECT CATEGORY_CODE+'|'+TYPE_CODE+'|'+ALLOCATION_CODE FROM PATIENT_REGISTRATION_DETAIL WHERE MR_NO='" & MrNo & "'"))
        ' The fee is cast to INT before joining, so a stored 100.00 compares as 100. The operator
        ' must be the signed-in user, 1.
        Assert.Equal(fee & "|" & transaction & "|1", Scalar(ConSNC, "SELECT CAST(CAST(FEES_PAID AS INT) AS VARCHAR)+'|'+TRANSACTION_CODE+'|'+OPERATOR_CODE FROM CASH_PAID WHERE MODULE_CODE='MOD1' AND MR_NO='" & MrNo & "'"))
        F.Close()
    End Sub

    <Fact>
    Public Sub FollowupEntrySavesTheVisitOfTheOperatedPatient()
        Patient("T96MR5", "T96 OPERATED")
        ' A discharged admission with an operated right eye. The medical record row names the
        ' surgery code and gives the visit date, and surgery no 9605 links to the admission.
        Exec(ConSNC, "DELETE FROM IP_ADMISSION WHERE IPA_NO='T96A5' DELETE FROM MEDICAL_RECORD_DTL WHERE MR_NO='T96MR5' DELETE FROM OT_SURGERY_HDR WHERE SURGERY_NO=9605 " &
            "DELETE FROM ICD_CODE_MASTER WHERE ICD_CODE='T96S' DELETE FROM MR_FOLLOWUP_HDR WHERE MR_NO='T96MR5' " &
            "INSERT INTO IP_ADMISSION(IPA_NO,MR_NO,ADMISSION_DATE,DISCHARGE_STATUS) VALUES('T96A5','T96MR5','2026-01-10','DIS') " &
            "INSERT INTO ICD_CODE_MASTER(ICD_CODE,ICD_TYPE_CODE,ICD_DESCRIPTION) VALUES('T96S','T','T96 PHACO') " &
            "INSERT INTO MEDICAL_RECORD_DTL(VISIT_DATE,MR_NO,IPA_NO,ICD_CODE,ICD_TYPE_CODE,EYE) VALUES('2026-01-11','T96MR5','T96A5','T96S','T','RE') " &
            "INSERT INTO OT_SURGERY_HDR(SURGERY_NO,MR_NO,IPA_NO) VALUES(9605,'T96MR5','T96A5')")
        Dim F As FollowupEntry = Open(Forms.MDIEHMS.TsmFUPEntry)
        ' New first clears the form for entry.
        F.BtnNew.PerformClick()
        F.TxtMrNo.Text = "T96MR5"
        ' OnKeyPress is protected. Raising it with Enter, character 13, runs the MR No lookup the
        ' way a pressed key would.
        GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.TxtMrNo, {New KeyPressEventArgs(ChrW(13))})
        ' The one surgery row is selected, which fills the surgery fields asserted next.
        F.DgvSurgery.ClearSelection() : F.DgvSurgery.Rows(0).Selected = True
        Assert.Equal({"T96 OPERATED", "T96A5", "T96S", "T96 PHACO"}, {F.TxtName.Text, F.TxtIpaNo.Text, F.TxtIcdCode.Text, F.TxtSurName.Text})
        F.TxtAstigmatism.Text = "0.5" : F.TxtRemark.Text = "T96 CLEAR"
        Answering(DialogResult.OK, Sub() F.BtnSave.PerformClick())
        ' The saved follow-up must carry the admission, code, surgery no, eye and remark, plus the
        ' signed-in user. Its surgery date must be the medical record's visit date and its visit
        ' date today.
        Assert.Equal("T96A5|T96S|9605|RE|T96 CLEAR|1|2026-01-11|" & Today.ToString("yyyy-MM-dd"), Scalar(ConSNC, "SELECT IPA_NO+'|'+SURGERY_CODE+'|'+CAST(CAST(SURGERY_NO AS INT) AS VARCHAR)+'|'+EYE+'|'+REMARKSVA+'|'+USER_CODE+'|'+" &
            "CONVERT(VARCHAR(10),SURGERY_DATE,120)+'|'+CONVERT(VARCHAR(10),VISITDATE,120) FROM MR_FOLLOWUP_HDR WHERE MR_NO='T96MR5'"))
        F.Close()
    End Sub

    <Fact>
    Public Sub RefundBillRefundsHalfTheReceiptAndMarksItRefunded()
        ' A billing receipt printer entry is written before the refund form opens.
        SaveSoftwareSetting(Global.ITDepartment.My.MySettings.Default.SettingsLocation, "[BILLING RECEIPT PRINTER]", {"PRINTER", "T96PRN"})
        ChargeHead()
        Patient("T96MR6", "T96 REFUNDED")
        ' Receipt T96R6 is a live bill of 601 under charge type 961. T96H is a refund category the
        ' form must offer.
        Exec(ConSNC, "DELETE FROM CASH_DETAIL_MASTER WHERE RECEIPT_NO='T96R6' DELETE FROM BILL_STATUS_MASTER WHERE RECEIPT_NO='T96R6' DELETE FROM REFUND_CATEGORY_MASTER WHERE CATEGORY_CODE='T96H' " &
            "INSERT INTO REFUND_CATEGORY_MASTER(CATEGORY_CODE,REFUND_CATEGORY,ACTIVE) VALUES('T96H','HALF REFUND','Y') " &
            "INSERT INTO CASH_DETAIL_MASTER(RECEIPT_NO,MR_NO,MODULE_CODE,CHARGE_TYPE_CODE,DATE,AMOUNT,USER_CODE,BILL_STATUS,PAYMENT_MODE,CATEGORY_CODE) VALUES('T96R6','T96MR6','MOD2',961,GETDATE(),601,'1','BILLING','PC001','CATC001')")
        ' The refund form is modal, so it is driven from the timer. Yes answers each confirmation,
        ' and TSRefundDetail opens the refund section before its fields are filled.
        Using Answer(Of RefundBill)(DialogResult.Yes, Sub(F)
                                                            F.TxtReceiptNo.Text = "T96R6"
                                                            F.BtnSubmit.PerformClick()
                                                            F.TSRefundDetail.PerformClick()
                                                            F.CmbRefundCategory.SelectedValue = "T96H"
                                                            F.CmbRefundMode.SelectedValue = "PC001"
                                                            F.TxtRemark.Text = "T96 HALF"
                                                            F.BtnRefundAmount.PerformClick()
                                                            F.TSClose.PerformClick()
                                                        End Sub)
            Open(Forms.MDIEHMS.TSMSIRefund)
        End Using
        ' The refund row keeps the total of 601 and a refund of 300. CAST to INT drops any
        ' fraction, so both 300.5 (half of 601) and 300 read as 300. The head is the receipt's
        ' charge type 961, and the authority and cashier are user 1.
        Assert.Equal("T96MR6|601|300|961|1|T96H|T96 HALF|1|PC001", Scalar(ConSNC, "SELECT MR_NO+'|'+CAST(CAST(TOTAL_AMOUNT AS INT) AS VARCHAR)+'|'+CAST(CAST(REFUND_AMOUNT AS INT) AS VARCHAR)+'|'+CAST(REFUND_HEAD_CODE AS VARCHAR)+'|'+" &
            "CAST(REFUND_AUTHORITY_CODE AS VARCHAR)+'|'+REFUND_CATEGORY_CODE+'|'+REMARK+'|'+CASHIER_CODE+'|'+REFUND_MODE FROM BILL_STATUS_MASTER WHERE RECEIPT_NO='T96R6' AND BILL_MODE='REFUND'"))
        ' The original receipt's status must change to REFUND.
        Assert.Equal("REFUND", Scalar(ConSNC, "SELECT BILL_STATUS FROM CASH_DETAIL_MASTER WHERE RECEIPT_NO='T96R6'"))
    End Sub

    <Fact>
    Public Sub UserMasterRefusesTheNameOfAnotherAccount()
        ' Two accounts are seeded. The edit below tries to give 964 the name of 963.
        Exec(ConSNC, "DELETE FROM OPERATOR_MASTER WHERE OPERATOR_CODE IN ('963','964') " &
            "INSERT INTO OPERATOR_MASTER(OPERATOR_CODE,OPERATOR_NAME,GROUP_CODE,OPERATOR_PASSWORD,ACTIVE) VALUES('963','T96 FIRST','001','pw3','Y') " &
            "INSERT INTO OPERATOR_MASTER(OPERATOR_CODE,OPERATOR_NAME,GROUP_CODE,OPERATOR_PASSWORD,ACTIVE) VALUES('964','T96 SECOND','001','pw4','Y')")
        Using Answer(Of UserMaster)(DialogResult.Yes, Sub(F)
                                                            DoubleClickRow(F.DataGridView1, "OPERATOR_CODE", "964")
                                                            F.TxtUserName.Text = "T96 FIRST" : F.TxtPassword.Text = "new4" : F.TxtRePassword.Text = "new4"
                                                            F.BtnEdit.PerformClick()
                                                            F.BtnClose.PerformClick()
                                                        End Sub)
            Open(Forms.MDIEHMS.TSMUserMaster)
        End Using
        ' Name and password both stay as seeded, so the whole edit is refused, not only the name.
        Assert.Equal("T96 SECOND|pw4", Scalar(ConSNC, "SELECT OPERATOR_NAME+'|'+OPERATOR_PASSWORD FROM OPERATOR_MASTER WHERE OPERATOR_CODE='964'"))
    End Sub

    <Fact>
    Public Sub RefundBillOffersNoRefundOfACancelledBill()
        SaveSoftwareSetting(Global.ITDepartment.My.MySettings.Default.SettingsLocation, "[BILLING RECEIPT PRINTER]", {"PRINTER", "T96PRN"})
        ChargeHead()
        Patient("T96MR7", "T96 CANCELLED")
        ' The receipt is marked CANCEL in both tables, as a bill that was already cancelled.
        Exec(ConSNC, "DELETE FROM CASH_DETAIL_MASTER WHERE RECEIPT_NO='T96R7' DELETE FROM BILL_STATUS_MASTER WHERE RECEIPT_NO='T96R7' " &
            "INSERT INTO CASH_DETAIL_MASTER(RECEIPT_NO,MR_NO,MODULE_CODE,CHARGE_TYPE_CODE,DATE,AMOUNT,USER_CODE,BILL_STATUS,PAYMENT_MODE,CATEGORY_CODE) VALUES('T96R7','T96MR7','MOD2',961,GETDATE(),500,'1','CANCEL','PC001','CATC001') " &
            "INSERT INTO BILL_STATUS_MASTER(RECEIPT_NO,MR_NO,TOTAL_AMOUNT,REFUND_AMOUNT,REFUND_AUTHORITY_CODE,REFUND_CATEGORY_CODE,REMARK,DATE,CASHIER_CODE,BILL_MODE) VALUES('T96R7','T96MR7',500,0,1,'4','T96 WRONG',GETDATE(),'1','CANCEL')")
        Dim Offered As Boolean() = Nothing
        Using Answer(Of RefundBill)(DialogResult.OK, Sub(F)
                                                           F.TxtReceiptNo.Text = "T96R7"
                                                           F.BtnSubmit.PerformClick()
                                                           ' Read while the loaded bill is still on the form.
                                                           ' Both the refund item and the group must be
                                                           ' disabled.
                                                           Offered = {F.TSRefundDetail.Enabled, F.GroupBox4.Enabled}
                                                           F.TSClose.PerformClick()
                                                       End Sub)
            Open(Forms.MDIEHMS.TSMSIRefund)
        End Using
        ' Offered stays Nothing if the action never ran, so the comparison fails.
        Assert.Equal({False, False}, Offered)
    End Sub

    <Fact>
    Public Sub NewRegistrationRefusesAMobileNumberStartingWithZero()
        SaveSoftwareSetting(Global.ITDepartment.My.MySettings.Default.SettingsLocation, "[EYE PATIENT REGISTRATION PRINTER]", {"PRINTER", "T96PRN"})
        SaveSoftwareSetting(Global.ITDepartment.My.MySettings.Default.SettingsLocation, "[PROXY IP]", {"Proxy", "127.0.0.1"})
        SaveSoftwareSetting(Global.ITDepartment.My.MySettings.Default.SettingsLocation, "[PROXY PORT]", {"Proxy", "3128"})
        Dim Name As String = "T96 ZERO " & Guid.NewGuid.ToString("N").Substring(0, 6).ToUpper
        Dim F As NewPtsRegistration = Open(Forms.MDIEHMS.TSMNewPtsReg)
        Pick(F.CmbPatientCategory, "FULL PAYMENT") : Pick(F.CmbPatientType, "GENERAL") : Pick(F.CmbBlock, "HOME BLOCK")
        F.CmbIDProof.SelectedValue = 1
        F.TxtPatientName.Text = Name : F.TxtNOK.Text = "T96 KIN"
        F.DTPDOB.Value = Today.AddYears(-30)
        F.TxtDoor.Text = "T96 DOOR" : F.TxtLocality.Text = "T96 STREET" : F.TxtTaluck.Text = "T96 TOWN"
        ' A ten-digit number with a leading zero. The save must be refused, so no row with this
        ' name exists afterwards.
        F.MTxtMobileNo.Text = "0987654321"
        Answering(DialogResult.OK, Sub() F.BtnSave.PerformClick())
        Assert.Equal(0, CInt(Scalar(ConSNC, "SELECT COUNT(*) FROM PATIENT_REGISTRATION_MASTER WHERE PATIENT_NAME='" & Name & "'")))
        ' Same form and same data with only the number changed. This time the save must go
        ' through.
        F.MTxtMobileNo.Text = "9876543210"
        Answering(DialogResult.OK, Sub() F.BtnSave.PerformClick())
        ' The mobile number is read back from the POLICE_STATION column.
        Assert.Equal("9876543210", Scalar(ConSNC, "SELECT POLICE_STATION FROM PATIENT_REGISTRATION_MASTER WHERE PATIENT_NAME='" & Name & "'"))
        F.Close()
    End Sub

    <Fact>
    Public Sub FollowupEntryRefusesASecondFollowupOnTheSameDay()
        Patient("T96MR8", "T96 REVIEWED")
        ' Besides the same admission, record and surgery rows as the other follow-up test,
        ' PATIENT_REGISTRATION_DETAIL gets a visit dated today. All these rows, and any earlier
        ' follow-up, are deleted first.
        Exec(ConSNC, "DELETE FROM IP_ADMISSION WHERE IPA_NO='T96A8' DELETE FROM MEDICAL_RECORD_DTL WHERE MR_NO='T96MR8' DELETE FROM MR_FOLLOWUP_HDR WHERE MR_NO='T96MR8' DELETE FROM OT_SURGERY_HDR WHERE SURGERY_NO=9608 " &
            "DELETE FROM PATIENT_REGISTRATION_DETAIL WHERE MR_NO='T96MR8' DELETE FROM ICD_CODE_MASTER WHERE ICD_CODE='T96S' " &
            "INSERT INTO ICD_CODE_MASTER(ICD_CODE,ICD_TYPE_CODE,ICD_DESCRIPTION) VALUES('T96S','T','T96 PHACO') " &
            "INSERT INTO IP_ADMISSION(IPA_NO,MR_NO,ADMISSION_DATE,DISCHARGE_STATUS) VALUES('T96A8','T96MR8','2026-02-10','DIS') " &
            "INSERT INTO MEDICAL_RECORD_DTL(VISIT_DATE,MR_NO,IPA_NO,ICD_CODE,ICD_TYPE_CODE,EYE) VALUES('2026-02-11','T96MR8','T96A8','T96S','T','LE') " &
            "INSERT INTO OT_SURGERY_HDR(SURGERY_NO,MR_NO,IPA_NO) VALUES(9608,'T96MR8','T96A8') " &
            "INSERT INTO PATIENT_REGISTRATION_DETAIL(MR_NO,VISIT_DATE,CATEGORY_CODE) VALUES('T96MR8','" & Today.ToString("yyyy-MM-dd") & "','CATC001')")
        Dim F As FollowupEntry = Open(Forms.MDIEHMS.TsmFUPEntry)
        F.BtnNew.PerformClick()
        ' The same patient is entered and saved twice on one form. Only the first save may be
        ' stored.
        For Entry As Integer = 1 To 2
            F.TxtMrNo.Text = "T96MR8"
            GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.TxtMrNo, {New KeyPressEventArgs(ChrW(13))})
            Assert.Equal("T96 REVIEWED", F.TxtName.Text)
            ' Tab comes to the grid as Mono's loop hands a key: PreProcessControlMessage, then the window unless that took it.
            Dim M As Message = Message.Create(F.DgvSurgery.Handle, &H100, New IntPtr(Keys.Tab), IntPtr.Zero)
            Answering(DialogResult.OK, Sub()
                                           ' Tab reaches the grid before Save runs. Both happen
                                           ' inside Answering, so message boxes raised by either
                                           ' are answered.
                                           If F.DgvSurgery.PreProcessControlMessage(M) <> PreProcessControlState.MessageProcessed Then GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.DgvSurgery, {M})
                                           F.BtnSave.PerformClick()
                                       End Sub)
        Next
        ' One row: the second save on the same day must be refused.
        Assert.Equal(1, CInt(Scalar(ConSNC, "SELECT COUNT(*) FROM MR_FOLLOWUP_HDR WHERE MR_NO='T96MR8'")))
        F.Close()
    End Sub

    <Fact>
    Public Sub PatientTrackingFindsTheAdmittedPatientByIPANo()
        ' An admitted stay in a room that still holds the patient.
        Stay("T96MR9", "T96A9", "T96 TRACK", "969", "ADM", "OFC001", "T96MR9")
        Dim F As PatientTracking = Open(Forms.MDIEHMS.TSPatientEnquiry)
        ' Switches the search from patient name to MR No or IPA No.
        F.RdbMRNo_IPANo.Checked = True
        F.TxtIPANo.Text = "T96A9"
        F.BtnGenerateReport.PerformClick()
        Assert.Equal("1 Records founded !", F.LblMessage.Text)
        ' The name was built by Stay from the IPA No.
        Assert.Equal("T96 PATIENT T96A9", F.DataGridView1.Rows(0).Cells("PATIENT_NAME").Value)
        F.Close()
    End Sub

    <Fact>
    Public Sub RefundBillRefundsAnOldReceiptFromItsBalance()
        SaveSoftwareSetting(Global.ITDepartment.My.MySettings.Default.SettingsLocation, "[BILLING RECEIPT PRINTER]", {"PRINTER", "T96PRN"})
        ChargeHead()
        ' An old receipt of 800 with 200 already refunded, kept in CASHTABLE and REFOUNDTABLE
        ' under those tables' own column spellings.
        Exec(ConSNC, "DELETE FROM CASHTABLE WHERE RECIEPT_NO='T96OLD' DELETE FROM REFOUNDTABLE WHERE RECIEPT_NO='T96OLD' DELETE FROM BILL_STATUS_MASTER WHERE RECEIPT_NO='T96OLD' " &
            "DELETE FROM REFUND_CATEGORY_MASTER WHERE CATEGORY_CODE='T96H' INSERT INTO REFUND_CATEGORY_MASTER(CATEGORY_CODE,REFUND_CATEGORY,ACTIVE) VALUES('T96H','HALF REFUND','Y') " &
            "INSERT INTO CASHTABLE(RECIEPT_NO,RECIEPT_DATE,REGNO,NAME,ACTUAL_AMOUNT,CANCEL,REFUND) VALUES('T96OLD','2010-05-05','T96OLDMR','T96 OLD PATIENT',800,'NO','NO') " &
            "INSERT INTO REFOUNDTABLE(RECIEPT_NO,REGNO,REFOUND_AMOUNT) VALUES('T96OLD','T96OLDMR',200)")
        Using Answer(Of RefundBill)(DialogResult.Yes, Sub(F)
                                                            ' Old Receipt makes the form read those tables. Here
                                                            ' the test sets the refund head to 961, while the
                                                            ' new-receipt test leaves it to the form.
                                                            F.ChkOldReceipt.Checked = True
                                                            F.TxtReceiptNo.Text = "T96OLD"
                                                            F.BtnSubmit.PerformClick()
                                                            F.CmbRefundHead.SelectedValue = 961
                                                            F.CmbRefundCategory.SelectedValue = "T96H"
                                                            F.CmbRefundMode.SelectedValue = "PC001"
                                                            F.TxtRemark.Text = "T96 OLD HALF"
                                                            F.BtnRefundAmount.PerformClick()
                                                            F.TSClose.PerformClick()
                                                        End Sub)
            Open(Forms.MDIEHMS.TSMSIRefund)
        End Using
        ' The total is the balance, 800 less 200, which is 600. Half of that, 300, is refunded
        ' under head 961.
        Assert.Equal("T96OLDMR|600|300|961", Scalar(ConSNC, "SELECT MR_NO+'|'+CAST(CAST(TOTAL_AMOUNT AS INT) AS VARCHAR)+'|'+CAST(CAST(REFUND_AMOUNT AS INT) AS VARCHAR)+'|'+CAST(REFUND_HEAD_CODE AS VARCHAR) FROM BILL_STATUS_MASTER WHERE RECEIPT_NO='T96OLD' AND BILL_MODE='REFUND'"))
        ' The refund this form saved is taken off the old receipt's balance when it is loaded again.
        Dim Balance As String = Nothing
        ' A second opening loads the receipt again, and Balance keeps the total it shows.
        Using Answer(Of RefundBill)(DialogResult.Yes, Sub(F)
                                                            F.ChkOldReceipt.Checked = True
                                                            F.TxtReceiptNo.Text = "T96OLD"
                                                            F.BtnSubmit.PerformClick()
                                                            Balance = F.TxtTotalAmount.Text
                                                            F.TSClose.PerformClick()
                                                        End Sub)
            Open(Forms.MDIEHMS.TSMSIRefund)
        End Using
        ' 600 less the 300 just refunded leaves 300.
        Assert.Equal(300, CDbl(Balance))
    End Sub

    <Fact>
    Public Sub NewRegistrationOfAReferredPatientRecordsTheReferral()
        SaveSoftwareSetting(Global.ITDepartment.My.MySettings.Default.SettingsLocation, "[EYE PATIENT REGISTRATION PRINTER]", {"PRINTER", "T96PRN"})
        SaveSoftwareSetting(Global.ITDepartment.My.MySettings.Default.SettingsLocation, "[PROXY IP]", {"Proxy", "127.0.0.1"})
        SaveSoftwareSetting(Global.ITDepartment.My.MySettings.Default.SettingsLocation, "[PROXY PORT]", {"Proxy", "3128"})
        ' A referral source and an active doctor for the two referral combos.
        Exec(ConSNC, "DELETE FROM REFERRAL_MASTER WHERE REFERRAL_CODE='T96RF' DELETE FROM DOCTOR_MASTER WHERE DOCTOR_CODE='T96D' " &
            "INSERT INTO REFERRAL_MASTER(REFERRAL_CODE,REFERRAL_NAME) VALUES('T96RF','T96 CLINIC') INSERT INTO DOCTOR_MASTER(DOCTOR_CODE,DOCTOR_NAME,ACTIVE) VALUES('T96D','T96 DOCTOR','Y')")
        Dim Name As String = "T96 REFERRED " & Guid.NewGuid.ToString("N").Substring(0, 6).ToUpper
        Dim F As NewPtsRegistration = Open(Forms.MDIEHMS.TSMNewPtsReg)
        Pick(F.CmbPatientCategory, "FULL PAYMENT") : Pick(F.CmbPatientType, "GENERAL") : Pick(F.CmbBlock, "HOME BLOCK")
        F.CmbIDProof.SelectedValue = 1
        ' Choosing Referral brings up the referral fields. BtnReferOk confirms them before the
        ' patient's own data is typed.
        F.RDBReferral.Checked = True
        F.TxtReferenceNo.Text = "T96REF1" : F.DTPReferDate.Value = #3/4/2026#
        F.CmbReferFrom.SelectedValue = "T96RF" : F.CmbReferTo.SelectedValue = "T96D"
        F.BtnReferOk.PerformClick()
        F.TxtPatientName.Text = Name : F.TxtNOK.Text = "T96 KIN"
        F.DTPDOB.Value = Today.AddYears(-50)
        F.TxtDoor.Text = "T96 DOOR" : F.TxtLocality.Text = "T96 STREET" : F.TxtTaluck.Text = "T96 TOWN"
        Answering(DialogResult.OK, Sub() F.BtnSave.PerformClick())
        Dim MrNo As String = Scalar(ConSNC, "SELECT MR_NO FROM PATIENT_REGISTRATION_MASTER WHERE PATIENT_NAME='" & Name & "'")
        ' The reference date is formatted with style 120 (yyyy-mm-dd) so it compares with the date
        ' set on the picker.
        Assert.Equal("T96REF1|2026-03-04|T96RF|T96D", Scalar(ConSNC, "SELECT REFERENCE_NO+'|'+CONVERT(VARCHAR(10),REFERENCE_DATE,120)+'|'+REFERRAL_CODE+'|'+REFERRED_TO FROM REFERRAL_PATIENTS_HDR WHERE MR_NO='" & MrNo & "'"))
        F.Close()
    End Sub

    ' Fails while Module1.ReturnQueryValue returns the field's own type: the form compares a group's numeric RECORD_CODE with "".
    <Fact>
    Public Sub DischargeMedicineTemplateAddsASecondMedicineToTheGroupAndEditsIt()
        Exec(ConSNC, "DELETE FROM NEW_DISCHARGE_MEDICINE1 WHERE SURCAT='T96GROUP2' DELETE FROM EYE_DROPS WHERE DNAME IN ('T96 DROPS','T96 GEL') DELETE FROM DAYS_MASTER WHERE DAYS_COUNT IN (96,97) " &
            "INSERT INTO EYE_DROPS(DNAME,ACTIVE) VALUES('T96 DROPS','Y') INSERT INTO EYE_DROPS(DNAME,ACTIVE) VALUES('T96 GEL','Y') INSERT INTO DAYS_MASTER(DAYS_COUNT) VALUES(96) INSERT INTO DAYS_MASTER(DAYS_COUNT) VALUES(97) " &
            "INSERT INTO NEW_DISCHARGE_MEDICINE1(SURCAT,MEDICINE,DAYS,C1,C2,C3,C4,SEQUENCE,LINK_RC) VALUES('T96GROUP2','T96 DROPS',96,'','','','',1,0)")
        Dim F As DesignDischargeMedicineTemplate = Open(Forms.MDIEHMS.TSMIMedicineTemplate)
        F.CmbMedicineGroupName.Text = "T96GROUP2"
        Pick(F.CmbMedicineName, "T96 GEL") : Pick(F.CmbDays, "96") : F.NUDSequence.Value = 2
        Answering(DialogResult.Yes, Sub() F.BtnAdd.PerformClick())
        Assert.Equal(2, CInt(Scalar(ConSNC, "SELECT COUNT(*) FROM NEW_DISCHARGE_MEDICINE1 WHERE SURCAT='T96GROUP2'")))
        DoubleClickRow(F.DGVMedicineDetail, "MEDICINE", "T96 GEL")
        Pick(F.CmbDays, "97")
        Answering(DialogResult.Yes, Sub() F.BtnEdit.PerformClick())
        Assert.Equal("97", Scalar(ConSNC, "SELECT CAST(DAYS AS VARCHAR) FROM NEW_DISCHARGE_MEDICINE1 WHERE SURCAT='T96GROUP2' AND MEDICINE='T96 GEL'"))
        F.Close()
    End Sub

    <Fact>
    Public Sub MREntrySavesACodeForTheRegisteredPatientAndShowsItAgain()
        Dim Name As String = "T96 RECORD " & Guid.NewGuid.ToString("N").Substring(0, 6).ToUpper
        ' A patient registered through the form, so MR Entry finds a real registration with its
        ' detail rows.
        Dim MrNo As String = Register(Name)
        Dim F As MREntry = Open(Forms.MDIEHMS.TsmMREntry)
        F.TxtMrNo.Text = MrNo
        GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.TxtMrNo, {New KeyPressEventArgs(ChrW(13))})
        ' The lookup must fill name, next of kin, age and base unit from the registration.
        Assert.Equal({Name, "T96 KIN", "60", "GENERAL OPD"}, {F.TxtName.Text, F.TxtNextKin.Text, F.TxtAge.Text, F.TxtBaseUnit.Text})
        ' Code 12.64 under SURGERY is expected to appear as TRABECULECTOMY in the grid.
        Pick(F.CmbType, "SURGERY") : Pick(F.CmbICode, "12.64") : Pick(F.CmbEye, "LEFT EYE") : Pick(F.CmbDoctor, "DUTY DOCTOR")
        F.Button2.PerformClick()
        ' Cells 1 to 7 of the first row are compared; cell 0 is left out.
        Assert.Equal({"12.64", "TRABECULECTOMY", "LE", "SURGERY", "DUTY DOCTOR", "OP", "GENERAL OPD"}, Enumerable.Range(1, 7).Select(Function(I) F.DgvDetails.Rows(0).Cells(I).Value.ToString).ToArray)
        ' The stored row must carry type T, eye LE, location LC001, doctor DC001 and today's date.
        Assert.Equal("12.64|T|LE|LC001|DC001|" & Today.ToString("yyyy-MM-dd"), Scalar(ConSNC, "SELECT ICD_CODE+'|'+ICD_TYPE_CODE+'|'+EYE+'|'+LOCATION_CODE+'|'+DOCTOR_CODE+'|'+CONVERT(VARCHAR(10),VISIT_DATE,120) FROM MEDICAL_RECORD_DTL WHERE MR_NO='" & MrNo & "'"))
        F.Close()
    End Sub

    <Fact>
    Public Sub AdmissionAndBillingAdmitsACataractPatientOfTheMrNoPromptThroughCataractDetail()
        ' Admission and billing both print, so both printer entries are written.
        SaveSoftwareSetting(Global.ITDepartment.My.MySettings.Default.SettingsLocation, "[EYE PATIENT ADMISSION PRINTER]", {"PRINTER", "T96PRN"})
        SaveSoftwareSetting(Global.ITDepartment.My.MySettings.Default.SettingsLocation, "[BILLING RECEIPT PRINTER]", {"PRINTER", "T96PRN"})
        Dim MrNo As String = Register("T96 ADMITTED " & Guid.NewGuid.ToString("N").Substring(0, 6).ToUpper)
        ' Room GENERAL 1 is freed, with its MR No cleared and flag OFC003, so it can be picked
        ' below.
        Exec(ConSNC, "UPDATE CURRENT_ROOM_STATUS SET OCCUPY_FLAG_CODE='OFC003',MR_NO=NULL WHERE ROOM_TYPE='GENERAL' AND ROOM_NO='1'")
        Dim F As AdmissionAndBilling
        ' Opening New Admission first asks for an MR No in a modal prompt. The prompt is answered
        ' from the timer, and Open then returns the admission form.
        Using Answer(Of AdmissionMrNoEntering)(DialogResult.Yes, Sub(P)
                                                                     P.TxtMRNo.Text = MrNo
                                                                     P.BtnOk.PerformClick()
                                                                 End Sub)
            F = Open(Forms.MDIEHMS.TSMSINewAdmission)
        End Using
        ' Cancel clears the form and asks for the MR No. again.
        Using Answer(Of AdmissionMrNoEntering)(DialogResult.Yes, Sub(P)
                                                                     P.TxtMRNo.Text = MrNo
                                                                     P.BtnOk.PerformClick()
                                                                 End Sub)
            ' The prompt that Cancel shows is answered the same way, with the same MR No.
            F.BtnCancel.PerformClick()
        End Using
        WithIdle(Sub()
                     Using Answer(Of CataractDetail)(DialogResult.Yes, Sub(C)
                                                                          ' Ticks MATURE, types the keratometry, axial length
                                                                          ' and blood sugar readings, then confirms.
                                                                          C.ChkTypeofCataract.SetItemChecked(C.ChkTypeofCataract.FindStringExact("MATURE"), True)
                                                                          C.MTxtK1.Text = "4400180" : C.MTxtK2.Text = "4450090" : C.MTxtAxialLength.Text = "2350" : C.MTxtBloodSugar.Text = "120"
                                                                          C.BtnOk.PerformClick()
                                                                      End Sub)
                         F.CmbAdmittedfor.SelectedValue = "13.71"
                         ' Focus and then Enter on the Admitted-for combo are raised by
                         ' reflection. With 13.71 chosen, this is what brings up the
                         ' CataractDetail dialog.
                         GetType(Control).GetMethod("OnGotFocus", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.CmbAdmittedfor, {EventArgs.Empty})
                         GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.CmbAdmittedfor, {New KeyEventArgs(Keys.Enter)})
                     End Using
                 End Sub)
        ' Called again before the remaining fields are picked.
        EnableMainWindows()
        Pick(F.CmbEye, "LE") : Pick(F.CmbRoomType, "GENERAL") : Pick(F.CmbRoomNo, "1")
        ' ID proof value 3 with a twelve-digit number.
        F.CmbIDProof.SelectedValue = 3 : F.TxtIDNo.Text = "123456789012"
        ' After saving, the form asks for the next MR No, and Close dismisses that prompt.
        Using Answer(Of AdmissionMrNoEntering)(DialogResult.Yes, Sub(P) P.BtnClose.PerformClick())
            F.BtnSave.PerformClick()
        End Using
        ' Finds the saved admission by every field the form was given.
        Dim IpaNo As String = Scalar(ConSNC, "SELECT IPA_NO FROM IP_ADMISSION WHERE MR_NO='" & MrNo & "' AND SURGERY_CODE='13.71' AND EYE='LE' AND ROOM_NO='1' AND DISCHARGE_STATUS='ADM'")
        ' K2, typed as 4450090, is expected as 44.50@090 in the cataract detail, and MATURE as
        ' type code 2.
        Assert.Equal("44.50@090|2", Scalar(ConSNC, "SELECT K2_READING+'|'+T.CATARACT_TYPE_CODE FROM CATARACT_DETAIL_ADMISSION D,CATARACT_TYPE_DETAIL_ADMISSION T WHERE T.IPA_NO=D.IPA_NO AND D.IPA_NO='" & IpaNo & "'"))
        F.Close()
    End Sub
End Class
