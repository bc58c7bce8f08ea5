''' <summary>
''' A dialog for choosing an active corporate record and reporting its code to
''' AdmissionAndBilling.CorporateCode. Load fills a cached table, sorted by name, and binds it to
''' the combo box. Each selection change, and the Shown event, looks the chosen code up in that
''' table to fill the read-only detail boxes. Only OK with a selection sets the code; Close leaves
''' it unchanged.
''' </summary>
Public Class CorporateDetailMaster
    Dim ADPCorporateMaster As New SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Both the combo binding and the detail lookup read this one cached table.
    ''' </summary>
    Dim DSCorporateMaster As New DataSet

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        ' SelectedValue is Nothing when the query returns no rows.
        If CmbCorporateName.SelectedValue Is Nothing OrElse CmbCorporateName.SelectedValue.ToString.Trim = "" Then
            MessageBox.Show("Plz. Select Corporate Name !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CmbCorporateName.Focus()
            Exit Sub
        End If
        AdmissionAndBilling.CorporateCode = CmbCorporateName.SelectedValue
        Me.Dispose()
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Dispose()
    End Sub

    Private Sub ProjectDetail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SQL = "SELECT CORPORATE_CODE,CORPORATE_NAME,CORPORATE_DETAIL,CORPORATE_ADD1,DISTRICT,STATE,CONTACT_PERSON FROM CORPORATE_MASTER WHERE ACTIVE='Y' " & _
              "ORDER BY CORPORATE_NAME "
        ' The dataset is cleared before Fill so that a second load does not add duplicate rows.
        ADPCorporateMaster = New SqlClient.SqlDataAdapter(SQL, ConSNC) : DSCorporateMaster.Clear()
        ADPCorporateMaster.Fill(DSCorporateMaster, "CorporateDetail")

        CmbCorporateName.DataSource = DSCorporateMaster.Tables(0)
        CmbCorporateName.DisplayMember = "CORPORATE_NAME" : CmbCorporateName.ValueMember = "CORPORATE_CODE"
    End Sub

    Private Sub CmbVillage_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbCorporateName.SelectedIndexChanged
        If CmbCorporateName.SelectedValue Is Nothing Then Exit Sub
        'Checking For the Valid Row
        Dim dt() As DataRow = DSCorporateMaster.Tables(0).Select("(CORPORATE_CODE='" & CmbCorporateName.SelectedValue.ToString & "')")
        ' If no row matches, the boxes keep their previous text; if several match, the last one
        ' wins.
        For Each dr As DataRow In dt
            TxtCorporateDetail.Text = dr("CORPORATE_DETAIL").ToString.Trim
            TxtCorporateAddress.Text = dr("CORPORATE_ADD1").ToString.Trim
            TxtCorporateDistrict.Text = dr("DISTRICT").ToString.Trim
            TxtCorporateState.Text = dr("STATE").ToString.Trim
            TxtCorporateContactPerson.Text = dr("CONTACT_PERSON").ToString.Trim
        Next

    End Sub

    Private Sub CorporateDetailMaster_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' This fills the boxes for the item that binding preselected, because that selection may
        ' occur before the form is shown.
        CmbVillage_SelectedIndexChanged(New Object, New EventArgs)
    End Sub

End Class
