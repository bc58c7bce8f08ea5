Imports System.Data.SqlClient

Public Module SoftwareUpdateModule
    ''' <summary>
    ''' Called by each main window once it is shown, with its module's code (OMS, Donation, EHMS,
    ''' ESAS): when SOFTWARE_UPDATE_DETAIL of the module's database lists a version newer than this
    ''' program's, the SoftwareUpdate panel shows what is new in the newest one and where to get it.
    ''' </summary>
    Public Sub SoftwareUpdateDetail(ByVal Software As String)
        Dim Con As SqlConnection = ConSydaraBen
        If Software = "OMS" Then Con = ConOptical
        If Software = "EHMS" Then Con = ConSNC
        Dim ADP As New SqlDataAdapter("SELECT VERSION,UPDATE_DESCRIPTION,DOWNLOAD_LOCATION FROM SOFTWARE_UPDATE_DETAIL WHERE SOFTWARE_CODE=@SOFTWARE_CODE", Con)
        ADP.SelectCommand.Parameters.AddWithValue("@SOFTWARE_CODE", Software)
        Dim DT As New DataTable
        ADP.Fill(DT)
        Dim Newest As Version = My.Application.Info.Version
        Dim Update As DataRow = Nothing
        For Each DR As DataRow In DT.Rows
            If New Version(DR("VERSION").ToString.Trim) > Newest Then
                Newest = New Version(DR("VERSION").ToString.Trim) : Update = DR
            End If
        Next
        If Update Is Nothing Then Exit Sub
        SoftwareUpdate.TxtUpdateDescription.Text = Update("UPDATE_DESCRIPTION").ToString
        SoftwareUpdate.TxtDownloadLocation.Text = Update("DOWNLOAD_LOCATION").ToString
        SoftwareUpdate.ShowDialog()
    End Sub
End Module
