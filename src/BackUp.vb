' A Windows form that backs up selected SQL Server databases to .bak files in a folder the user
' picks. On load it fills the server and user combo boxes from the active rows of two lookup
' tables read through ConOptical. Connect builds SqlCon with either a SQL login or integrated
' security, lists the server's non-system databases in a checked list, and then enlarges the form
' into the backup layout. Backup checks the inputs and asks for confirmation; StartBackup then
' opens SqlCon once and runs one BACKUP DATABASE command per checked database, stopping at the
' first failure. DS and the counter i are shared by several handlers.
Imports System
Imports System.IO
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Data.OleDb
Public Class BackUp

  Dim ADP As SqlDataAdapter
  Dim DS As New DataSet
  Dim SqlCon As SqlConnection
  ''' <summary>
  ''' Shared by the loops in BtnConnect_Click, StartBackup and ChkSelect_CheckedChanged, so each
  ''' loop resets it before use.
  ''' </summary>
  Dim i As Int16 ' Multipurpose Loop Counter 


  Private Sub BackUp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    LblDate.Text = Date.Today
    ServerNames()
    '
    If CmbServerName.Text = "" Then
      BtnConnect.Enabled = False
    Else
      BtnConnect.Enabled = True
    End If

    Size = New Point(383, 260)
    Location = New Point(300, 200)
    GrbServerConnection.Dock = DockStyle.Fill

  End Sub

  Private Sub ServerNames()
    '-------------------------------------------------------------------------
    'Service To Select All Servers Process
    '-------------------------------------------------------------------------
    SQL = "SELECT SERVER_NAME FROM SERVERNAMETABLE WHERE ACTIVE='Y'"
    ADP = New SqlDataAdapter(SQL, ConOptical)
    ' Fill opens and closes ConOptical itself and creates the "ServerName" table in DS, which then
    ' backs the combo box.
    ADP.Fill(DS, "ServerName")
    CmbServerName.DataSource = DS.Tables("ServerName")
    CmbServerName.DisplayMember = "SERVER_NAME"

    SQL = "SELECT USER_NAME FROM SERVERUSERNAMETABLE WHERE ACTIVE='Y'"
    ADP = New SqlDataAdapter(SQL, ConOptical)
    ADP.Fill(DS, "UserName")
    CmbUserName.DataSource = DS.Tables("UserName")
    CmbUserName.DisplayMember = "USER_NAME"
  End Sub

  Private Sub BtnDirectorySercher_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDirectorySercher.Click
    If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
      TxtDestination.Text = FolderBrowserDialog1.SelectedPath
    End If

  End Sub

  Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
    Me.Close()
  End Sub

  Private Sub BtnExit_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Leave
    CmbServerName.Focus()
  End Sub

  ''' <summary>
  ''' A user name and password are only read in BtnConnect_Click when this box is checked, so they
  ''' are disabled otherwise.
  ''' </summary>
  Private Sub ChkServerAuthentication_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkServerAuthentication.CheckedChanged
    If ChkServerAuthentication.Checked = True Then
      CmbUserName.Enabled = True
      TxtPassword.Enabled = True
    Else
      CmbUserName.Enabled = False
      TxtPassword.Enabled = False

    End If
  End Sub

  Private Sub CmbServerName_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbServerName.Leave
    If CmbServerName.Text = "" Then
      BtnConnect.Enabled = False
    Else
      BtnConnect.Enabled = True
    End If
  End Sub

  Private Sub BtnConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnConnect.Click

    If ChkServerAuthentication.Checked = True Then
      ' The builder places the typed values into the connection string as separate keys rather
      ' than by concatenation.
      Dim CsBuilder As New SqlConnectionStringBuilder()
      CsBuilder.DataSource = CmbServerName.Text
      CsBuilder.UserID = CmbUserName.Text
      CsBuilder.Password = TxtPassword.Text
      SqlCon = New SqlConnection(CsBuilder.ConnectionString)
    Else
      SqlCon = New SqlConnection("Data Source=" & CmbServerName.Text & ";Integrated Security=True")
    End If

    Try
      ' Lists every database except the four system databases.
      SQL = "SELECT name FROM master.dbo.sysdatabases WHERE name NOT IN ('master', 'tempdb', 'model', 'msdb')"
      ADP = New SqlDataAdapter(SQL, SqlCon)
      ' If the server cannot be reached, Fill throws here; the catch shows the message and leaves
      ' the form on the connection panel.
      ADP.Fill(DS, "Database")

      For i = 0 To DS.Tables("Database").Rows.Count - 1
        ChkDataBaseNames.Items.Add(DS.Tables("Database").Rows(i).Item("name"))
      Next
    Catch ex As Exception ' If Error Occur
      MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
      Exit Sub
    End Try

    GrbServerConnection.Visible = False
    Size = New Size(726, 557)
    Location = New Point(150, 20)

    ' Moves the exit button into GroupBox1 so it stays available once the connection panel is
    ' hidden.
    GroupBox1.Controls.Add(BtnExit)
    BtnExit.Location = New Point(588, 269)
    GroupBox1.Size() = New Size(713, Me.Size.Height - 100)
    ' Pressing Enter now starts a backup instead of connecting.
    Me.AcceptButton = BtnBackup

  End Sub

  Private Sub BtnBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBackup.Click
    If TxtDestination.Text.Trim() = "" Then
      MessageBox.Show("Please Select Destination on Disk", "Destination", MessageBoxButtons.OK, MessageBoxIcon.Information)
      Exit Sub
    End If
    If ChkDataBaseNames.CheckedItems.Count = 0 Then
      MessageBox.Show("           Backup Failed !" & vbCrLf & "Zero Databases are Selected for Backup", "failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
      Exit Sub
    End If

    If MessageBox.Show("You are sure for Backup of " & ChkDataBaseNames.CheckedItems.Count & " Databases", "Sure ?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
      Exit Sub
    End If

    LblBackupStatus.Visible = True
    ' StartBackup runs on the UI thread and blocks painting, so each control is repainted
    ' explicitly before it starts.
    LblBackupStatus.Refresh()
    TxtMessage.Visible = True
    TxtMessage.Refresh()
    GroupBox1.Size = New Size(808, 345)
    LblProgressCount.Visible = True
    PictureBox2.Visible = True
    PictureBox2.Refresh()

    StartBackup()

    LblProgressCount.Visible = False
    PictureBox2.Visible = False

  End Sub

  Private Sub StartBackup()

    Dim CmdBackUp As New SqlCommand
    Dim BackUpPath As String ' Variable For Storing The BackUp Destination Path Name Variable
    Try
      ' One connection is opened for the whole batch; if it fails, the error is appended to
      ' TxtMessage and no backup runs.
      SqlCon.Open()
    Catch ex As Exception ' If Error Occur
      TxtMessage.Visible = True
      TxtMessage.Text += vbCrLf & ex.Message
      LblBackupStatus.Visible = False
      Exit Sub
    End Try

    For i = 0 To ChkDataBaseNames.CheckedItems.Count - 1

      LblProgressCount.Text = (i + 1) & " / " & ChkDataBaseNames.CheckedItems.Count
      LblProgressCount.Refresh()
      LblBackupStatus.Text = "Backup of Database " & ChkDataBaseNames.CheckedItems(i) & " in progress ..."
      LblBackupStatus.Refresh()

      ' File name is database_day_monthname_year.bak; for database Sales on day 5 of month 3 this
      ' gives Sales_5_March_<year>.bak in the chosen folder, so a second run on the same day
      ' targets the same file.
      BackUpPath = TxtDestination.Text.Trim() & "\" & ChkDataBaseNames.CheckedItems(i) & "_" & Date.Today.Day & "_" & MonthName(Date.Today.Month) & "_" & Date.Today.Year & ".bak"
      SQL = "BACKUP DATABASE @DbName TO  DISK=@BackUpPath"
      CmdBackUp.CommandText = SQL
      ' The same command object is reused for every database, so the previous iteration's
      ' parameters must be removed first.
      CmdBackUp.Parameters.Clear()
      CmdBackUp.Parameters.AddWithValue("@DbName", CStr(ChkDataBaseNames.CheckedItems(i)))
      CmdBackUp.Parameters.AddWithValue("@BackUpPath", BackUpPath)
      CmdBackUp.Connection = SqlCon
      ' Timeout is in seconds, allowing long backups of large databases.
      CmdBackUp.CommandTimeout = 5000

      Try
        CmdBackUp.ExecuteNonQuery()
      Catch ex As Exception ' If Error Occur

        ' On the first failure the batch stops: earlier backups are kept and later databases are
        ' not attempted.
        SqlCon.Close()
        TxtMessage.Visible = True
        TxtMessage.Text += vbCrLf & ex.Message
        LblBackupStatus.Visible = False
        Exit Sub
      End Try
      ' Success lines are prepended, so the newest appears at the top, while error messages are
      ' appended at the bottom.
      TxtMessage.Text = ChkDataBaseNames.CheckedItems(i) & " Backup Successfull" & vbCrLf & TxtMessage.Text
      TxtMessage.Refresh()
    Next

    SqlCon.Close()
    LblBackupStatus.Visible = False

  End Sub

  Private Sub ChkSelect_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkSelect.CheckedChanged
    For i = 0 To ChkDataBaseNames.Items.Count - 1
      If ChkSelect.Checked = True Then
        ChkDataBaseNames.SetItemCheckState(i, CheckState.Checked)
      Else
        ChkDataBaseNames.SetItemCheckState(i, CheckState.Unchecked)
      End If

    Next
    ' Setting check states in code does not raise SelectedIndexChanged, so the count label is
    ' updated by a direct call.
    ChkDataBaseNames_SelectedIndexChanged(New Object, New EventArgs)
  End Sub

  Private Sub ChkDataBaseNames_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkDataBaseNames.SelectedIndexChanged
    LblSelectedDataBaseCount.Text = ChkDataBaseNames.CheckedItems.Count & " Data Bases are ready for Back UP process"
    ' The label is hidden when nothing is checked, so no "0 Data Bases" text is shown.
    If ChkDataBaseNames.CheckedItems.Count = 0 Then
      LblSelectedDataBaseCount.Visible = False
    Else
      LblSelectedDataBaseCount.Visible = True
    End If
  End Sub

  Private Sub ChkDataBaseNames_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ChkDataBaseNames.KeyUp
    ' Toggling a check with the keyboard does not change the selection, so the count is refreshed
    ' on key release.
    ChkDataBaseNames_SelectedIndexChanged(New Object, New EventArgs)
  End Sub
End Class
