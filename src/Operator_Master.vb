Imports System.Data.SqlClient
''' <summary>
''' Form for maintaining OPERATOR_MASTER rows: the grid lists operators, a grid click loads one into
''' the editors for editing, and the add and edit buttons validate the editors before writing
''' through the shared ConOptical connection.
''' </summary>
Public Class Operator_Master
    ''' <summary>
    ''' Load takes the group code from the shared SoftWareCode and picks the first Active option.
    ''' updategridview then filters the grid by that group whenever SoftWareCode is non-empty, and
    ''' its call to gridcolor refills the group combo.
    ''' </summary>
    Private Sub Operator_Master_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Cmb_GroupCode.Text = SoftWareCode
        Cmb_Active.SelectedIndex = 0
        Call updategridview()
    End Sub
    ''' <summary>
    ''' Copies the clicked row into the editors. The stored password goes into both password boxes,
    ''' so the mismatch check passes unless the user changes one of them. The code box is locked
    ''' because UPDATE_RECORD keys its WHERE clause on it. Any conversion error from a cell value is
    ''' shown as a message.
    ''' </summary>
    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        Try
            Txt_OperatorCode.Text = DataGridView1.CurrentRow.Cells("OPERATOR_CODE").Value
            Txt_OperatorName.Text = DataGridView1.CurrentRow.Cells("OPERATOR_NAME").Value
            Cmb_Active.Text = DataGridView1.CurrentRow.Cells("ACTIVE").Value
            Txt_Password.Text = DataGridView1.CurrentRow.Cells("PASSWORD").Value
            Txt_RePassword.Text = DataGridView1.CurrentRow.Cells("PASSWORD").Value
            Cmb_GroupCode.Text = DataGridView1.CurrentRow.Cells("GROUP_CODE").Value
            Txt_OperatorCode.Enabled = False
            Me.Button3.Enabled = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The add path checks each field in order and stops at the first failure. It then checks the
    ''' name for a duplicate and asks for confirmation. After that, get_code assigns the next code
    ''' and checkoperatorcode saves the record only if that code is not already in the grid.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Microsoft.VisualBasic.Trim(Txt_OperatorName.Text) = "" Then
            MessageBox.Show("Please Fill OPERATOR NAME", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Txt_OperatorName.Focus()
            Exit Sub
        End If
        If Microsoft.VisualBasic.Trim(Txt_Password.Text) = "" Then
            MessageBox.Show("Please Enter Password", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Txt_Password.Focus()
            Exit Sub
        End If
        If Microsoft.VisualBasic.Trim(Txt_RePassword.Text) = "" Then
            MessageBox.Show("Please ReEnter Password", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Txt_RePassword.Focus()
            Exit Sub
        End If
        If Microsoft.VisualBasic.Trim(Cmb_GroupCode.Text) = "" Then
            Cmb_GroupCode.Focus()
            MessageBox.Show("PLEASE ENTER GROUP CODE", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If Microsoft.VisualBasic.Trim(Cmb_Active.Text) = "" Then
            Cmb_Active.Focus()
            MessageBox.Show("Please Select Active Value", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' The comparison uses trimmed values, the same form save_record stores, so " abc" and
        ' "abc" count as matching.
        If Trim(Txt_Password.Text) <> Trim(Txt_RePassword.Text) Then
            MessageBox.Show("Passwords Mismatch", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Txt_RePassword.Clear()
            Txt_RePassword.Focus()
            Exit Sub
        End If

        'DUPLICATE CHECKING
        If ItemNameDuplicateChecking("Add") = False Then
            MessageBox.Show("Operator Name '" + Txt_OperatorName.Text.Trim() + "' already exists in records.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Txt_Password.Focus()
            Exit Sub
        End If

        If MessageBox.Show("You Want To Add Record ?", "Qus", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        ' get_code overwrites whatever is in Txt_OperatorCode, so any code the user typed is
        ' replaced before checkoperatorcode runs.
        Call get_code()
        Call checkoperatorcode()

    End Sub
    ''' <summary>
    ''' Returns True when no row has the trimmed operator name. Passing "Edit" also excludes the row
    ''' with the current code, so a record never conflicts with itself; any other argument, such as
    ''' "Add", checks every row. For example, editing code 5 named RAM ignores row 5 and returns
    ''' False only if another code is also named RAM.
    ''' </summary>
    Function ItemNameDuplicateChecking(ByVal Code As String) As Boolean
        SQL = "SELECT * FROM OPERATOR_MASTER" & _
              " WHERE OPERATOR_NAME=@OPERATOR_NAME"
        If Code = "Edit" Then
            SQL = SQL & " AND OPERATOR_CODE<>@OPERATOR_CODE"
        End If

        Dim da As New SqlDataAdapter(SQL, ConOptical)
        da.SelectCommand.Parameters.AddWithValue("@OPERATOR_NAME", Txt_OperatorName.Text.Trim())
        ' The code parameter is added for both modes; only the "Edit" query refers to it.
        da.SelectCommand.Parameters.AddWithValue("@OPERATOR_CODE", Txt_OperatorCode.Text)
        Dim ds As New DataSet
        da.Fill(ds, "DUPLICATE")

        If ds.Tables("DUPLICATE").Rows.Count = 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Casts every stored code to an integer and takes the maximum plus one; codes "1", "2" and "7"
    ''' give 8. Every stored code must convert to an integer for the query to succeed, and MAX
    ''' yields NULL on an empty table.
    ''' </summary>
    Private Sub get_code()
        SQL = "select max(cast(operator_code as integer))+1 from operator_master"
        Dim da As New SqlDataAdapter(SQL, ConOptical)
        Dim ds As New DataSet
        da.Fill(ds, "operator_MASTER")
        ' The single cell from the aggregate query becomes the new code, trimmed, as text.
        Txt_OperatorCode.Text = Trim(ds.Tables("operator_master").Rows(0).Item(0))
        da = Nothing
        ds = Nothing
    End Sub
    ''' <summary>
    ''' Scans the grid rows linearly for the new code and saves only when none match. The grid holds
    ''' only the rows loaded by updategridview, which are limited to one group while SoftWareCode is
    ''' non-empty.
    ''' </summary>
    Private Sub checkoperatorcode()
        Dim i As Integer
        For i = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1.Rows(i).Cells("OPERATOR_CODE").Value = Txt_OperatorCode.Text Then
                MessageBox.Show("Duplicate OPERATOR CODE not allowed", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Txt_OperatorCode.Clear()
                Txt_OperatorCode.Focus()
                Exit Sub
            End If
        Next i
        Call save_record()
    End Sub
    ''' <summary>
    ''' The shared connection is opened before the Try, and Close comes after the Catch, so a failed
    ''' insert is reported and the connection is still closed.
    ''' </summary>
    Private Sub save_record()
        Call ConOptical.Open()
        Try
            SQL = "INSERT INTO OPERATOR_MASTER(OPERATOR_CODE,OPERATOR_NAME,PASSWORD,ACTIVE,GROUP_CODE) " & _
             "VALUES(@OPERATOR_CODE,@OPERATOR_NAME,@PASSWORD,@ACTIVE,@GROUP_CODE)"

            Dim cmd As New SqlCommand
            cmd.Connection = ConOptical
            cmd.CommandText = SQL
            cmd.CommandType = CommandType.Text
            cmd.Parameters.AddWithValue("@OPERATOR_CODE", Trim(Txt_OperatorCode.Text))
            cmd.Parameters.AddWithValue("@OPERATOR_NAME", Trim(Txt_OperatorName.Text))
            cmd.Parameters.AddWithValue("@PASSWORD", Trim(Txt_Password.Text))
            cmd.Parameters.AddWithValue("@ACTIVE", Trim(Cmb_Active.Text))
            cmd.Parameters.AddWithValue("@GROUP_CODE", Trim(Cmb_GroupCode.Text))
            ' Success is counted only when exactly one row is inserted. The editors are then
            ' cleared, except Cmb_Active, and the grid is reloaded.
            If cmd.ExecuteNonQuery = 1 Then
                MessageBox.Show("Record Successfully Added", "Ok", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Txt_OperatorCode.Clear()
                Txt_OperatorName.Clear()
                Txt_Password.Clear()
                Txt_RePassword.Clear()
                Cmb_GroupCode.Text = ""
                Call updategridview()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Call ConOptical.Close()

    End Sub
    ''' <summary>
    ''' Rebuilds the grid query each time: the WHERE clause is added only when SoftWareCode is
    ''' non-empty, although the parameter is always supplied.
    ''' </summary>
    Private Sub updategridview()

        SQL = "SELECT OPERATOR_CODE,OPERATOR_NAME,PASSWORD,GROUP_CODE,ACTIVE FROM OPERATOR_MASTER "
        If SoftWareCode <> "" Then
            SQL = SQL & "WHERE GROUP_CODE=@GROUP_CODE "
        End If
        SQL = SQL & "ORDER BY OPERATOR_NAME"

        Dim DA As New SqlDataAdapter(SQL, ConOptical)
        DA.SelectCommand.Parameters.AddWithValue("@GROUP_CODE", SoftWareCode)
        Dim DS As New DataSet
        DA.Fill(DS, "OPERATOR_MASTER")
        ' Binding through DataMember lets the column lookups below find the columns by their
        ' database names; the password column is loaded for the grid click but kept hidden.
        DataGridView1.DataSource = DS
        DataGridView1.DataMember = ("OPERATOR_MASTER")
        DataGridView1.Columns.Item("OPERATOR_CODE").Width = 120
        DataGridView1.Columns.Item("OPERATOR_NAME").Width = 210
        DataGridView1.Columns.Item("PASSWORD").Visible = False
        DS.Tables(0).Select("")
        ' Colouring and the group list depend on the freshly bound rows, so gridcolor runs after
        ' each reload.
        Call gridcolor()

    End Sub
    ''' <summary>
    ''' Paints rows whose trimmed ACTIVE value is "N" in red. It then rebuilds the group combo from
    ''' the grid's distinct GROUP_CODE values in row order, comparing each row with all earlier
    ''' rows. Group codes A, B, A, C give the items A, B, C.
    ''' </summary>
    Private Sub gridcolor()
        Dim i, j As Integer
        i = 0
        For i = 0 To DataGridView1.Rows.Count - 1
            If Trim(DataGridView1.Rows(i).Cells("ACTIVE").Value) = "N" Then
                DataGridView1.Rows(i).DefaultCellStyle.ForeColor = Color.Red
            End If
        Next i

        Cmb_GroupCode.Items.Clear()
        For i = 0 To DataGridView1.Rows.Count - 1
            Dim flag As Integer = 0
            For j = 0 To i - 1
                If DataGridView1.Rows(j).Cells("GROUP_CODE").Value = DataGridView1.Rows(i).Cells("GROUP_CODE").Value Then
                    flag = 1
                End If
            Next j
            If flag = 0 Then
                Cmb_GroupCode.Items.Add(DataGridView1.Rows(i).Cells("GROUP_CODE").Value)
            End If
        Next i
        ' Selecting the first item replaces any group code set earlier, including the one from
        ' Load.
        If Cmb_GroupCode.Items.Count > 0 Then Cmb_GroupCode.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' The edit path validates the same fields plus the code, then checks the name in "Edit" mode.
    ''' Here the password match is checked after the duplicate check, and the update runs only on
    ''' confirmation.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If Microsoft.VisualBasic.Trim(Txt_OperatorCode.Text) = "" Then
            MessageBox.Show("Please Fill OPERATOR CODE", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Txt_OperatorCode.Focus()
            Exit Sub
        End If
        If Microsoft.VisualBasic.Trim(Txt_OperatorName.Text) = "" Then
            MessageBox.Show("Please Fill OPERATOR NAME", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Txt_OperatorName.Focus()
            Exit Sub
        End If
        If Microsoft.VisualBasic.Trim(Txt_Password.Text) = "" Then
            MessageBox.Show("Please Enter Password", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Txt_Password.Focus()
            Exit Sub
        End If
        If Microsoft.VisualBasic.Trim(Txt_RePassword.Text) = "" Then
            MessageBox.Show("Please ReEnter Password", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Txt_RePassword.Focus()
            Exit Sub
        End If
        If Microsoft.VisualBasic.Trim(Cmb_GroupCode.Text) = "" Then
            Cmb_GroupCode.Focus()
            MessageBox.Show("Please FILL GROUP CODE", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If Microsoft.VisualBasic.Trim(Cmb_Active.Text) = "" Then
            Cmb_Active.Focus()
            MessageBox.Show("Please Select Active Value", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        'DUPLICATE CHECKING
        If ItemNameDuplicateChecking("Edit") = False Then
            MessageBox.Show("Operator Name '" + Txt_OperatorName.Text.Trim() + "' already exists in records.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Txt_OperatorName.Focus()
            Exit Sub
        End If


        If Microsoft.VisualBasic.Trim(Txt_Password.Text) <> Microsoft.VisualBasic.Trim(Txt_RePassword.Text) Then
            MessageBox.Show("Passwords Mismatch", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Txt_RePassword.Clear()
            Txt_RePassword.Focus()
            Exit Sub
        End If


        If MessageBox.Show("You Want To Edit Record ?", "Qus", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        Call UPDATE_RECORD()
    End Sub
    ''' <summary>
    ''' Updates the row whose code matches the trimmed code box. ACTIVE is sent untrimmed here,
    ''' while the insert trims it.
    ''' </summary>
    Private Sub UPDATE_RECORD()
        Dim cmd As New SqlCommand
        SQL = "UPDATE OPERATOR_MASTER SET OPERATOR_NAME=@OPERATOR_NAME" & _
        ",PASSWORD=@PASSWORD" & _
        ",ACTIVE=@ACTIVE" & _
        ",GROUP_CODE=@GROUP_CODE" & _
        " WHERE OPERATOR_CODE=@OPERATOR_CODE"
        cmd.Connection = ConOptical
        cmd.CommandText = SQL
        cmd.CommandType = CommandType.Text
        cmd.Parameters.AddWithValue("@OPERATOR_NAME", Microsoft.VisualBasic.Trim(Txt_OperatorName.Text))
        cmd.Parameters.AddWithValue("@PASSWORD", Microsoft.VisualBasic.Trim(Txt_Password.Text))
        cmd.Parameters.AddWithValue("@ACTIVE", Cmb_Active.Text)
        cmd.Parameters.AddWithValue("@GROUP_CODE", Microsoft.VisualBasic.Trim(Cmb_GroupCode.Text))
        cmd.Parameters.AddWithValue("@OPERATOR_CODE", Trim(Txt_OperatorCode.Text))
        ' Open happens outside the Try, and Close after it, so a failed command still closes the
        ' connection.
        ConOptical.Open()
        Try
            ' Zero affected rows means no row had that code. Exceptions show the same not-found
            ' text, so the exception's own message is not displayed.
            If cmd.ExecuteNonQuery() > 0 Then
                MessageBox.Show("RECORD SUCCESSFULLY UPDATED", "OK", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Txt_OperatorCode.Clear()
                Txt_OperatorName.Clear()
                Txt_Password.Clear()
                Txt_RePassword.Clear()
                Cmb_GroupCode.Text = ""
                Button3.Enabled = False
            Else
                MessageBox.Show("RECORD UPDATING FAILED,RECORD NOT FOUND!", "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show("RECORD UPDATING FAILED,RECORD NOT FOUND!", "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ConOptical.Close()
        ' The grid is reloaded whatever the outcome, after the connection is closed.
        Call updategridview()

    End Sub

    ''' <summary>
    ''' Clears the text editors and disables the edit button until another grid row is clicked.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Txt_OperatorCode.Clear()
        Txt_OperatorName.Clear()
        Txt_Password.Clear()
        Txt_RePassword.Clear()
        Button3.Enabled = False
    End Sub

    Private Sub Operator_Master_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        Call gridcolor()
    End Sub

    ''' <summary>
    ''' Toggles the grid and resizes the form between heights 430 and 500; the grid is reloaded only
    ''' when it becomes visible again.
    ''' </summary>
    Private Sub LblDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblDetail.Click
        If DataGridView1.Visible Then
            DataGridView1.Visible = False
            LblDetail.Text = "Show Details"
            LblDetail.Image = My.Resources.Undo
            Me.Size = New Size(748, 430)
        Else
            DataGridView1.Visible = True
            LblDetail.Text = "Hide Details"
            LblDetail.Image = My.Resources.Redo
            Me.Size = New Size(748, 500)
            Call updategridview()
        End If

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Opens the MENU_ACCESSIBILITY form as a child of OpticalMDI.
        MENU_ACCESSIBILITY.MdiParent = OpticalMDI
        MENU_ACCESSIBILITY.Show()
    End Sub

    Private Sub LblManageAllUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblManageAllUser.Click
        GrpPassword.Visible = True
        TxtManageUserPassword.Focus()
    End Sub

    Private Sub BtnHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHide.Click
        GrpPassword.Visible = False
    End Sub
    ''' <summary>
    ''' Unlocks the view of all groups. The entry is compared exactly, without trimming, with the
    ''' value ReturnQueryValue returns after SQL is set to read OPERATOR_MASTER_PASSWORD.
    ''' </summary>
    Private Sub Connect()
        If TxtManageUserPassword.Text = "" Then
            MessageBox.Show("Plz. Enter Password", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtManageUserPassword.Focus()
            Exit Sub
        End If
        SQL = "SELECT PASSWORD FROM OPERATOR_MASTER_PASSWORD"
        If TxtManageUserPassword.Text <> ReturnQueryValue(ConOptical) Then
            MessageBox.Show("Invalid Password ! Try Again", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtManageUserPassword.Clear()
            TxtManageUserPassword.Focus()
            Exit Sub
        End If

        LblManageAllUser.Enabled = False
        GrpPassword.Visible = False
        ' Clearing the shared SoftWareCode removes the group filter, so updategridview lists every
        ' group. The link is disabled, so the unlock runs once.
        SoftWareCode = ""
        Cmb_GroupCode.Enabled = True
        updategridview()
    End Sub
    Private Sub BtnConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnConnect.Click
        Connect()
    End Sub

    Private Sub TxtManageUserPassword_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtManageUserPassword.KeyPress
        ' Connect runs only when the typed key character's hash code equals 851981; any other key
        ' is typed into the box normally.
        If e.KeyChar.GetHashCode = 851981 Then
            Connect()
        End If
    End Sub
End Class
