' Collects a project, block, village and motivator details for the NewPtsRegistration form and
' passes the chosen codes back to it. Load runs one batched query, filtered by the district
' selected on NewPtsRegistration, that returns three result sets: villages with their area
' details, active projects, and distinct blocks plus an "-- ALL --" entry. Picking a block narrows
' the village list, and picking a village fills the area text boxes. OK checks the inputs, writes
' the values onto NewPtsRegistration and disposes this form.
Imports System.Data.SqlClient

Public Class ProjectDetail
    Private ADPVillageMaster As New SqlDataAdapter
    ''' <summary>
    ''' Holds the three result tables; the block and village handlers read it, so Load must fill it
    ''' first.
    ''' </summary>
    Private DSVillageMaster As New DataSet

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        If CmbProjectName.Text.Trim = "" Then
            MessageBox.Show("Plz. Select Project Name !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CmbProjectName.Focus() : Exit Sub
        End If
        If CmbVillage.Text.Trim = "" Then
            MessageBox.Show("Plz. Select Village Name !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CmbVillage.Focus() : Exit Sub
        End If

        NewPtsRegistration.LblVillage.Visible = True
        NewPtsRegistration.TxtVillage.Visible = True
        NewPtsRegistration.TxtVillage.Text = CmbVillage.Text
        ' Reads codes from SelectedValue, not the visible text, so the codes sent back come from
        ' the bound rows.
        NewPtsRegistration.VillageCode = CmbVillage.SelectedValue.ToString.Trim
        NewPtsRegistration.ProjectCode = CmbProjectName.SelectedValue.ToString.Trim
        NewPtsRegistration.MotivatorName = TxtMotivator.Text.ToString.Trim
        NewPtsRegistration.MotivatorMobile = TxtMMobile.Text.ToString.Trim

        Me.Dispose()
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Dispose() : End Sub

    Private Sub ProjectDetail_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose() : End Sub

    Private Sub ProjectDetail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SQL = "SELECT V.VILLAGE_CODE,V.VILLAGE_NAME,V.SUB_CENTRE,V.BLOCK,V.TALUK,D.DISTRICT_NAME FROM VILLAGE_MASTER V,DISTRICT_MASTER D WHERE " & _
              "D.DISTRICT_CODE=V.DISTRICT_CODE AND V.ACTIVE='Y' AND D.UNDER_PROJECT='Y' AND D.DISTRICT_CODE=@DISTRICT_CODE ORDER BY V.BLOCK,V.VILLAGE_NAME " & _
              "SELECT PROJECT_CODE,PROJECT_NAME FROM PROJECT_MASTER WHERE ACTIVE='Y' ORDER BY PROJECT_NAME " & _
              "SELECT DISTINCT BLOCK FROM VILLAGE_MASTER WHERE ACTIVE='Y' AND DISTRICT_CODE=@DISTRICT_CODE " & _
              "UNION ALL " & _
              "SELECT '-- ALL --' ORDER BY BLOCK"

        ADPVillageMaster = New SqlDataAdapter(SQL, ConSNC)
        ADPVillageMaster.SelectCommand.Parameters.AddWithValue("@DISTRICT_CODE", NewPtsRegistration.CmbDistrick.SelectedValue.ToString)
        ' Fill gives each result set its own table, in statement order, so index 0 is villages, 1
        ' is projects and 2 is blocks.
        DSVillageMaster.Clear() : ADPVillageMaster.Fill(DSVillageMaster, "ProjectDetail")

        CmbProjectName.DataSource = DSVillageMaster.Tables(1)
        CmbProjectName.DisplayMember = "PROJECT_NAME" : CmbProjectName.ValueMember = "PROJECT_CODE"

        ' With a single active project there is nothing to choose, so the combo is locked on it.
        If CmbProjectName.Items.Count = 1 Then CmbProjectName.Enabled = False Else CmbProjectName.Enabled = True

        CmbBlock.DataSource = DSVillageMaster.Tables(2)
        CmbBlock.DisplayMember = "BLOCK"
        Try
            ' Tries to preselect the block already chosen on the registration form; a failure is
            ' ignored and the default selection stays.
            CmbBlock.Text = NewPtsRegistration.CmbBlock.Text
        Catch ex As Exception
        End Try


    End Sub

    Private Sub CmbVillage_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbVillage.SelectedIndexChanged
        Try
            ' Quotes are doubled so a code containing an apostrophe still forms a valid filter;
            ' when several rows match, the last one's values remain.
            For Each dr As DataRow In DSVillageMaster.Tables(0).Select("(VILLAGE_CODE='" & CmbVillage.SelectedValue.ToString.Replace("'", "''") & "')")
                TxtSubCentre.Text = dr("SUB_CENTRE").ToString : TxtBlock.Text = dr("BLOCK").ToString
                TxtTaluk.Text = dr("TALUK").ToString : TxtDistrict.Text = dr("DISTRICT_NAME").ToString
            Next
        Catch ex As Exception
        End Try

    End Sub

    Private Sub CmbBlock_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbBlock.SelectedIndexChanged
        ' The "-- ALL --" row from the UNION shows every village of the district unfiltered.
        If CmbBlock.Text.Trim = "-- ALL --" Then
            CmbVillage.DataSource = DSVillageMaster.Tables(0)
            CmbVillage.DisplayMember = "VILLAGE_NAME" : CmbVillage.ValueMember = "VILLAGE_CODE"
        Else
            SQL = "(BLOCK='" & CmbBlock.Text.Replace("'", "''") & "')"
            ' Filters the village table to the chosen block; its rows already arrive ordered by
            ' village name within each block.
            Dim DVVillage As DataView = New DataView(DSVillageMaster.Tables(0), SQL, "BLOCK", DataViewRowState.CurrentRows)
            CmbVillage.DataSource = DVVillage

            CmbVillage.DisplayMember = "VILLAGE_NAME" : CmbVillage.ValueMember = "VILLAGE_CODE"
        End If
    End Sub
End Class
