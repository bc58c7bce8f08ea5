' Maintains receipt number prefix records, each tied to a donation centre and an active value,
' through a form backed by SQL Server. On load the form fills the centre combo and the grid. Add
' and Modify switch the form into one of two save modes by toggling which save button is enabled.
' In modify mode, clicking a grid row copies it into the inputs and stores its code in the
' form-level field, which the modify save uses as the row key. Each save runs one command on the
' shared connection, then resets the buttons, clears the title and key, and reloads the grid.
Imports System.Data.SqlClient
Public Class ReceiptNoPrefixMaster

    ''' <summary>
    ''' Key of the row chosen for modification; 0 means none, and the modify save refuses to run
    ''' while it is 0.
    ''' </summary>
    Dim Var_Receipt_No_Prefix_code As Integer = 0

#Region " After Loading of Form "

    Private Sub ReceiptNoPrefixMaster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        CmbActive.SelectedIndex = 0

        Call DonationCentre()

        Call GridData()

    End Sub

#End Region

#Region " Gridviw Data  "

    Private Sub GridData()
        ' The inner join lets the grid show the centre name, so prefix rows whose centre code has
        ' no match in the centre table are not listed.
        SQL = "SELECT R.RECEIPT_NO_PREFIX_CODE,R.RECEIPT_NO_PREFIX_TITLE,D.CENTRE AS DONATION_CENTRE,R.ACTIVE FROM RECEIPT_NO_PREFIX_MASTER R INNER JOIN DONATION_CENTRE_MASTER D ON R.DONATION_CENTRE_CODE=D.CENTRE_CODE ORDER BY D.CENTRE"
        Dim Da As New SqlDataAdapter(SQL, ConSydaraBen)
        Dim Ds As New DataSet
        Da.Fill(Ds, "RECEIPT_NO_PREFIX_MASTER")
        ' These column aliases are also what the cell click handler reads back, so renaming one
        ' breaks both the widths below and that handler.
        DataGridView1.DataSource = Ds
        DataGridView1.DataMember = "RECEIPT_NO_PREFIX_MASTER"

        DataGridView1.Columns("RECEIPT_NO_PREFIX_CODE").Width = 164
        DataGridView1.Columns("RECEIPT_NO_PREFIX_TITLE").Width = 162
        DataGridView1.Columns("DONATION_CENTRE").Width = 384

    End Sub

#End Region

#Region " For Donation Centre Details "

    Private Sub DonationCentre()

        SQL = "SELECT CENTRE_CODE,CENTRE FROM DONATION_CENTRE_MASTER"
        Dim Da As New SqlDataAdapter(SQL, ConSydaraBen)
        Dim Ds As New DataSet
        Da.Fill(Ds, "DONATION_CENTRE_MASTER")
        With CmbDonationCentre
            ' Saves send SelectedValue, which is CENTRE_CODE, while the user sees CENTRE.
            .DisplayMember = "CENTRE"
            .ValueMember = "CENTRE_CODE"
            .DataSource = Ds.Tables("DONATION_CENTRE_MASTER")
        End With

    End Sub

#End Region

#Region " Form Exit Without Save "

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

#End Region

#Region " Add Button Click Event "

    Private Sub BtnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdd.Click

        ' BtnModify stays enabled here, which the grid click handler reads as "not in modify
        ' mode", so clicking rows in add mode copies nothing.
        BtnAddSave.Enabled = True : BtnModifySave.Enabled = False
        BtnAdd.Enabled = False : BtnModify.Enabled = True
        Var_Receipt_No_Prefix_code = 0

    End Sub

#End Region

#Region " Modify Button Click Event "

    Private Sub BtnModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnModify.Click

        ' Disabling BtnModify is the state the grid click handler checks before copying a row into
        ' the inputs.
        BtnAddSave.Enabled = False : BtnModifySave.Enabled = True
        BtnAdd.Enabled = True : BtnModify.Enabled = False
        Var_Receipt_No_Prefix_code = 0 : TxtReceiptNoPrefixTitle.Clear()

    End Sub

#End Region

#Region " CLEAR Button Click Event  "

    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click

        BtnAdd.Enabled = True : BtnAddSave.Enabled = False
        BtnModify.Enabled = True : BtnModifySave.Enabled = False
        TxtReceiptNoPrefixTitle.Clear()
        Var_Receipt_No_Prefix_code = 0

    End Sub

#End Region

