' The sign-in and the setting forms shared by the modules, opened as their main windows open them;
' operators get codes and names of their own, and each settings file is put back as it was.
Public Class SettingsJobsTests
    Implements IDisposable
    ''' <summary>
    ''' The project's default form instances, so each test drives the same form objects that the
    ''' main windows open through their menus.
    ''' </summary>
    Private ReadOnly Forms As Global.ITDepartment.My.MyProject.MyForms = Global.ITDepartment.My.MyProject.Forms
    ''' <summary>
    ''' Shared across the instances xUnit creates for each test, so the codes drawn in successive
    ''' tests come from one sequence and not from a new generator each time.
    ''' </summary>
    Private Shared ReadOnly Rnd As New Random
    ''' <summary>
    ''' The settings text file that KeepingSettings backs up and restores, and that the printer test
    ''' reads back line by line.
    ''' </summary>
    Private ReadOnly SettingsFile As String = IO.Path.Combine(Global.ITDepartment.My.Settings.SettingsLocation, "SISSettings.txt")

    ''' <summary>
    ''' xUnit builds a new instance for each test, so EnableMainWindows runs before every test here
    ''' and again in Dispose after it.
    ''' </summary>
    Public Sub New()
        EnableMainWindows()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        EnableMainWindows()
    End Sub

    ''' <summary>A new operator of the group, with a numeric code (as Operator_Master numbers them); returns its code.</summary>
    Private Function NewOperator(ByVal name As String, ByVal password As String, ByVal group As String) As String
        ' Random.Next(99999999) returns 0 to 99999998, so codes run from 900000000 to 999999998
        ' and always have nine digits; for example, a draw of 12345 gives "900012345".
        Dim Code As String = CStr(900000000 + Rnd.Next(99999999))
        ' The operator is inserted active ('Y'), so it is one that the sign-in and operator lists
        ' can show.
        Exec(ConOptical, "INSERT INTO OPERATOR_MASTER(OPERATOR_CODE,OPERATOR_NAME,PASSWORD,ACTIVE,GROUP_CODE) VALUES('" & Code & "','" & name & "','" & password & "','Y','" & group & "')")
        Return Code
    End Function

    ''' <summary>Picks the operator in the sign-in's user list (a private control of Login).</summary>
    Private Sub Pick(ByVal F As Login, ByVal name As String)
        ' Find with searchAll True also looks inside nested containers; indexing the result with
        ' (0) throws if the form has no control of that name.
        Dim Users As ComboBox = F.Controls.Find("CmbUserName", True)(0)
        ' FindStringExact returns -1 for a name that is not listed, and setting -1 leaves the
        ' combo with no selection.
        Users.SelectedIndex = Users.FindStringExact(name)
    End Sub

    ''' <summary>Logs out of OpticalMDI and signs the operator in through its Login item.</summary>
    Private Sub SignIn(ByVal M As OpticalMDI, ByVal name As String, ByVal password As String)
        ' The logout item is enabled first because PerformClick does nothing on a disabled item,
        ' for example when no one is signed in yet.
        M.TSMLogout.Enabled = True : M.TSMLogout.PerformClick()
        ' The lambda given to Answer fills the sign-in that the menu click inside this block
        ' opens: it picks the user, types the password and presses the sign-in button.
        Using Answer(Of Login)(Sub(F)
                                   Pick(F, name)
                                   F.Txt_Password.Text = password
                                   F.Button3.PerformClick()
                               End Sub)
            ' The click has to happen inside the Using block so that the lambda is in place when
            ' the sign-in form appears.
            M.TSMLogin.PerformClick()
        End Using
    End Sub

    ''' <summary>
    ''' The first eight hex digits of a new GUID, in upper case (for example "3F2A9C01"), so each
    ''' run's operator names are unique and FindStringExact matches only one of them.
    ''' </summary>
    Private Function Tag() As String
        Return Guid.NewGuid.ToString("N").Substring(0, 8).ToUpper
    End Function

    ''' <summary>Runs act, then puts the settings file back as it was.</summary>
    Private Sub KeepingSettings(ByVal act As Action)
        ' Nothing marks a file that did not exist, so the Finally block deletes the file instead
        ' of writing back an empty one.
        Dim Old As String() = If(IO.File.Exists(SettingsFile), IO.File.ReadAllLines(SettingsFile), Nothing)
        Try
            act()
        Finally
            ' This runs in Finally, so the file is put back even when an assertion inside act
            ' fails.
            If Old Is Nothing Then IO.File.Delete(SettingsFile) Else IO.File.WriteAllLines(SettingsFile, Old)
        End Try
    End Sub

    <Fact>
    Public Sub OpticalLoginEnablesTheMenusOfTheOperatorsRights()
        Dim Name As String = "SET OPTICAL " & Tag()
        Dim Code As String = NewOperator(Name, "pw1", "OM")
        ' A positional insert of the operator code followed by eight flag strings, of which only
        ' the first is 'True'; the assertions below expect order booking to be enabled and
        ' delivery disabled as a result.
        Exec(ConOptical, "INSERT INTO OPTICAL_AUTHORITY_MASTER VALUES('" & Code & "','True','false','false','false','false','false','false','false')")
        Dim M As OpticalMDI = Forms.OpticalMDI
        M.Show()
        SignIn(M, Name, "pw1")
        ' Signing in sets the shared USERCODE to the new operator's code.
        Assert.Equal(Code, USERCODE)
        Assert.Equal(Name, M.ToolStripStatusLabel2.Text)
        ' After a sign-in the Login item is expected to be disabled, and the Master menu to follow
        ' the group "OM".
        Assert.Equal({True, False, True, False}, {M.OrderBookingToolStripMenuItem.Enabled, M.DeliveryToolStripMenuItem.Enabled, M.TSMMaster.Enabled, M.TSMLogin.Enabled})
        ' Logs out again so that the next test starts with no one signed in.
        M.TSMLogout.PerformClick()
    End Sub

    <Fact>
    Public Sub EmailAndSmsLoginWithAWrongPasswordEnablesNothing()
        Dim Name As String = "SET SMS " & Tag()
        NewOperator(Name, "pw2", "S")
        Dim M As MDIEmailSmsSystem = Forms.MDIEmailSmsSystem
        M.Show()
        ' The logout item is enabled and clicked so that the window starts signed out whatever an
        ' earlier test left.
        M.TSMLogout.Enabled = True : M.TSMLogout.PerformClick()
        ' Setting a default instance to Nothing disposes it, so the next access creates a fresh
        ' Login with no text left over from earlier tests.
        Forms.Login = Nothing
        Dim StillOpen As Boolean
        Using Answer(Of Login)(Sub(F)
                                   Pick(F, Name)
                                   F.Txt_Password.Text = "wrong"
                                   F.Button3.PerformClick()
                                   ' This is read before Close: a wrong password should leave the
                                   ' form visible with its password box cleared.
                                   StillOpen = F.Visible AndAlso F.Txt_Password.Text = ""
                                   ' The form is closed here because a failed sign-in leaves it
                                   ' open.
                                   F.Close()
                               End Sub)
            M.TSMLogin.PerformClick()
        End Using
        Assert.True(StillOpen)
        ' No one is signed in, so only Login stays enabled.
        Assert.Equal({False, False, True}, {M.TSMEmailMessanger.Enabled, M.TSMChangePassword.Enabled, M.TSMLogin.Enabled})
        Assert.Equal("", M.TSUserName.Text)
    End Sub

    <Fact>
    Public Sub OpticalAndEmailSmsLoginDisposeTheLoginFormOnceSignedInAfterAWrongPassword()
        ' Collects each Login instance that the Answer lambda sees, one per window, so their
        ' disposal can be checked at the end.
        Dim Dialogs As New List(Of Login)
        ' Takes the window and its two menu items as arguments because OpticalMDI and
        ' MDIEmailSmsSystem are different types whose items share names.
        Dim SignInAfterAWrongPassword = Sub(M As Form, logout As ToolStripMenuItem, login As ToolStripMenuItem, name As String)
                                            M.Show()
                                            logout.Enabled = True : logout.PerformClick()
                                            Using Answer(Of Login)(Sub(F)
                                                                       Dialogs.Add(F)
                                                                       Pick(F, name)
                                                                       F.Txt_Password.Text = "wrong"
                                                                       ' The wrong password leaves the same form open, as
                                                                       ' the previous test shows, so the second attempt
                                                                       ' with "admin" is made on that same instance.
                                                                       F.Button3.PerformClick()
                                                                       F.Txt_Password.Text = "admin"
                                                                       F.Button3.PerformClick()
                                                                   End Sub)
                                                login.PerformClick()
                                            End Using
                                        End Sub
        ' Each of the two calls adds one form to Dialogs, so Dialogs holds exactly two entries for
        ' the assertion below.
        SignInAfterAWrongPassword(Forms.OpticalMDI, Forms.OpticalMDI.TSMLogout, Forms.OpticalMDI.TSMLogin, "OMSADMIN")
        SignInAfterAWrongPassword(Forms.MDIEmailSmsSystem, Forms.MDIEmailSmsSystem.TSMLogout, Forms.MDIEmailSmsSystem.TSMLogin, "ESMSADMIN")
        ' A successful sign-in after a failed one should dispose the sign-in form, not just hide
        ' it.
        Assert.Equal({True, True}, Dialogs.Select(Function(F) F.IsDisposed))
        Assert.Equal("ESMSADMIN", Forms.MDIEmailSmsSystem.TSUserName.Text)
        ' Logs out so that later tests begin signed out.
        Forms.MDIEmailSmsSystem.TSMLogout.PerformClick()
    End Sub

    <Fact>
    Public Sub DonationLoginOfAPlainOperatorLeavesTheMasterClosed()
        Dim Name As String = "SET DONATION " & Tag()
        ' The operator is created in group "G", which the test expects to leave Master disabled.
        NewOperator(Name, "pw3", "G")
        ' A company, centre and receipt prefix, as CompanyTitle leaves them before the donation window opens.
        company_code = "S" & Tag() : DonationCentreCode = company_code : ReceiptNoPrefixCode = CStr(800000 + Rnd.Next(99999))
        ' company_code serves as both the company code and the centre code; the receipt prefix is
        ' numeric (800000 to 899998) and so is inserted without quotes.
        Exec(ConSydaraBen, "INSERT INTO COMPANY_NAME_MASTER(COMPANY_CODE,COMPANY_NAME,ACTIVE) VALUES('" & company_code & "','SET TRUST','Y')")
        Exec(ConSydaraBen, "INSERT INTO DONATION_CENTRE_MASTER(CENTRE_CODE,CENTRE,ACTIVE) VALUES('" & company_code & "','SET CENTRE','Y')")
        Exec(ConSydaraBen, "INSERT INTO RECEIPT_NO_PREFIX_MASTER(RECEIPT_NO_PREFIX_CODE,RECEIPT_NO_PREFIX_TITLE,DONATION_CENTRE_CODE,ACTIVE) VALUES(" & ReceiptNoPrefixCode & ",'SET','" & company_code & "','Y')")
        Dim M As AddressBookMDI = Forms.AddressBookMDI
        M.Show()
        M.TSMLogOut.Enabled = True : M.TSMLogOut.PerformClick()
        ' Disposes any earlier Login so that Forms.Login below returns the form this click opens.
        Forms.Login = Nothing
        ' There is no Answer block here: the sign-in opens as an MDI child of this window
        ' (asserted below), so the click returns and the test fills the form directly.
        M.TSMLogin.PerformClick()
        Dim F As Login = Forms.Login
        Assert.Same(M, F.MdiParent)
        Pick(F, Name)
        F.Txt_Password.Text = "pw3"
        F.Button3.PerformClick()
        Assert.Equal(Name, M.ToolStripStatusLabel2.Text)
        ' A plain operator gets person and donation entry, but Master stays closed.
        Assert.Equal({True, True, False, False}, {M.AddNewPersonToolStripMenuItem.Enabled, M.TSNewDonation.Enabled, M.MasterToolStripMenuItem.Enabled, M.TSMLogin.Enabled})
        ' Disposing the window lets the next access to Forms.AddressBookMDI build a new one;
        ' clearing the globals afterwards keeps this centre and prefix from reaching other tests.
        M.Dispose()
        company_code = "" : DonationCentreCode = "" : ReceiptNoPrefixCode = ""
    End Sub

    <Fact>
    Public Sub DataBaseSettingSavesTheFourConnectionsOfTheServer()
        Dim S = Global.ITDepartment.My.Settings
        ' The four values in memory before the test, compared once the user file has been restored
        ' and reloaded.
        Dim Old As String() = {S.OpticalCon, S.SydaraCon, S.SNCCon, S.CASCon}
        ' Reads the settings object's non-public UserFile property by reflection to get the file
        ' that Save writes; its text is kept here and written back in Finally.
        Dim UserFile As String = S.GetType.GetProperty("UserFile", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(S)
        Dim OldFile As String = If(IO.File.Exists(UserFile), IO.File.ReadAllText(UserFile), Nothing)
        Dim Saved As String()
        Try
            Assert.NotNull(ConOptical) ' the program's connections are made from the settings first
            ' All four connections are blanked, so the values read back after Reload can come only
            ' from what the form saved.
            S.OpticalCon = "" : S.SydaraCon = "" : S.SNCCon = "" : S.CASCon = ""
            Forms.MDIEmailSmsSystem.Show()
            Forms.MDIEmailSmsSystem.TSMDataBaseSetting.Enabled = True
            Forms.MDIEmailSmsSystem.TSMDataBaseSetting.PerformClick()
            Dim F As DataBaseSetting = Forms.DataBaseSetting
            F.TxtServerName.Text = "127.0.0.1,1433"
            F.ChkServerAuthentication.Checked = True
            F.TxtUserName.Text = "sa" : F.TxtPassword.Text = "standin"
            ' Runs the server box's Leave handling as if focus had left the box; the label checked
            ' below is expected to be set from that.
            Raise(F.TxtServerName, "OnLeave", EventArgs.Empty)
            ' The Connect click shows a message, which is answered OK so that the click returns.
            Answering(DialogResult.OK, Sub() F.BtnConnect.PerformClick())
            Assert.Equal("Data Source=127.0.0.1,1433", F.LblServer.Text)
            F.Close()
            ' Reload rereads the saved user file, so Saved holds what the form wrote and not the
            ' values blanked in memory.
            S.Reload()
            Saved = {S.OpticalCon, S.SydaraCon, S.SNCCon, S.CASCon}
        Finally
            If OldFile Is Nothing Then IO.File.Delete(UserFile) Else IO.File.WriteAllText(UserFile, OldFile)
            ' Reloading after the file is restored brings the values in memory back to Old.
            S.Reload()
        End Try
        Assert.Equal({"optical", "SYDARA_BEN", "SNC", "CAS"}.Select(Function(Db) "Data Source=127.0.0.1,1433;Initial Catalog=" & Db & ";User ID=sa;Password=standin"), Saved)
        Assert.Equal(Old, {S.OpticalCon, S.SydaraCon, S.SNCCon, S.CASCon})
    End Sub

    <Fact>
    Public Sub DefaultSoftwareSettingShowsAndSavesTheModuleTheSplashOpens()
        KeepingSettings(Sub()
                            ' Seeds the section first, so the form is expected to open with the
                            ' NPCB option already checked.
                            SaveSoftwareSetting(Global.ITDepartment.My.Settings.SettingsLocation, "[Default Software]", {"SoftwareCode", "NPCB"})
                            Forms.MDIEmailSmsSystem.Show()
                            Forms.MDIEmailSmsSystem.TSMDefaultSoftwareSetting.Enabled = True
                            Dim Shown As Boolean
                            Using Answer(Of DefaultSoftwareSetting)(Sub(F)
                                                                        ' Read before anything is changed, so this records
                                                                        ' what the form showed from the file.
                                                                        Shown = F.RdbNPCBEntryHelper.Checked
                                                                        F.RdbEmailAndSMSAlerSystem.Checked = True
                                                                        ' Apply writes the choice and Close then dismisses
                                                                        ' the form, so the menu click can return.
                                                                        F.BtnApply.PerformClick()
                                                                        F.BtnClose.PerformClick()
                                                                    End Sub)
                                Forms.MDIEmailSmsSystem.TSMDefaultSoftwareSetting.PerformClick()
                            End Using
                            Assert.True(Shown)
                            ' The email and SMS choice is expected to be saved under the code
                            ' "ESMSAS".
                            Assert.Equal("ESMSAS", ReturnSoftwareSetting("[Default Software]"))
                        End Sub)
    End Sub

    <Fact>
    Public Sub PrinterSettingShowsTheSavedPortsAndWritesTheNewOne()
        KeepingSettings(Sub()
                            ' Seeds one port so that the grid has a saved value to show for this
                            ' module.
                            SaveSoftwareSetting(Global.ITDepartment.My.Settings.SettingsLocation, "[GLASS PRESCRIPTION PRINTER]", {"LPT", "LPT1"})
                            Forms.OpticalMDI.Show()
                            Dim Shown As String = ""
                            Using Answer(Of PrinterSettingOption)(Sub(F)
                                                                      WaitFor(Function() F.DGVPrinterDetail.Rows.Count > 0) ' filled when the form is shown
                                                                      ' Keys the rows by module section name; ToDictionary
                                                                      ' throws if two rows share a name, so each module is
                                                                      ' expected exactly once.
                                                                      Dim Rows = F.DGVPrinterDetail.Rows.Cast(Of DataGridViewRow).ToDictionary(Function(R) CStr(R.Cells("ColPrintingModule").Value))
                                                                      Shown = Rows("[GLASS PRESCRIPTION PRINTER]").Cells("ColCmbPrinterPort").Value & " " & Rows("[GLASS PRESCRIPTION PRINTER]").Cells("ColPrinterPortValue").Value
                                                                      ' Only the receipt printer's row is changed; the
                                                                      ' glass printer's row is checked below to confirm
                                                                      ' that Apply writes it unchanged.
                                                                      Rows("[OPTICAL RECEIPT PRINTER]").Cells("ColCmbPrinterPort").Value = "USB"
                                                                      Rows("[OPTICAL RECEIPT PRINTER]").Cells("ColPrinterPortValue").Value = "\\127.0.0.1\receipt"
                                                                      F.BtnApply.PerformClick()
                                                                  End Sub)
                                Forms.OpticalMDI.TSPrinterSetting.PerformClick()
                            End Using
                            Assert.Equal("LPT LPT1", Shown)
                            Dim Lines As String() = IO.File.ReadAllLines(SettingsFile)
                            Dim I As Integer = Array.IndexOf(Lines, "[OPTICAL RECEIPT PRINTER]")
                            Dim G As Integer = Array.IndexOf(Lines, "[GLASS PRESCRIPTION PRINTER]")
                            Assert.Equal({"USB", "\\127.0.0.1\receipt", "LPT", "LPT1"}, {Lines(I + 1), Lines(I + 2), Lines(G + 1), Lines(G + 2)})
                        End Sub)
    End Sub

    <Fact>
    Public Sub OperatorMasterEditsAnOperatorOfItsModuleAndKeepsTheOthersLocked()
        Dim Code As String = NewOperator("SET EDIT " & Tag(), "pw4", "O")
        ' An operator of group "S", used to check that the optical list does not show other
        ' groups.
        Dim Other As String = NewOperator("SET OTHER " & Tag(), "pw", "S")
        Forms.OpticalMDI.Show()
        Forms.OpticalMDI.OperatorMasterToolStripMenuItem.Enabled = True
        Forms.OpticalMDI.OperatorMasterToolStripMenuItem.PerformClick()
        Dim F As Operator_Master = Forms.Operator_Master
        ' Rereads the grid on every call, so it reflects the list after each reload.
        Dim Listed = Function() F.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(R) R.Cells("OPERATOR_CODE").Value.ToString).ToList
        ' Opens the panel for managing all users; because the password given is wrong, the list
        ' stays limited to this module's group.
        Raise(F.LblManageAllUser, "OnClick", EventArgs.Empty)
        F.TxtManageUserPassword.Text = "wrong"
        ' The OK answers the message that the wrong password brings up.
        Answering(DialogResult.OK, Sub() F.BtnConnect.PerformClick())
        Assert.DoesNotContain(Other, Listed())
        Dim Row As Integer = Listed().IndexOf(Code)
        ' The current cell is set before the click event is raised, so the handler sees the same
        ' row that the event names.
        F.DataGridView1.CurrentCell = F.DataGridView1.Rows(Row).Cells(1)
        Raise(F.DataGridView1, "OnCellClick", New DataGridViewCellEventArgs(1, Row))
        ' The list hides the passwords; the row's own still fills the masked boxes.
        Assert.False(F.DataGridView1.Columns("PASSWORD").Visible)
        Assert.Equal("pw4|pw4", F.Txt_Password.Text & "|" & F.Txt_RePassword.Text)
        F.Txt_OperatorName.Text = "SET EDITED " & Code
        F.Txt_Password.Text = "new4" : F.Txt_RePassword.Text = "new4"
        ' Yes confirms the update.
        Answering(DialogResult.Yes, Sub() F.Button3.PerformClick())
        F.Close()
        ' Reads the name, password and group back as one joined string; the group is expected to
        ' stay "O" after the edit.
        Assert.Equal("SET EDITED " & Code & "|new4|O", Scalar(ConOptical, "SELECT OPERATOR_NAME + '|' + PASSWORD + '|' + GROUP_CODE FROM OPERATOR_MASTER WHERE OPERATOR_CODE='" & Code & "'"))
    End Sub

    <Fact>
    Public Sub OperatorMasterOpensForAGroupWhoseOperatorsAllMovedAndAddsItsFirst()
        Forms.OpticalMDI.Show()
        Forms.OpticalMDI.OperatorMasterToolStripMenuItem.Enabled = True
        Forms.OpticalMDI.OperatorMasterToolStripMenuItem.PerformClick()
        Dim F As Operator_Master = Forms.Operator_Master
        ' The codes are taken before any move, since each move takes its operator out of the list
        ' that the loop would otherwise read.
        Dim Codes As List(Of String) = F.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(R) R.Cells("OPERATOR_CODE").Value.ToString).ToList
        ' "M" plus seven hex digits, which gives an eight-character group code unique to this run.
        Dim Moved As String = "M" & Tag().Substring(0, 7)
        Try
            ' The unlocked form moves every operator of OMS's group O to another group.
            Raise(F.LblManageAllUser, "OnClick", EventArgs.Empty)
            ' The correct password unlocks the form, unlike the wrong one in the previous test.
            F.TxtManageUserPassword.Text = "admin"
            F.BtnConnect.PerformClick()
            For Each Code As String In Codes
                ClickRow(F.DataGridView1, "OPERATOR_CODE", Code)
                F.Cmb_GroupCode.Text = Moved
                Answering(DialogResult.Yes, Sub() F.Button3.PerformClick())
            Next
            F.Close()
            ' Reopening with no operator left in group "O" should give an empty grid and not fail.
            Forms.OpticalMDI.OperatorMasterToolStripMenuItem.PerformClick()
            F = Forms.Operator_Master
            Assert.Equal(0, F.DataGridView1.Rows.Count)
            F.Txt_OperatorName.Text = "SET FIRST " & Moved
            F.Txt_Password.Text = "pw7" : F.Txt_RePassword.Text = "pw7"
            Answering(DialogResult.Yes, Sub() F.Button2.PerformClick())
            F.Close()
            ' The first operator added to the empty list is still expected to get group "O", so
            ' its group does not come from the rows shown.
            Assert.Equal("O", Scalar(ConOptical, "SELECT GROUP_CODE FROM OPERATOR_MASTER WHERE OPERATOR_NAME='SET FIRST " & Moved & "'"))
        Finally
            ' Moves every operator in the temporary group back to "O", including the new one, even
            ' if an assertion failed.
            Exec(ConOptical, "UPDATE OPERATOR_MASTER SET GROUP_CODE='O' WHERE GROUP_CODE='" & Moved & "'")
        End Try
    End Sub

    <Fact>
    Public Sub MenuAccessibilityEnrolsAnOperatorAndAppliesItsRights()
        Dim Name As String = "SET RIGHTS " & Tag()
        Dim Code As String = NewOperator(Name, "pw5", "O")
        Forms.OpticalMDI.Show()
        Forms.OpticalMDI.TSMenuAuthoritySetting.Enabled = True
        Forms.OpticalMDI.TSMenuAuthoritySetting.PerformClick()
        Dim F As MENU_ACCESSIBILITY = Forms.MENU_ACCESSIBILITY
        F.Cmb_OperatorName.SelectedIndex = F.Cmb_OperatorName.FindStringExact(Name)
        ' Yes confirms enrolling the operator; the grid should then show eight rows.
        Answering(DialogResult.Yes, Sub() F.Button3.PerformClick())
        Assert.Equal(8, F.DataGridView1.Rows.Count)
        ' The user clicks ORDER BOOKING's box, then Apply (the focus leaving the grid ends its edit).
        Dim Box As Drawing.Rectangle = F.DataGridView1.GetCellDisplayRectangle(1, 0, False)
        ' The midpoint of the cell, for example X 100 and Width 40 give X 120.
        Dim At As New MouseEventArgs(MouseButtons.Left, 1, Box.X + Box.Width \ 2, Box.Y + Box.Height \ 2, 0)
        F.DataGridView1.Focus()
        ' Down, up and click in that order, as a real click sends them, so the grid toggles the
        ' box the way it would for a user.
        Raise(F.DataGridView1, "OnMouseDown", At) : Raise(F.DataGridView1, "OnMouseUp", At) : Raise(F.DataGridView1, "OnMouseClick", At)
        F.CmbOpticalShop.SelectedIndex = F.CmbOpticalShop.FindStringExact("ALL")
        F.Button5.Focus()
        Answering(DialogResult.Yes, Sub() F.Button5.PerformClick())
        F.Close()
        ' Joins the rights row with the shop setting, so both the flags and the shop chosen in the
        ' form are checked in one value.
        Assert.Equal("True|False|ALL", Scalar(ConOptical, "SELECT A.ORDER_BOOKING + '|' + A.DELIVERY + '|' + S.SHOP_NAME FROM OPTICAL_AUTHORITY_MASTER A INNER JOIN OPERATOR_SHOP_SETTING S ON S.OPERATOR_CODE=A.OPERATOR_CODE WHERE A.OPERATOR_CODE='" & Code & "'"))
        Dim M As OpticalMDI = Forms.OpticalMDI
        ' Signing in as the operator shows that the saved rights reach the menus.
        SignIn(M, Name, "pw5")
        Assert.Equal({True, False}, {M.OrderBookingToolStripMenuItem.Enabled, M.DeliveryToolStripMenuItem.Enabled})
        M.TSMLogout.PerformClick()
    End Sub
End Class
