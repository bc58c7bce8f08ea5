' Tests of the program's SMS and mail sending, against the stand-ins of the SMS gateway and the mail
' server (stubs/SmsGateway, stubs/MailServer, started by stubs/start.sh), reading what each recorded.
Imports System.IO

Public Class ServicesTests
    Private Shared ReadOnly Root As String = Path.GetFullPath(Path.Combine(Path.GetDirectoryName(GetType(ServicesTests).Assembly.Location), "..", "..", "..", ".."))
    Private Shared ReadOnly RunFolder As String = If(Environment.GetEnvironmentVariable("ITDEPT_RUN"), Path.Combine(Root, ".run"))

    ''' <summary>A value from a stand-in's settings file (name=value lines).</summary>
    Private Shared Function Conf(ByVal file As String, ByVal name As String) As String
        Return IO.File.ReadAllLines(Path.Combine(Root, "stubs", file)).First(Function(L) L.StartsWith(name & "=")).Substring(name.Length + 1).Trim
    End Function

    ''' <summary>Email Messanger opened from MDIEmailSmsSystem's menu, once its lists are filled.</summary>
    Private Shared Function OpenEmailMessanger() As EmailMessanger
        Dim Forms = Global.ITDepartment.My.MyProject.Forms
        Forms.MDIEmailSmsSystem.Show()
        Forms.MDIEmailSmsSystem.TSMEmailMessanger.Enabled = True
        Forms.MDIEmailSmsSystem.TSMEmailMessanger.PerformClick()
        WaitFor(Function() Forms.EmailMessanger.CmbMembership.Items.Count > 0)
        Return Forms.EmailMessanger
    End Function

    ''' <summary>The mail stand-in's account, added to the sender list as Email Sender Master does, picked as Email Messanger's sender; its address.</summary>
    Private Shared Function PickMailSender(ByVal F As EmailMessanger) As String
        Dim Account = Conf("MailServer/MailServer.conf", "account").Split(" "c)
        Dim Port = Conf("MailServer/MailServer.conf", "port")
        Exec(ConSydaraBen, "INSERT INTO EMAIL_ID_MASTER (EMAIL_FROM,SENDER_NAME,PASS,PORT,HOST,ACTIVE) VALUES ('" & Account(0) & "','Eye Hospital','" & Account(1) & "','" & Port & "','127.0.0.1','Y')")
        F.EmailDetail()
        F.CmbEmailFrom.SelectedValue = Scalar(ConSydaraBen, "SELECT MAX(SL_NO) FROM EMAIL_ID_MASTER WHERE EMAIL_FROM='" & Account(0) & "' AND HOST='127.0.0.1' AND PORT='" & Port & "'")
        F.ReturnEmailDetail()
        Return Account(0)
    End Function

    ''' <summary>Mr. name Tester, with this e-mail address, enrolled as GENERAL member in Add New Person.</summary>
    Private Shared Sub AddMember(ByVal name As String, ByVal address As String)
        Dim Forms = Global.ITDepartment.My.MyProject.Forms
        Forms.MDIEmailSmsSystem.Show()
        Forms.MDIEmailSmsSystem.TSMAddNewPerson.OwnerItem.Enabled = True
        Forms.MDIEmailSmsSystem.TSMAddNewPerson.Enabled = True
        Forms.MDIEmailSmsSystem.TSMAddNewPerson.PerformClick()
        Dim F As AddNewPerson = Forms.AddNewPerson
        Pick(F.CmbMemberTitle, "Mr.") : Pick(F.CmbMembershipCategory, "GENERAL")
        F.TxtMemberName.Text = name : F.TxtMemberSurname.Text = "Tester" : F.TxtEmailID.Text = address
        Answering(DialogResult.Yes, Sub() F.BtnEnroll.PerformClick())
        F.Close()
    End Sub

    ''' <summary>The mails that the mail stand-in stored with this subject.</summary>
    Private Shared Function MailsWithSubject(ByVal subject As String) As List(Of String)
        Return Directory.GetFiles(Path.Combine(RunFolder, "mail")).Select(AddressOf File.ReadAllText).Where(Function(M) M.Contains("Subject: " & subject)).ToList
    End Function

    ''' <summary>The SMS gateway stand-in's login and its proxy written to the settings file, as the README says.</summary>
    Private Shared Sub SmsSettings()
        Dim S = "SmsGateway/SmsGateway.conf"
        Dim Values As New Dictionary(Of String, String) From {
            {"[PROXY SETTING]", "On"}, {"[PROXY IP]", "127.0.0.1"}, {"[PROXY PORT]", Conf(S, "port")},
            {"[PROXY USER NAME]", Conf(S, "proxy_user")}, {"[PROXY PASSWORD]", Conf(S, "proxy_pass")},
            {"[SMS LOGIN ID]", Conf(S, "sms_user")}, {"[SMS PASSWORD]", Conf(S, "sms_pass")}, {"[SMS GATEWAY]", "TESTGW"}}
        For Each KV In Values
            SaveSoftwareSetting(Global.ITDepartment.My.MySettings.Default.SettingsLocation, KV.Key, {"SMS", KV.Value})
        Next
    End Sub

    ''' <summary>Each value typed into the column's cell of the grid's last row, then Tab.</summary>
    Private Shared Sub TypeIntoLastRow(ByVal G As DataGridView, ByVal column As String, ByVal values As String())
        For Each Value In values
            G.CurrentCell = G.Rows(G.Rows.Count - 1).Cells(column)
            G.BeginEdit(True)
            G.EditingControl.Text = Value
            GetType(DataGridView).GetMethod("ProcessDialogKey", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(G, {Keys.Tab})
        Next
    End Sub

    ''' <summary>Email Messanger with the sender picked and, after Enter Detail Manualy, these addresses typed into its list and all selected.</summary>
    Private Shared Function EmailMessangerWithTyped(ByVal typed As String()) As EmailMessanger
        Dim F As EmailMessanger = OpenEmailMessanger()
        PickMailSender(F)
        Pick(F.CmbMembership, "GENERAL")
        F.DeleteRows()
        TypeIntoLastRow(F.DataGridView1, "EMAIL_ID", typed)
        F.ChkSelectAll.Checked = True
        Return F
    End Function

    <Fact>
    Public Sub SmsGoesOutThroughTheProxyAndItsStatusComesBack()
        SmsSettings()
        NetLogin()
        USERCODE = "T90"
        Dim F As New SendMessage
        F.TxtMessageTitle.Text = "EYEHSP"
        F.TxtSMS.Text = "Eye camp on Sunday " & Guid.NewGuid.ToString("N").Substring(0, 8)
        F.DGVContact.Columns.Add("DONATOR_NAME", "Name")
        F.DGVContact.Rows.Add(True, "Test Donor")

        Assert.Equal("OK", F.SendingSMS2("9812345678", "91", 0))
        Dim Id = F.TxtMessageSendSuccess.Text.Substring(F.TxtMessageSendSuccess.Text.LastIndexOf("=") + 1)
        Dim Rec = File.ReadAllLines(Path.Combine(RunFolder, "sms", "messages.tsv")).Select(Function(L) L.Split(vbTab)).Single(Function(R) R(0) = Id)
        Assert.Equal({"919812345678", "EYEHSP", "TESTGW", F.TxtSMS.Text}, {Rec(3), Rec(4), Rec(5), Rec(6)})
        Assert.Equal("9812345678", Scalar(ConSydaraBen, "SELECT MOB_NO FROM SMS_DETAIL_MASTER WHERE TRANSACTION_ID='" & Id & "'"))

        ' The donation form's status button asks the gateway about that transaction id.
        Dim D As New Sydara
        D.TxtTransactionID.Text = Id
        GetType(Sydara).GetMethod("BtnStatus_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(D, {D.BtnStatus, EventArgs.Empty})
        Assert.Equal("SUBMITTED to 919812345678 at " & Rec(1), D.TxtStatus.Text)
    End Sub

    <Fact>
    Public Sub MailToAMemberGoesFromEmailMessangerToTheMailServer()
        Dim Tag = Guid.NewGuid.ToString("N").Substring(0, 8)
        AddMember("Mail", "m" & Tag & "@example.org")
        Dim F As New EmailMessanger
        F.Show()
        WaitFor(Function() F.CmbMembership.Items.Count > 0)
        ' As the user does: the membership, then the sender account, then one member ticked.
        F.CmbMembership.SelectedIndex = F.CmbMembership.FindStringExact("GENERAL")
        Assert.Equal(Scalar(ConSydaraBen, "SELECT COUNT(*) FROM MEMBER_DETAIL WHERE EMAIL_ID<>'' AND MEMBERSHIP_CATEGORY_CODE=1").ToString, F.TotalEmail.Text)
        Dim Sender = PickMailSender(F)
        Dim Row = F.DataGridView1.Rows.Cast(Of DataGridViewRow).Single(Function(R) Convert.ToString(R.Cells("EMAIL_ID").Value) = "m" & Tag & "@example.org")
        Row.Cells(0).Value = True
        F.TxtSubject.Text = "Eye camp " & Tag
        F.TxtEmailBody.Text = "See you there."
        F.ChkTitle.Checked = True : F.ChkMemberName.Checked = True

        Answering(DialogResult.Yes, Sub() F.BtnSend.PerformClick())
        Dim Mail = MailsWithSubject("Eye camp " & Tag).Single
        Assert.Contains("X-Envelope-To: m" & Tag & "@example.org", Mail)
        Assert.Contains("From: ""Eye Hospital"" <" & Sender & ">", Mail)
        Assert.Contains("<b>Dear</b> Mr. Mail See you there.", Mail)
        F.Close()
    End Sub
    <Fact>
    Public Sub RemoveRowTakesTheClickedMemberOutOfEmailMessangersList()
        Dim Tag = Guid.NewGuid.ToString("N").Substring(0, 8)
        For Each Name In {"Keep", "Drop"}
            AddMember(Name & Tag, Name & Tag & "@example.org")
        Next
        Dim F As EmailMessanger = OpenEmailMessanger()
        Pick(F.CmbMembership, "GENERAL")
        Dim Rows = F.DataGridView1.Rows.Count
        ClickRow(F.DataGridView1, "EMAIL_ID", "Drop" & Tag & "@example.org")
        F.TSMRemove.PerformClick()

        Dim Left = F.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(R) Convert.ToString(R.Cells("EMAIL_ID").Value)).ToList
        Assert.Equal(Rows - 1, Left.Count)
        Assert.DoesNotContain("Drop" & Tag & "@example.org", Left)
        ' A click into the grid afterwards counts the ticked rows as before.
        ClickRow(F.DataGridView1, "EMAIL_ID", "Keep" & Tag & "@example.org")
        Assert.Equal("0", F.LblSelectedMail.Text)
        F.Close()
    End Sub
    <Fact>
    Public Sub EmailMessangerListsAnotherMembershipAfterAValueTypedIntoAManualRow()
        Dim Tag = Guid.NewGuid.ToString("N").Substring(0, 8)
        AddMember("Typed", "t" & Tag & "@example.org")
        Dim F As EmailMessanger = OpenEmailMessanger()
        Pick(F.CmbMembership, "GENERAL")
        ' Enter Detail Manualy, a click into the empty row left, then a value typed into it, its
        ' edit still open.
        F.DeleteRows()
        Dim G = F.DataGridView1
        G.CurrentCell = G.Rows(0).Cells("EMAIL_ID")
        G.CurrentCell = G.Rows(0).Cells("EMAIL_ID")
        G.BeginEdit(True)
        G.EditingControl.Text = "typed@example.org"

        Pick(F.CmbMembership, "--ALL--")
        Assert.Contains("t" & Tag & "@example.org", G.Rows.Cast(Of DataGridViewRow).Select(Function(R) Convert.ToString(R.Cells("EMAIL_ID").Value)))
        Assert.Equal(Scalar(ConSydaraBen, "SELECT COUNT(*) FROM MEMBER_DETAIL M,GROUP_MASTER G WHERE M.EMAIL_ID<>'' AND M.MEMBERSHIP_CATEGORY_CODE=G.GROUP_CODE").ToString, F.TotalEmail.Text)
        F.Close()
    End Sub
    <Fact>
    Public Sub EmailMessangerSendsAddressesTypedIntoTheNewRowUnderListedMembers()
        Dim Tag = Guid.NewGuid.ToString("N").Substring(0, 8)
        AddMember("Listed", "l" & Tag & "@example.org")
        Dim F As EmailMessanger = OpenEmailMessanger()
        PickMailSender(F)
        Pick(F.CmbMembership, "GENERAL")
        ' Two addresses typed into the grid's last row under the listed members, each left with Tab.
        Dim G = F.DataGridView1
        Dim Typed = {"a" & Tag & "@example.org", "b" & Tag & "@example.org"}
        TypeIntoLastRow(G, "EMAIL_ID", Typed)
        F.ChkSelectAll.Checked = True
        F.TxtSubject.Text = "Typed " & Tag

        Answering(DialogResult.Yes, Sub() F.BtnSend.PerformClick())
        Dim Mails = MailsWithSubject("Typed " & Tag)
        For Each Address In Typed.Concat({"l" & Tag & "@example.org"})
            Assert.Contains(Mails, Function(M) M.Contains("X-Envelope-To: " & Address & vbCrLf))
        Next
        F.Close()
    End Sub
    <Fact>
    Public Sub EmailMessangerPutsThePrefixAndEachRowsTradeNumberBeforeTheBody()
        Dim Tag = Guid.NewGuid.ToString("N").Substring(0, 8)
        Dim Typed = {"p" & Tag & "@example.org", "q" & Tag & "@example.org"}
        Dim F = EmailMessangerWithTyped(Typed)
        F.TxtSubject.Text = "Prefix " & Tag
        F.TxtEmailPrefix.Text = "Ref " : F.TxtTradeNo.Text = "100"

        Answering(DialogResult.Yes, Sub() F.BtnSend.PerformClick())
        Dim TradeNo = F.TxtTradeNo.Text
        F.Close()
        Dim Mails = MailsWithSubject("Prefix " & Tag)
        For Each N In {0, 1}
            Assert.Contains("Ref 10" & N & "<br /><Center>", Mails.Single(Function(M) M.Contains("X-Envelope-To: " & Typed(N) & vbCrLf)))
        Next
        Assert.Equal("102", TradeNo)
    End Sub
    <Theory>
    <InlineData(1)>
    <InlineData(91)>
    Public Sub EmailMessangerWithoutBodySettingMailsEverySelectedRowOnce(ByVal count As Integer)
        Dim Tag = Guid.NewGuid.ToString("N").Substring(0, 8)
        Dim Typed = Enumerable.Range(1, count).Select(Function(N) "r" & N & "x" & Tag & "@example.org").ToArray
        Dim F = EmailMessangerWithTyped(Typed)
        F.ChkBodySetting.Checked = False
        F.TxtSubject.Text = "Bulk " & Tag

        Try
            Answering(DialogResult.Yes, Sub() F.BtnSend.PerformClick())
        Finally
            F.Close()
        End Try
        ' Each stored mail's envelope names its recipients; 91 rows fill the first batch exactly.
        Dim Sent = MailsWithSubject("Bulk " & Tag).SelectMany(Function(M) M.Split({vbCrLf}, StringSplitOptions.None).First(Function(L) L.StartsWith("X-Envelope-To: ")).Substring(15).Split({", "}, StringSplitOptions.None))
        Assert.Equal(Typed.OrderBy(Function(A) A), Sent.OrderBy(Function(A) A))
    End Sub
    <Fact>
    Public Sub EmailMessangerWithoutBodySettingPassesOverASelectedRowWithoutAddress()
        Dim Tag = Guid.NewGuid.ToString("N").Substring(0, 8)
        Dim F = EmailMessangerWithTyped({"w" & Tag & "@example.org"})
        ' A name typed into the next row, with no address, and that row ticked too.
        TypeIntoLastRow(F.DataGridView1, "MEMBER_NAME", {"Nomail " & Tag})
        F.DataGridView1.Rows(1).Cells(0).Value = True
        F.ChkBodySetting.Checked = False
        F.TxtSubject.Text = "Blank " & Tag
        Try
            Answering(DialogResult.Yes, Sub() F.BtnSend.PerformClick())
        Finally
            F.Close()
        End Try
        Assert.Contains("X-Envelope-To: w" & Tag & "@example.org" & vbCrLf, MailsWithSubject("Blank " & Tag).Single)
    End Sub
    <Fact>
    Public Sub EmailMessangerWithBodySettingEndsTheSendOnYesToARowWhoseMailCannotBeMade()
        Dim Tag = Guid.NewGuid.ToString("N").Substring(0, 8)
        Dim F = EmailMessangerWithTyped({"abc", "v" & Tag & "@example.org"})
        F.TxtSubject.Text = "Malformed " & Tag
        Answering(DialogResult.Yes, Sub() F.BtnSend.PerformClick())
        F.Close()
        ' The first row's error is shown, and Yes to it ends the send before the second row.
        Assert.Empty(MailsWithSubject("Malformed " & Tag))
    End Sub
    <Fact>
    Public Sub SmsMessangerSendsEveryNumberTypedIntoItsList()
        SmsSettings()
        Dim Forms = Global.ITDepartment.My.MyProject.Forms
        Forms.MDIEmailSmsSystem.Show()
        Forms.MDIEmailSmsSystem.TSMSMSMessanger.Enabled = True
        Forms.MDIEmailSmsSystem.TSMSMSMessanger.PerformClick()
        Dim F = Forms.SMSMessanger1
        Pick(F.CmbMembership, "GENERAL")
        ' Three numbers typed into the list's last row, each left with Tab: the gateway is asked once a number.
        Dim G = F.DGVContact
        Dim Tag = New Random().Next(10000000, 99999999).ToString
        Dim Typed = {"97" & Tag, "98" & Tag, "99" & Tag}
        TypeIntoLastRow(G, "CELL_NO", Typed)
        F.ChkSelectAll.Checked = False
        For Each R As DataGridViewRow In G.Rows
            R.Cells(0).Value = Typed.Contains(Convert.ToString(R.Cells("CELL_NO").Value))
        Next
        F.TxtMessageTitle.Text = "EYEHSP"
        F.TxtSMS.Text = "Camp " & Tag

        Answering(DialogResult.Yes, Sub() F.BtnSend.PerformClick())
        Dim Sent = File.ReadAllLines(Path.Combine(RunFolder, "sms", "messages.tsv")).Select(Function(L) L.Split(vbTab)).Where(Function(R) R(6) = "Camp " & Tag)
        Assert.Equal(Typed.Select(Function(N) "91" & N), Sent.Select(Function(R) R(3)))
        F.Close()
    End Sub
    <Fact>
    Public Sub BackupFromTheEmailAndSmsWindowWritesTheDatabaseToTheChosenFolder()
        Dim Folder = "E:\TestBackup" & Guid.NewGuid.ToString("N").Substring(0, 8)
        Dim Forms = Global.ITDepartment.My.MyProject.Forms
        Forms.MDIEmailSmsSystem.Show()
        Forms.MDIEmailSmsSystem.TSMBackUp.Enabled = True
        Forms.MDIEmailSmsSystem.TSMBackUp.PerformClick()
        Dim F As BackUp = Forms.BackUp
        ' The server and its user come from the lists of this machine's optical database.
        Assert.Equal({"127.0.0.1", "sa"}, {F.CmbServerName.Text, F.CmbUserName.Text})
        F.TxtPassword.Text = New SqlConnectionStringBuilder(Global.ITDepartment.My.MySettings.Default.OpticalCon).Password
        F.BtnConnect.PerformClick()
        F.ChkDataBaseNames.SetItemChecked(F.ChkDataBaseNames.Items.IndexOf("SYDARA_BEN"), True)
        F.TxtDestination.Text = Folder

        Answering(DialogResult.Yes, Sub() F.BtnBackup.PerformClick())
        Assert.StartsWith("SYDARA_BEN Backup Successfull", F.TxtMessage.Text)
        ' The stand-in keeps a Windows drive path under its backups folder.
        Dim Dump = Path.Combine(RunFolder, "backups", "E", Folder.Substring(3), "SYDARA_BEN_" & Today.Day & "_" & MonthName(Today.Month) & "_" & Today.Year & ".bak")
        Assert.Contains("MEMBER_DETAIL", File.ReadAllText(Dump), StringComparison.OrdinalIgnoreCase)
        F.Close()
    End Sub
End Class
