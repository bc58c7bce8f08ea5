' Maintains the FITTED_MASTER table from a form: a grid lists every row, and clicking a row loads
' it into the edit controls. Adding a record runs field validation, a name-uniqueness query, a
' confirmation, then ItemNameDuplicateChecking, get_code, checkshopcode and save_record in that
' order. Editing runs the same checks and then UPDATE_RECORD. Each write ends by calling
' updategridview, which rebinds the grid and recolours it through gridcolor. All queries share the
' SQL variable and the ConOptical connection, which is opened only around the INSERT and UPDATE
' and is otherwise left to the data adapters.
Imports System.Data.SqlClient
Public Class FittedMaster

    Private Sub ShopNameMaster_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Selecting index 0 gives both combos a value at startup, so the Active and Group Code
        ' checks in the Add and Edit handlers pass unless the user clears them.
        Cmb_Active.SelectedIndex = 0
        Cmb_GroupCode.SelectedIndex = 0
    End Sub

    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        Call SelectRecord(CShort(DataGridView1.CurrentRow.Index()))
    End Sub

    ''' <summary>
    ''' Copies one grid row into the edit controls by column name and locks the code box, so the
    ''' FITTED_CODE used in UPDATE_RECORD's WHERE clause cannot be changed before an edit. Any
    ''' failure, such as a row index of -1, is caught and shown as a message.
    ''' </summary>
    Public Sub SelectRecord(ByVal Row As Short)
        Try
            Txt_FittedCode.Text = DataGridView1.Rows(Row).Cells("FITTED_CODE").Value
            Txt_FittedName.Text = DataGridView1.Rows(Row).Cells("FITTED_NAME").Value
            NudFittedAmount.Text = DataGridView1.Rows(Row).Cells("FITTED_AMOUNT").Value
            NudTaxPercentage.Text = DataGridView1.Rows(Row).Cells("TAX_PERCENTAGE").Value
            Cmb_Active.Text = DataGridView1.Rows(Row).Cells("ACTIVE").Value
            Cmb_GroupCode.Text = Trim(DataGridView1.Rows(Row).Cells("GROUP_CODE").Value)
            ' HSNCODE goes through ToString before trimming, so a DBNull cell becomes an empty
            ' string.
            TXTHSNCODE.Text = DataGridView1.Rows(Row).Cells("HSNCODE").Value.ToString.Trim

            Txt_FittedCode.Enabled = False
            Button3.Enabled = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' Fields are checked in a fixed order and only the first empty one is reported and
        ' focused.
        If Trim(Txt_FittedName.Text) = "" Then
            MessageBox.Show("Please Fill FITTED Name", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Txt_FittedName.Focus()
        ElseIf Trim(NudFittedAmount.Text) = "" Then
            MessageBox.Show("Please Fill FITTED Amount", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
            NudFittedAmount.Focus()
        ElseIf Trim(TXTHSNCODE.Text) = "" Then
            MessageBox.Show("Please Fill HSN CODE", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TXTHSNCODE.Focus()
        ElseIf Trim(NudTaxPercentage.Text) = "" Then
            MessageBox.Show("Please enter Tax percentage !", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
            NudTaxPercentage.Focus()
        ElseIf Trim(Cmb_GroupCode.Text) = "" Then
            Cmb_GroupCode.Focus()
            MessageBox.Show("Please Select Group Code", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf Trim(Cmb_Active.Text) = "" Then
            Cmb_Active.Focus()
            MessageBox.Show("Please Select Active Value", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            ' Runs before the confirmation prompt, so a name that is already taken never reaches
            ' the code lookup or the INSERT.
            If Not ItemNameDuplicateChecking("Add") Then
                MessageBox.Show("Fitted '" & Txt_FittedName.Text.Trim & "' already exists in records.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Txt_FittedName.Focus()
                Exit Sub
            End If
            Dim mesg5 As MsgBoxResult = MessageBox.Show("You Want To Add Record ?", "Qus", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If mesg5 = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
            ' get_code overwrites any code already in the text box, and checkshopcode then
            ' compares that new code with the grid rows before saving.
            Call get_code()
            Call checkshopcode()
        End If
    End Sub

    ''' <summary>
    ''' Returns True when the trimmed name is free. In "Add" mode any row with that name counts as a
    ''' clash. In "Edit" mode the row whose code is in Txt_FittedCode is left out, so keeping a
    ''' record's own name passes. Any other mode string behaves like "Add".
    ''' </summary>
    Public Function ItemNameDuplicateChecking(ByVal Code As String) As Boolean

        SQL = "SELECT * FROM FITTED_MASTER WHERE FITTED_NAME=@FittedName"
        If Code = "Edit" Then
            SQL = SQL & " AND FITTED_CODE<>@FittedCode"
        End If
        Dim da As New SqlDataAdapter(SQL, ConOptical)
        da.SelectCommand.Parameters.AddWithValue("@FittedName", Txt_FittedName.Text.Trim)
        ' The code parameter is always supplied. The query references it only in Edit mode.
        da.SelectCommand.Parameters.AddWithValue("@FittedCode", Txt_FittedCode.Text)
        Dim ds As New DataSet
        da.Fill(ds, "DUPLICATE")
        If ds.Tables("DUPLICATE").Rows.Count = 0 Then
            ItemNameDuplicateChecking = True
        Else
            ItemNameDuplicateChecking = False
        End If
    End Function

    Private Sub get_code()
        ' The next code is the largest existing code, cast to an integer, plus one. If the highest
        ' code is 41 the result is 42, and on an empty table ISNULL turns the NULL maximum into 0,
        ' giving 1.
        SQL = "select isnull(max(cast(fitted_code as integer)),0)+1 from fitted_master"
        Dim da As New SqlDataAdapter(SQL, ConOptical)
        Dim ds As New DataSet
        da.Fill(ds, "FITTED_MASTER")
        Txt_FittedCode.Text = Trim(ds.Tables("fitted_master").Rows(0).Item(0))
        da = Nothing
        ds = Nothing
    End Sub
    Private Sub checkshopcode()
        Dim n As Integer
        ' The loop stops at Count - 2, so the last grid row is not compared. A match clears and
        ' focuses the code box and returns without saving.
        For n = 0 To DataGridView1.Rows.Count - 2
            If DataGridView1.Rows(n).Cells("FITTED_CODE").Value = Txt_FittedCode.Text Then
                MessageBox.Show("Duplicate FITTED CODE not allowed", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Txt_FittedCode.Clear()
                Txt_FittedCode.Focus()
                Exit Sub
            End If
        Next
        Call save_record()
    End Sub
    ''' <summary>
    ''' Inserts the form values as a new row. Amount goes in as a Double, and the tax is parsed to a
    ''' Double and then passed back as a string, so "18.0" is sent as "18".
    ''' </summary>
    Private Sub save_record()
        ConOptical.Open()
        Dim sqlcmd As SqlCommand
        Try
            SQL = "INSERT INTO FITTED_MASTER(FITTED_CODE,FITTED_NAME,FITTED_AMOUNT,TAX_PERCENTAGE,GROUP_CODE,ACTIVE,HSNCODE) VALUES(@FittedCode,@FittedName,@FittedAmount,@TaxPercentage,@GroupCode,@Active,@HsnCode)"
            sqlcmd = New SqlCommand
            sqlcmd.Connection = ConOptical
            sqlcmd.CommandText = SQL
            sqlcmd.CommandType = CommandType.Text
            sqlcmd.Parameters.AddWithValue("@FittedCode", Trim(Txt_FittedCode.Text))
            sqlcmd.Parameters.AddWithValue("@FittedName", Trim(Txt_FittedName.Text))
            sqlcmd.Parameters.AddWithValue("@FittedAmount", CDbl(NudFittedAmount.Text))
            sqlcmd.Parameters.AddWithValue("@TaxPercentage", CStr(CDbl(NudTaxPercentage.Text)))
            sqlcmd.Parameters.AddWithValue("@GroupCode", Trim(Cmb_GroupCode.Text))
            sqlcmd.Parameters.AddWithValue("@Active", Cmb_Active.Text)
            sqlcmd.Parameters.AddWithValue("@HsnCode", Trim(TXTHSNCODE.Text))
            ' Only exactly one affected row counts as success. Then the code, name, numbers and
            ' Active are cleared while group and HSN are kept, and the grid is reloaded.
            If sqlcmd.ExecuteNonQuery() = 1 Then
                MessageBox.Show("Record Successfully Added", "Ok", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Txt_FittedCode.Clear()
                Txt_FittedName.Clear()
                NudFittedAmount.Value = 0.0
                NudTaxPercentage.Value = 0.0
                ' With Active blank, the next Add fails validation until a value is chosen again.
                Cmb_Active.Text = ""
                Call updategridview()
            End If

        Catch ex As Exception
            MsgBox(ex.Message())
        End Try
        ConOptical.Close()
    End Sub
    Private Sub updategridview()
        ' Each call builds a fresh DataSet and rebinds the grid to it, so earlier row colours do
        ' not carry over. The column widths assume these column names exist in the table.
        SQL = "SELECT * FROM FITTED_MASTER ORDER BY FITTED_NAME"
        Dim da As New SqlDataAdapter(SQL, ConOptical)
        Dim ds As New DataSet
        da.Fill(ds, "FITTED_MASTER")
        DataGridView1.DataSource = ds
        DataGridView1.DataMember = "FITTED_MASTER"
        DataGridView1.Font = New Font("Times New Roman", 8, FontStyle.Regular)
        DataGridView1.Columns.Item("FITTED_CODE").Width = 80
        DataGridView1.Columns.Item("FITTED_NAME").Width = 300
        DataGridView1.Columns.Item("FITTED_AMOUNT").Width = 110
        DataGridView1.Columns.Item("ACTIVE").Width = 100
        DataGridView1.Columns.Item("FITTED_AMOUNT").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Call gridcolor()
    End Sub
    Private Sub gridcolor()
        Dim i As Integer = 0
        ' Only rows whose trimmed ACTIVE value is "N" are turned red. All other rows keep the
        ' default colour.
        For i = 0 To DataGridView1.Rows.Count - 1
            If Trim(DataGridView1.Rows(i).Cells("ACTIVE").Value) = "N" Then DataGridView1.Rows(i).DefaultCellStyle.ForeColor = Color.Red
        Next
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If Trim(Txt_FittedCode.Text) = "" Then
            MessageBox.Show("Please Fill FITTED Code", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Txt_FittedCode.Focus()
        ElseIf Trim(Txt_FittedName.Text) = "" Then
            MessageBox.Show("Please Fill FITTED Name", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Txt_FittedName.Focus()
        ElseIf Trim(TXTHSNCODE.Text) = "" Then
            MessageBox.Show("Please Fill HSN CODE", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TXTHSNCODE.Focus()
        ElseIf Trim(NudFittedAmount.Text) = "" Then
            MessageBox.Show("Please Fill FITTED Amount", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
            NudFittedAmount.Focus()
        ElseIf Trim(NudTaxPercentage.Text) = "" Then
            MessageBox.Show("Please enter Tax percentage !", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
            NudTaxPercentage.Focus()
        ElseIf Trim(Cmb_GroupCode.Text) = "" Then
            Cmb_GroupCode.Focus()
            MessageBox.Show("Please Select Group Code", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf Trim(Cmb_Active.Text) = "" Then
            Cmb_Active.Focus()
            MessageBox.Show("Please Select Active Value", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            ' In Edit mode the duplicate check ignores the record being edited, so only a clash
            ' with a different code stops the update.
            If Not ItemNameDuplicateChecking("Edit") Then
                MessageBox.Show("Fitted '" & Txt_FittedName.Text.Trim & "' already exists in records.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Txt_FittedName.Focus()
                Exit Sub
            End If
            Dim mesg As MsgBoxResult = MessageBox.Show("You Want To Edit Record ?", "Qus", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If mesg = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
            UPDATE_RECORD()
        End If
    End Sub
    ''' <summary>
    ''' Updates the row matched by the code loaded through SelectRecord. A zero row count and an
    ''' exception both show the same "not found" message. The grid is reloaded whatever the outcome,
    ''' which also happens after the connection is closed.
    ''' </summary>
    Private Sub UPDATE_RECORD()
        Dim SqlCmdUpdateItem As New SqlCommand
        SQL = "UPDATE FITTED_MASTER SET FITTED_NAME=@FittedName,ACTIVE=@Active,FITTED_AMOUNT=@FittedAmount,TAX_PERCENTAGE=@TaxPercentage,GROUP_CODE=@GroupCode,HSNCODE=@HsnCode WHERE FITTED_CODE=@FittedCode"
        SqlCmdUpdateItem.Connection = ConOptical
        SqlCmdUpdateItem.CommandText = SQL
        SqlCmdUpdateItem.CommandType = CommandType.Text
        SqlCmdUpdateItem.Parameters.AddWithValue("@FittedName", Trim(Txt_FittedName.Text))
        SqlCmdUpdateItem.Parameters.AddWithValue("@Active", Cmb_Active.Text)
        SqlCmdUpdateItem.Parameters.AddWithValue("@FittedAmount", CDbl(NudFittedAmount.Text))
        SqlCmdUpdateItem.Parameters.AddWithValue("@TaxPercentage", CStr(CDbl(NudTaxPercentage.Text)))
        SqlCmdUpdateItem.Parameters.AddWithValue("@GroupCode", Trim(Cmb_GroupCode.Text))
        SqlCmdUpdateItem.Parameters.AddWithValue("@HsnCode", Trim(TXTHSNCODE.Text))
        SqlCmdUpdateItem.Parameters.AddWithValue("@FittedCode", Trim(Txt_FittedCode.Text))
        ConOptical.Open()
        Try
            If SqlCmdUpdateItem.ExecuteNonQuery() > 0 Then
                MessageBox.Show("RECORD SUCCESSFULLY UPDATED", "OK", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Unlike save_record, this leaves Active, group and HSN filled in.
                Txt_FittedCode.Clear()
                Txt_FittedName.Clear()
                NudFittedAmount.Value = 0.0
                NudTaxPercentage.Value = 0.0
            Else
                MessageBox.Show("RECORD UPDATING FAILED,RECORD NOT FOUND!", "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception
            MessageBox.Show("RECORD UPDATING FAILED,RECORD NOT FOUND!", "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ConOptical.Close()
        Call updategridview()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' Resets only the code, name and amount. Tax, group, Active and HSN keep their values, and
        ' the code box stays in whatever enabled state SelectRecord left it.
        Txt_FittedCode.Clear()
        Txt_FittedName.Clear()
        NudFittedAmount.Value = 0.0
    End Sub

    Private Sub FittedMaster_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' The grid is first filled here rather than in Load, so the form is already showing when
        ' the query runs.
        Call updategridview()
    End Sub

    Private Sub DataGridView1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DataGridView1.KeyPress
        ' When the key's hash matches this fixed value, the row above the current one is loaded.
        ' On the first row that index is -1, and SelectRecord reports the resulting exception.
        If e.KeyChar.GetHashCode = 851981 Then
            Call SelectRecord(CShort(DataGridView1.CurrentRow.Index() - 1))
        End If
    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub
End Class
