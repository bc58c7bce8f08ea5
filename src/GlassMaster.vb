' Maintains the GLASS_MASTER table through a Windows form that shows every row in a grid and has
' editors for code, name, tax percentage, active flag and HSN code. Clicking a grid row copies its
' values into the editors and locks the code so Edit updates that row. Add and Edit both check for
' empty fields and ask for confirmation before touching the database. Add also rejects a code
' already present in the grid. Both use the shared ConOptical connection and SQL variable, and
' each successful change reloads the grid.
Imports System.Data.SqlClient

Public Class GlassMaster

    ''' <summary>
    ''' Filling the grid at load matters beyond display: checkGLASScode finds duplicates by scanning
    ''' the grid's rows, not by querying the table.
    ''' </summary>
    Private Sub GLASSNameMaster_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        updategridview()
    End Sub

    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' Loads the clicked row into the editors, using column names so column order in the grid
        ' does not matter.
        Txt_GlassCode.Text = DataGridView1.CurrentRow.Cells("GLASS_CODE").Value.ToString.Trim
        Txt_GlassName.Text = DataGridView1.CurrentRow.Cells("GLASS_NAME").Value.ToString.Trim
        ' The trimmed text is converted to the NumericUpDown's Decimal Value, so a stored
        ' percentage outside the control's Minimum/Maximum range raises an exception here.
        NudTaxPercentage.Value = DataGridView1.CurrentRow.Cells("TAX_PERCENTAGE").Value.ToString.Trim
        Cmb_Active.Text = DataGridView1.CurrentRow.Cells("ACTIVE").Value.ToString.Trim
        TXTHSNCODE.Text = DataGridView1.CurrentRow.Cells("HSNCODE").Value.ToString.Trim
        ' GLASS_CODE is the WHERE key in UPDATE_RECORD, so the code box is locked to stop an edit
        ' from targeting a different row. BtnClear unlocks it again.
        Txt_GlassCode.Enabled = False
        BtnEdit.Enabled = True

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdd.Click

        ' Fields are checked in a fixed order, and only the first empty one is reported and
        ' focused. Trim makes text of only spaces count as empty. Tax percentage is not checked
        ' because the NumericUpDown always holds a number.
        If Trim(Txt_GlassCode.Text) = "" Then
            MessageBox.Show("Please Fill GLASS CODE", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Txt_GlassCode.Focus()
            Exit Sub
        End If

        If Trim(Txt_GlassName.Text) = "" Then
            MessageBox.Show("Please Fill GLASS NAME", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Txt_GlassName.Focus()
            Exit Sub
        End If

        If Trim(TXTHSNCODE.Text) = "" Then
            MessageBox.Show("Please Fill HSN CODE", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TXTHSNCODE.Focus()
            Exit Sub
        End If

        If Trim(Cmb_Active.Text) = "" Then
            Cmb_Active.Focus()
            MessageBox.Show("Please Select Active Value", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If MessageBox.Show("You Want To Add Record ?", "Qus", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            Exit Sub
        End If
        ' The duplicate check and insert run only after the user answers Yes.
        checkGLASScode()
    End Sub

    ''' <summary>
    ''' Checks each grid row for a GLASS_CODE equal to the entered text. If the grid holds G01 and
    ''' G02 and the user enters G02, the match at row index 1 clears the code box and stops before
    ''' save_record. The check covers only what the last updategridview load put in the grid.
    ''' </summary>
    Private Sub checkGLASScode()
        Dim i As Integer
        For i = 0 To DataGridView1.Rows.Count - 1
            If DataGridView1.Rows(i).Cells("GLASS_CODE").Value = Txt_GlassCode.Text Then
                MessageBox.Show("Duplicate Glass code not allowed !", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Txt_GlassCode.Clear()
                Txt_GlassCode.Focus()
                Exit Sub
            End If
        Next
        save_record()
    End Sub

    ''' <summary>
    ''' Runs a parameterized INSERT on the shared connection. ExecuteNonQuery returning 1 means
    ''' exactly one row was added. Only then are the code, name and active editors cleared and the
    ''' grid reloaded.
    ''' </summary>
    Private Sub save_record()
        ConOptical.Open()
        Try
            SQL = "INSERT INTO GLASS_MASTER(GLASS_CODE,GLASS_NAME,TAX_PERCENTAGE,ACTIVE,HSNCODE) VALUES(@GLASS_CODE,@GLASS_NAME,@TAX_PERCENTAGE,@ACTIVE,@HSNCODE)"
            Dim CmdToExecute As SqlClient.SqlCommand
            CmdToExecute = New SqlClient.SqlCommand
            With CmdToExecute
                .Connection = ConOptical
                .CommandText = SQL
                .CommandType = CommandType.Text
                .Parameters.AddWithValue("@GLASS_CODE", Trim(Txt_GlassCode.Text))
                .Parameters.AddWithValue("@GLASS_NAME", Trim(Txt_GlassName.Text))
                ' The tax percentage is sent as the control's text rather than its Decimal Value.
                .Parameters.AddWithValue("@TAX_PERCENTAGE", NudTaxPercentage.Text)
                .Parameters.AddWithValue("@ACTIVE", Cmb_Active.Text)
                .Parameters.AddWithValue("@HSNCODE", Trim(TXTHSNCODE.Text))
                If .ExecuteNonQuery() = 1 Then
                    MessageBox.Show("Record Successfully Added", "Ok", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Txt_GlassCode.Clear()
                    Txt_GlassName.Clear()
                    Cmb_Active.Text = ""
                    updategridview()
                End If
            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' Close comes after the Try block, so it runs whether the insert succeeded or its
        ' exception was shown.
        ConOptical.Close()
    End Sub

    Private Sub updategridview()
        ' Each call builds a new DataSet and rebinds it by DataMember, so the grid always shows
        ' the table as currently stored, ordered by code.
        SQL = "SELECT * FROM GLASS_MASTER ORDER BY GLASS_CODE"
        ' SqlDataAdapter.Fill opens and closes a closed connection itself, which is why this
        ' method works without calling Open.
        Dim adapter As New SqlDataAdapter(SQL, ConOptical)
        Dim PPh_Set As New DataSet()
        adapter.Fill(PPh_Set, "GLASS_MASTER")
        With DataGridView1
            .DataSource = PPh_Set
            .DataMember = "GLASS_MASTER"
            .Columns("GLASS_CODE").Width = 150
            .Columns("GLASS_NAME").Width = 270
            .Columns("TAX_PERCENTAGE").Width = 160
            .Columns("ACTIVE").Width = 150
        End With
        ' Colouring must follow binding, because the rows exist only after DataSource is set.
        gridcolor()
    End Sub
    Private Sub gridcolor()
        Dim i As Integer = 0
        For i = 0 To DataGridView1.Rows.Count - 1
            ' Trim allows for ACTIVE values padded with spaces, such as those from a fixed-width
            ' character column.
            If Trim(DataGridView1.Rows(i).Cells("ACTIVE").Value) = "N" Then
                DataGridView1.Rows(i).DefaultCellStyle.ForeColor = Color.Red
            End If
        Next
    End Sub

    ''' <summary>
    ''' Uses the same validation order and confirmation as Add, but skips the duplicate check
    ''' because the code must already exist.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click

        If Trim(Txt_GlassCode.Text) = "" Then
            MessageBox.Show("Please Fill GLASSCode", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Txt_GlassCode.Focus()
            Exit Sub
        End If

        If Trim(Txt_GlassName.Text) = "" Then
            MessageBox.Show("Please Fill GLASSName", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Txt_GlassName.Focus()
            Exit Sub
        End If

        If Trim(TXTHSNCODE.Text) = "" Then
            MessageBox.Show("Please Fill HSN CODE", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TXTHSNCODE.Focus()
            Exit Sub
        End If

        If Trim(Cmb_Active.Text) = "" Then
            Cmb_Active.Focus()
            MessageBox.Show("Please Select Active Value", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If MessageBox.Show("You Want To Edit Record ?", "Qus", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            Exit Sub
        End If
        UPDATE_RECORD()
    End Sub

    ''' <summary>
    ''' Updates every column except GLASS_CODE, which identifies the row.
    ''' </summary>
    Private Sub UPDATE_RECORD()
        Dim comm As New SqlCommand
        SQL = "UPDATE GLASS_MASTER SET GLASS_NAME=@GLASS_NAME,TAX_PERCENTAGE=@TAX_PERCENTAGE,ACTIVE=@ACTIVE,HSNCODE=@HSNCODE WHERE GLASS_CODE=@GLASS_CODE"
        comm.Connection = ConOptical
        comm.CommandText = SQL
        comm.CommandType = CommandType.Text
        comm.Parameters.AddWithValue("@GLASS_NAME", Trim(Txt_GlassName.Text))
        comm.Parameters.AddWithValue("@TAX_PERCENTAGE", NudTaxPercentage.Text)
        comm.Parameters.AddWithValue("@ACTIVE", Cmb_Active.Text)
        comm.Parameters.AddWithValue("@HSNCODE", Trim(TXTHSNCODE.Text))
        comm.Parameters.AddWithValue("@GLASS_CODE", Trim(Txt_GlassCode.Text))
        ConOptical.Open()
        Try
            ' Zero rows affected means no row has that code, so it is reported as not found.
            If comm.ExecuteNonQuery() > 0 Then
                MessageBox.Show("RECORD SUCCESSFULLY UPDATED", "OK", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Txt_GlassCode.Clear()
                Txt_GlassName.Clear()
            Else
                MessageBox.Show("RECORD UPDATING FAILED,RECORD NOT FOUND!", "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            ' Any exception is reported with the same not-found message, so the actual database
            ' error is not shown.
            MessageBox.Show("RECORD UPDATING FAILED,RECORD NOT FOUND!", "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ConOptical.Close()
        ' The connection is closed and the grid reloaded whether or not the update succeeded.
        updategridview()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        ' Clears only code and name and unlocks the code box, preparing the form for a new Add.
        ' Tax, active and HSN keep their values.
        Txt_GlassCode.Clear()
        Txt_GlassName.Clear()
        Txt_GlassCode.Enabled = True
    End Sub

    Private Sub GlassMaster_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Maximizing in Shown happens after the form is first displayed, so the window opens at
        ' its designed size and then fills the screen.
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub
End Class
