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

    <Fact>
    Public Sub SmsGoesOutThroughTheProxyAndItsStatusComesBack()
        Dim S = "SmsGateway/SmsGateway.conf"
        Dim Values As New Dictionary(Of String, String) From {
            {"[PROXY SETTING]", "On"}, {"[PROXY IP]", "127.0.0.1"}, {"[PROXY PORT]", Conf(S, "port")},
            {"[PROXY USER NAME]", Conf(S, "proxy_user")}, {"[PROXY PASSWORD]", Conf(S, "proxy_pass")},
            {"[SMS LOGIN ID]", Conf(S, "sms_user")}, {"[SMS PASSWORD]", Conf(S, "sms_pass")}, {"[SMS GATEWAY]", "TESTGW"}}
        For Each KV In Values
            SaveSoftwareSetting(Global.ITDepartment.My.MySettings.Default.SettingsLocation, KV.Key, {"SMS", KV.Value})
        Next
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
    Public Sub MailFromEmailMessangerReachesTheMailServer()
        Dim Account = Conf("MailServer/MailServer.conf", "account").Split(" "c)
        Dim F As New EmailMessanger
        F.CmbEmailFrom.Text = Account(0)
        F.TxtSenderName.Text = "Eye Hospital"
        F.TxtPassword.Text = Account(1)
        F.TxtHost.Text = "127.0.0.1"
        F.TxtPort.Text = Conf("MailServer/MailServer.conf", "port")
        F.DataGridView1.Columns.Add("EMAIL_ID", "Email")
        F.DataGridView1.Rows.Add(True, "mail.tester@example.org")
        Dim Subject = "Eye camp " & Guid.NewGuid.ToString("N").Substring(0, 8)
        F.TxtSubject.Text = Subject
        F.TxtEmailBody.Text = "See you there."
        F.ChkTitle.Checked = False : F.ChkMemberName.Checked = False : F.ChkMemberSurname.Checked = False

        Answering(DialogResult.Yes, Sub() GetType(EmailMessanger).GetMethod("BtnSend_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F, {F.BtnSend, EventArgs.Empty}))
        Dim Mail = Directory.GetFiles(Path.Combine(RunFolder, "mail")).Select(AddressOf File.ReadAllText).Single(Function(M) M.Contains("Subject: " & Subject))
        Assert.Contains("X-Envelope-To: mail.tester@example.org", Mail)
        Assert.Contains("From: ""Eye Hospital"" <" & Account(0) & ">", Mail)
    End Sub
End Class
