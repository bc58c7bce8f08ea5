' Lets the user pick cataract types and a fundus type from the active master rows, then checks
' that K1, K2, axial length and blood sugar are filled in before the form is hidden. The load
' handler runs a batch of two queries over the shared connection. It fills the checked list from
' the first result table and binds the combo to the second. OK only hides the form, so the
' controls keep their entries.
Imports System.Data.SqlClient
Public Class CataractDetail

    Sub CataractDetail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'PRG_START: LOAD TYPE OF CATARACT
        SQL = "SELECT CATARACT_TYPE FROM TYPE_OF_CATARACT_MASTER WHERE ACTIVE='Y' " & _
              "SELECT CODE,FUNDUS_TYPE FROM FUNDUS_MASTER WHERE ACTIVE='Y'"
        ' Both SELECTs run as one batch, so Fill yields two tables: Tables(0) holds the cataract
        ' types and Tables(1) holds the fundus rows.
        Dim DadTemp As New SqlDataAdapter(SQL, ConSNC)
        Dim DstTemp As New DataSet
        DadTemp.Fill(DstTemp, "RECORD")
        ChkTypeofCataract.Items.Clear()
        For Each drow As DataRow In DstTemp.Tables(0).Rows
            ChkTypeofCataract.Items.Add(drow("CATARACT_TYPE").ToString.Trim)
        Next
        ' The combo shows FUNDUS_TYPE, while SelectedValue gives CODE.
        CmbFundasType.DataSource = DstTemp.Tables(1)
        CmbFundasType.DisplayMember = "FUNDUS_TYPE"
        CmbFundasType.ValueMember = "CODE"
        DstTemp = Nothing
        DadTemp = Nothing
        'PRG_END: LOAD TYPE OF CATARACT
    End Sub

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        ' The checks run in order and stop at the first failure, focusing that field.
        If ChkTypeofCataract.CheckedItems.Count = 0 Then
            MessageBox.Show("Plz. Select any Cataract Type !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ChkTypeofCataract.Focus()
            Exit Sub
        ElseIf MTxtK1.Text.Trim = ".  @" Then
            MessageBox.Show("Plz. Enter K1 reading !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            MTxtK1.Focus()
            Exit Sub
        ElseIf MTxtK2.Text.Trim = ".  @" Then
            MessageBox.Show("Plz. Enter K2 reading !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            MTxtK2.Focus()
            Exit Sub
        ElseIf MTxtAxialLength.Text.Trim = "." Then
            MessageBox.Show("Plz. Enter Axial Length !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            MTxtAxialLength.Focus()
            Exit Sub
        ElseIf MTxtBloodSugar.Text.Trim = "" Then
            MessageBox.Show("Plz. Enter Blood Sugar Value !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            MTxtBloodSugar.Focus()
            Exit Sub
        End If
        ChkTypeofCataract.Focus()
        ' Hide, unlike Close, leaves the form and its entered values in place.
        Me.Hide()

    End Sub
End Class