#Region " Add Save Button Click Event "

    Private Sub BtnAddSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAddSave.Click

        ' Only the title is checked; the centre and active values come from the combos.
        If TxtReceiptNoPrefixTitle.Text.Trim = "" Then
            MessageBox.Show("Please Enter Receipt Number Prefix Title", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtReceiptNoPrefixTitle.Focus()
            Exit Sub
        End If

        If MessageBox.Show("You are sure for adding Record", "?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub

        ' The code is computed inside the same batch. It is 10 when the table is empty, else
        ' MAX+1: existing codes 10, 11 and 14 give 15. numeric(2, 0) gives the variable room for
        ' two digits only.
        SQL = "DECLARE @VAR_RECEIPT_NO_CODE numeric(2, 0)" & _
              " BEGIN" & _
              " SET @VAR_RECEIPT_NO_CODE=10" & _
              " IF (SELECT COUNT(*) FROM RECEIPT_NO_PREFIX_MASTER)<>0" & _
              " SET @VAR_RECEIPT_NO_CODE=(SELECT MAX(RECEIPT_NO_PREFIX_CODE)+1 FROM RECEIPT_NO_PREFIX_MASTER)" & _
              " End" & _
              " INSERT INTO RECEIPT_NO_PREFIX_MASTER(RECEIPT_NO_PREFIX_CODE,RECEIPT_NO_PREFIX_TITLE,DONATION_CENTRE_CODE,ACTIVE) " & _
              " VALUES(@VAR_RECEIPT_NO_CODE,@RECEIPT_NO_PREFIX_TITLE,@DONATION_CENTRE_CODE,@ACTIVE)"

        Dim Cmd As New SqlCommand
        With Cmd
            .Connection = ConSydaraBen
            .CommandType = CommandType.Text
            .CommandText = SQL
            .Parameters.AddWithValue("@RECEIPT_NO_PREFIX_TITLE", TxtReceiptNoPrefixTitle.Text.Trim)
            ' The value sent is the selected centre's CENTRE_CODE, so a centre must be selected.
            .Parameters.AddWithValue("@DONATION_CENTRE_CODE", CmbDonationCentre.SelectedValue.ToString.Trim)
            .Parameters.AddWithValue("@ACTIVE", CmbActive.Text.Trim)
        End With
        ' The connection is open only for the execute. Finally closes it even if the command
        ' throws, and in that case the success message and reset below are skipped.
        ConSydaraBen.Open()
        Try
            Cmd.ExecuteNonQuery()
        Finally
            ConSydaraBen.Close()
        End Try

        MessageBox.Show("Record Successfully Added", "Saved", MessageBoxButtons.OK, MessageBoxIcon.Information)

        BtnAdd.Enabled = True : BtnAddSave.Enabled = False
        BtnModify.Enabled = True : BtnModifySave.Enabled = False
        TxtReceiptNoPrefixTitle.Clear() : Var_Receipt_No_Prefix_code = 0

        ' The reload shows the new row with its generated code.
        Call GridData()

    End Sub

#End Region

#Region " Modify SAVE Button Click Event "

    Private Sub BtnModifySave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnModifySave.Click

        ' The key only becomes nonzero through a grid click made in modify mode.
        If Var_Receipt_No_Prefix_code = 0 Then
            MessageBox.Show("Please Select any record for updation", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If TxtReceiptNoPrefixTitle.Text.Trim = "" Then
            MessageBox.Show("Please Enter Receipt Number Prefix Title", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtReceiptNoPrefixTitle.Focus()
            Exit Sub
        End If

        If MessageBox.Show("You are sure for update Record", "?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub

        ' The key is joined into the text as an integer, while the edited values go in as
        ' parameters.
        SQL = "UPDATE RECEIPT_NO_PREFIX_MASTER SET RECEIPT_NO_PREFIX_TITLE=@RECEIPT_NO_PREFIX_TITLE,DONATION_CENTRE_CODE=@DONATION_CENTRE_CODE,ACTIVE=@ACTIVE WHERE RECEIPT_NO_PREFIX_CODE=" & Var_Receipt_No_Prefix_code

        Dim Cmd As New SqlCommand
        With Cmd
            .Connection = ConSydaraBen
            .CommandType = CommandType.Text
            .CommandText = SQL
            .Parameters.AddWithValue("@RECEIPT_NO_PREFIX_TITLE", TxtReceiptNoPrefixTitle.Text.Trim)
            .Parameters.AddWithValue("@DONATION_CENTRE_CODE", CmbDonationCentre.SelectedValue.ToString.Trim)
            .Parameters.AddWithValue("@ACTIVE", CmbActive.Text.Trim)
        End With
        ConSydaraBen.Open()
        Try
            Cmd.ExecuteNonQuery()
        Finally
            ConSydaraBen.Close()
        End Try

        MessageBox.Show("Record Successfully Updated", "Saved", MessageBoxButtons.OK, MessageBoxIcon.Information)

        BtnAdd.Enabled = True : BtnAddSave.Enabled = False
        BtnModify.Enabled = True : BtnModifySave.Enabled = False
        TxtReceiptNoPrefixTitle.Clear() : Var_Receipt_No_Prefix_code = 0

        Call GridData()

    End Sub

#End Region

#Region " MOVE DATA GRIDVIEW --> TEXT BOX "

    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' An enabled BtnModify means the form is not in modify mode, which holds on load, in add
        ' mode and after a clear or save, so clicks are ignored then.
        If BtnModify.Enabled = True Then Exit Sub

        TxtReceiptNoPrefixTitle.Text = Trim(DataGridView1.CurrentRow.Cells("RECEIPT_NO_PREFIX_TITLE").Value)
        CmbActive.Text = Trim(DataGridView1.CurrentRow.Cells("ACTIVE").Value)
        ' Setting Text selects the centre by its displayed name, which matches because the grid's
        ' DONATION_CENTRE column holds the same CENTRE value.
        CmbDonationCentre.Text = Trim(DataGridView1.CurrentRow.Cells("DONATION_CENTRE").Value)
        ' The stored key is the value that the modify save puts in its WHERE clause.
        Var_Receipt_No_Prefix_code = CInt(Trim(DataGridView1.CurrentRow.Cells("RECEIPT_NO_PREFIX_CODE").Value))

    End Sub

#End Region

End Class
