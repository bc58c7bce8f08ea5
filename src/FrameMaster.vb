' Maintains frame records in the FRAME_MASTER table through a form with a grid and edit fields.
' When the form is shown, the grid loads every row sorted by name, and clicking a row copies it
' into the fields for editing with Button3. Button2 adds a record through a fixed chain: it
' validates the fields, checks that the name is unique in ItemNameDuplicateChecking, generates the
' next numeric code in get_code, compares that code with the grid rows in checkshopcode, and then
' inserts the row in save_record. The methods share the SQL variable and the ConOptical
' connection; the insert and update open and close the connection themselves, while the adapter
' queries leave that to SqlDataAdapter.Fill.
Imports System.Data.SqlClient
Public Class FrameMaster
    ''' <summary>
    ''' Preselects the first Active option so that a new entry starts with a value.
    ''' </summary>
    Private Sub ShopNameMaster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Cmb_Active.SelectedIndex = 0
    End Sub

    Private Sub DataGridView1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        SelectRecord(DataGridView1.CurrentRow.Index)
    End Sub
    ''' <summary>
    ''' Copies grid row R into the edit fields; any exception, such as an out-of-range row index, is
    ''' shown in a message box instead of being raised.
    ''' </summary>
    Public Sub SelectRecord(ByVal R As Int16)
        Try
            Txt_FrameCode.Text = DataGridView1.Rows(R).Cells("FRAME_CODE").Value
            Txt_FrameName.Text = DataGridView1.Rows(R).Cells("FRAME_NAME").Value
            NudFrameAmount.Text = DataGridView1.Rows(R).Cells("FRAME_AMOUNT").Value
            NudTaxPercentage.Text = DataGridView1.Rows(R).Cells("TAX_PERCENTAGE").Value
            TXTHSNCODE.Text = DataGridView1.Rows(R).Cells("HSNCODE").Value.ToString.Trim
            Cmb_Active.Text = DataGridView1.Rows(R).Cells("ACTIVE").Value
            ' Locking the code keeps the key used in UPDATE_RECORD's WHERE clause unchanged, and
            ' enabling Button3 lets the selected row be updated.
            Txt_FrameCode.Enabled = False
            Button3.Enabled = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Only the first empty field is reported and focused; the name check runs last, so it
        ' queries the database only when every field is filled.
        If Trim(Txt_FrameName.Text) = "" Then
            MessageBox.Show("Please Fill Frame Name", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Txt_FrameName.Focus()
        ElseIf Trim(NudFrameAmount.Text) = "" Then
            MessageBox.Show("Please Fill Frame Amount", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
            NudFrameAmount.Focus()
        ElseIf Trim(TXTHSNCODE.Text) = "" Then
            MessageBox.Show("Please Fill HSN CODE", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TXTHSNCODE.Focus()
        ElseIf Trim(NudTaxPercentage.Text) = "" Then
            MessageBox.Show("Please enter tax percentage !", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
            NudTaxPercentage.Focus()
        ElseIf Trim(Cmb_Active.Text) = "" Then
            Cmb_Active.Focus()
            MessageBox.Show("Please Select Active Value", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf ItemNameDuplicateChecking("Add") = False Then
            MessageBox.Show("Frame '" + Txt_FrameName.Text.Trim + "' already exists in records.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Txt_FrameName.Focus()
        Else
            If MessageBox.Show("You Want To Add Record ?", "Qus", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
            get_code()
            checkshopcode()
        End If
    End Sub
    Public Function ItemNameDuplicateChecking(Code As String) As Boolean
        SQL = "SELECT * FROM FRAME_MASTER WHERE FRAME_NAME=@FRAME_NAME"
        If Code = "Edit" Then
            SQL = SQL + " AND FRAME_CODE<>@FRAME_CODE"
        End If
        Dim Adp As New SqlDataAdapter(SQL, ConOptical)
        Adp.SelectCommand.Parameters.AddWithValue("@FRAME_NAME", Txt_FrameName.Text.Trim)
        Adp.SelectCommand.Parameters.AddWithValue("@FRAME_CODE", Txt_FrameCode.Text)
        Dim Ds As New DataSet()
        Adp.Fill(Ds, "DUPLICATE")
        If Ds.Tables("DUPLICATE").Rows.Count = 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    Private Sub get_code()
        ' Next code is the highest numeric frame_code plus one, or 1 for an empty table; for
        ' example, codes 1, 2 and 7 give 8. Every stored code must cast to integer.
        SQL = "select isnull(max(cast(frame_code as integer)),0)+1 from frame_master"
        Dim adp As New SqlDataAdapter(SQL, ConOptical)
        Dim ds As New DataSet
        adp.Fill(ds, "Frame_MASTER")
        ' The table was filled as "Frame_MASTER"; the DataSet lookup falls back to a
        ' case-insensitive match, so "frame_master" finds it.
        Txt_FrameCode.Text = Trim(ds.Tables("frame_master").Rows(0).Item(0))
        adp = Nothing
        ds = Nothing
    End Sub
    Private Sub checkshopcode()
        Dim i As Int32
        ' Stops one short of the last grid row, which is the empty new row when the grid allows
        ' users to add rows.
        For i = 0 To DataGridView1.Rows.Count - 2
            If DataGridView1.Rows(i).Cells("FRAME_CODE").Value = Txt_FrameCode.Text Then
                MessageBox.Show("Duplicate FRAME CODE not allowed", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Txt_FrameCode.Clear()
                Txt_FrameCode.Focus()
                Exit Sub
            End If
        Next
        ' Insert runs only when no grid row already holds the generated code.
        save_record()
    End Sub
    Private Sub save_record()
        ' Opened outside the Try, so the Close below still runs after any error that the Catch
        ' reports.
        ConOptical.Open()
        Try
            SQL = "INSERT INTO FRAME_MASTER(FRAME_CODE,FRAME_NAME,FRAME_AMOUNT,TAX_PERCENTAGE,ACTIVE,HSNCODE) VALUES(@FRAME_CODE,@FRAME_NAME,@FRAME_AMOUNT,@TAX_PERCENTAGE,@ACTIVE,@HSNCODE)"
            Dim CMD As SqlCommand

            CMD = New SqlCommand
            CMD.Connection = ConOptical
            CMD.CommandText = SQL
            CMD.CommandType = CommandType.Text
            CMD.Parameters.AddWithValue("@FRAME_CODE", Trim(Txt_FrameCode.Text))
            CMD.Parameters.AddWithValue("@FRAME_NAME", Trim(Txt_FrameName.Text))
            CMD.Parameters.AddWithValue("@FRAME_AMOUNT", CDbl(NudFrameAmount.Text))
            ' Tax is sent as the text of a converted number; for example, "18.50" becomes 18.5 and
            ' then "18.5", formatted in the current culture.
            CMD.Parameters.AddWithValue("@TAX_PERCENTAGE", CStr(CDbl(NudTaxPercentage.Text)))
            CMD.Parameters.AddWithValue("@ACTIVE", Cmb_Active.Text)
            CMD.Parameters.AddWithValue("@HSNCODE", Trim(TXTHSNCODE.Text))
            ' Fields reset only when exactly one row was inserted; the HSN box keeps its text, and
            ' Active is blanked, so the next add must choose it again.
            If CMD.ExecuteNonQuery() = 1 Then
                MessageBox.Show("Record Successfully Added", "Ok", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Txt_FrameCode.Clear()
                Txt_FrameName.Clear()
                NudFrameAmount.Value = 0.0
                NudTaxPercentage.Value = 0.0
                Cmb_Active.Text = ""
                updategridview()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ConOptical.Close()
    End Sub
    ''' <summary>
    ''' Rebinds the grid to a fresh DataSet; the column settings rely on these column names being in
    ''' the table.
    ''' </summary>
    Private Sub updategridview()
        SQL = "SELECT * FROM FRAME_MASTER ORDER BY FRAME_NAME"
        Dim adp As New SqlDataAdapter(SQL, ConOptical)
        Dim ds As New DataSet
        adp.Fill(ds, "FRAME_MASTER")
        DataGridView1.DataSource = ds
        DataGridView1.DataMember = "FRAME_MASTER"
        DataGridView1.Font = New Font("Times New Roman", 8, FontStyle.Regular)
        DataGridView1.Columns("FRAME_CODE").Width = 150
        DataGridView1.Columns("FRAME_NAME").Width = 300
        DataGridView1.Columns("FRAME_AMOUNT").Width = 110
        DataGridView1.Columns("ACTIVE").Width = 100
        DataGridView1.Columns("FRAME_AMOUNT").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' Colouring must follow the binding, because a new data source replaces the rows and their
        ' styles.
        gridcolor()
    End Sub
    Private Sub gridcolor()
        Dim i As Integer = 0
        For i = 0 To DataGridView1.Rows.Count - 1
            ' Rows whose trimmed ACTIVE value is "N" show red text.
            If Trim(DataGridView1.Rows(i).Cells("ACTIVE").Value) = "N" Then
                DataGridView1.Rows(i).DefaultCellStyle.ForeColor = Color.Red
            End If
        Next
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Same checks as the add path plus a required code, but HSN is checked before the amount
        ' here.
        If Trim(Txt_FrameCode.Text) = "" Then
            MessageBox.Show("Please Fill FRAME Code", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Txt_FrameCode.Focus()
        ElseIf Trim(Txt_FrameName.Text) = "" Then
            MessageBox.Show("Please Fill Frame Name", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Txt_FrameName.Focus()
        ElseIf Trim(TXTHSNCODE.Text) = "" Then
            MessageBox.Show("Please Fill HSN CODE", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TXTHSNCODE.Focus()
        ElseIf Trim(NudFrameAmount.Text) = "" Then
            MessageBox.Show("Please Fill Frame Amount", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
            NudFrameAmount.Focus()
        ElseIf Trim(NudTaxPercentage.Text) = "" Then
            MessageBox.Show("Please enter Tax percentage !", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
            NudTaxPercentage.Focus()
        ElseIf Trim(Cmb_Active.Text) = "" Then
            Cmb_Active.Focus()
            MessageBox.Show("Please Select Active Value", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf ItemNameDuplicateChecking("Edit") = False Then
            MessageBox.Show("Frame '" + Txt_FrameName.Text.Trim + "' already exists in records.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Txt_FrameName.Focus()
        Else
            If MessageBox.Show("You Want To Edit Record ?", "Qus", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
            UPDATE_RECORD()
        End If
    End Sub
    ''' <summary>
    ''' Updates the row whose code is in the locked code box. The parameters are built before the
    ''' connection is opened, so a conversion error in CDbl happens while the connection is still
    ''' closed.
    ''' </summary>
    Private Sub UPDATE_RECORD()
        Dim CMD As SqlCommand
        CMD = New SqlCommand
        SQL = "UPDATE FRAME_MASTER SET FRAME_NAME=@FRAME_NAME,ACTIVE=@ACTIVE,FRAME_AMOUNT=@FRAME_AMOUNT,TAX_PERCENTAGE=@TAX_PERCENTAGE,HSNCODE=@HSNCODE WHERE FRAME_CODE=@FRAME_CODE"
        CMD.Parameters.AddWithValue("@FRAME_NAME", Trim(Txt_FrameName.Text))
        CMD.Parameters.AddWithValue("@ACTIVE", Cmb_Active.Text)
        CMD.Parameters.AddWithValue("@FRAME_AMOUNT", CDbl(NudFrameAmount.Text))
        CMD.Parameters.AddWithValue("@TAX_PERCENTAGE", CStr(CDbl(NudTaxPercentage.Text)))
        CMD.Parameters.AddWithValue("@HSNCODE", Trim(TXTHSNCODE.Text))
        CMD.Parameters.AddWithValue("@FRAME_CODE", Trim(Txt_FrameCode.Text))
        CMD.Connection = ConOptical
        CMD.CommandText = SQL
        CMD.CommandType = CommandType.Text
        ConOptical.Open()
        Try
            ' Zero affected rows means no row has that code.
            If CMD.ExecuteNonQuery() > 0 Then
                MessageBox.Show("RECORD SUCCESSFULLY UPDATED", "OK", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Txt_FrameCode.Clear()
                Txt_FrameName.Clear()
                NudFrameAmount.Value = 0.0
            Else
                MessageBox.Show("RECORD UPDATING FAILED,RECORD NOT FOUND!", "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            ' Every exception, including connection or conversion errors, shows the same not-found
            ' message.
            MessageBox.Show("RECORD UPDATING FAILED,RECORD NOT FOUND!", "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ConOptical.Close()
        ' Reloads after closing, because the adapter then opens and closes the connection itself;
        ' this runs on both success and failure.
        updategridview()
    End Sub
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' Clears only code, name and amount; the code box stays disabled if a row was selected
        ' earlier.
        Txt_FrameCode.Clear()
        Txt_FrameName.Clear()
        NudFrameAmount.Value = 0.0
    End Sub
    Private Sub DataGridView1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DataGridView1.KeyPress
        ' For a key whose character hash code is 851981, selects the row above the current one; at
        ' row 0 this passes -1, which SelectRecord reports as an error.
        If e.KeyChar.GetHashCode = 851981 Then
            SelectRecord(DataGridView1.CurrentRow.Index - 1)
        End If
    End Sub

    Private Sub FrameMaster_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Filling the grid on Shown rather than Load means the form is already displayed when the
        ' query runs.
        updategridview()
    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub
End Class
