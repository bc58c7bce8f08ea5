Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Math

Public Class MREntry
    Dim chk As Integer
    Dim baseunitcode As String

    Private Sub MREntry_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.WindowState = FormWindowState.Maximized
        Dim StrSQL As String
        ' The four SELECTs run as one batch, so Fill returns Tables(0) to Tables(3) in this order;
        ' the bindings below depend on that order. Each UNION ALL adds a blank row, which sorts
        ' first, so each list opens with an empty choice.
        StrSQL = "Select TYPE_CODE,TYPE_DESCRIPTION from type_master Union All Select '','' order by type_description "
        ' The inner join gives one row per matching ClinicMaster entry, so a location with several
        ' clinics is listed more than once.
        StrSQL = StrSQL & "Select  LOCATION_MASTER.LOCATION_CODE,LOCATION_MASTER.LOCATION_NAME,ClinicMaster.cliniccode From LOCATION_MASTER INNER Join ClinicMaster On LOCATION_MASTER.location_code = ClinicMaster.location_code And LOCATION_MASTER.LOCATION_CODE Not IN ('LC007','LC008','LC009')   Union All  Select '','','' order by LOCATION_MASTER.LOCATION_NAME "
        StrSQL = StrSQL & "select doctor_code,doctor_name from doctor_Master  Union All  Select '','' order by doctor_name "
        StrSQL = StrSQL & "select eyecode,description from eyemaster  Union All  Select '','' order by description "
        ' Fill opens ConSNC itself if it is closed and closes it again afterwards.
        Dim Provider As New SqlDataAdapter(StrSQL, ConSNC)
        Dim Dts As New DataSet
        Provider.SelectCommand.CommandTimeout = 300
        Provider.Fill(Dts)

        CmbType.DataSource = Dts.Tables(0)
        CmbType.ValueMember = "TYPE_CODE"
        CmbType.DisplayMember = "TYPE_DESCRIPTION"
        CmbLocation.DataSource = Dts.Tables(1)
        CmbLocation.ValueMember = "LOCATION_CODE"
        CmbLocation.DisplayMember = "LOCATION_NAME"
        CmbDoctor.DataSource = Dts.Tables(2)
        CmbDoctor.ValueMember = "doctor_code"
        CmbDoctor.DisplayMember = "doctor_name"
        CmbEye.DataSource = Dts.Tables(3)
        CmbEye.ValueMember = "eyecode"
        CmbEye.DisplayMember = "description"

        Provider.Dispose()
        Dts.Dispose()
        Provider = Nothing
        Dts = Nothing

    End Sub

    ''' <summary>
    ''' ICD codes are filtered by the type's displayed description, not its code. Both lists get a
    ''' blank first and are filled row by row, so index i in CmbICode matches index i in
    ''' CmbIDescription.
    ''' </summary>
    Private Sub CmbType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbType.SelectedIndexChanged
        Try
            If ConSNC.State = ConnectionState.Closed Then ConSNC.Open()
            Dim Stritem As String
            Stritem = "Select a.ICD_CODE,a.ICD_DESCRIPTION FROM ICD_CODE_MASTER a,type_master b where a.ICD_TYPE_CODE=b.TYPE_CODE And b.TYPE_DESCRIPTION=@TypeDescription"
            Dim CmDItem As New SqlCommand(Stritem, ConSNC)
            CmDItem.Parameters.AddWithValue("@TypeDescription", CmbType.Text)
            Dim Dritem As SqlDataReader = CmDItem.ExecuteReader
            CmbICode.Items.Clear()
            CmbIDescription.Items.Clear()
            CmbICode.Items.Add("")
            CmbIDescription.Items.Add("")
            If Dritem.HasRows Then
                While Dritem.Read()
                    CmbICode.Items.Add(Dritem("ICD_CODE"))
                    CmbIDescription.Items.Add(Dritem("ICD_DESCRIPTION"))
                End While
            End If
            Dritem.Close()
            CmDItem.Dispose()
            ConSNC.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message & ex.GetHashCode, "Data Fetching Error !", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub CmbType_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmbType.KeyDown

    End Sub


    ''' <summary>
    ''' Setting CmbIDescription.Text selects the matching item, which raises that list's handler,
    ''' which sets this list's Text in turn. This stops once the selection no longer changes. Any
    ''' error is silently ignored, and ConSNC is always closed afterwards.
    ''' </summary>
    Private Sub CmbICode_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbICode.SelectedIndexChanged
        Try

            Dim Stri As String
            If ConSNC.State = ConnectionState.Closed Then ConSNC.Open()
            Stri = "Select ICD_DESCRIPTION FROM ICD_CODE_MASTER where ICD_CODE=@IcdCode"
            Dim Cmris As New SqlCommand(Stri, ConSNC)
            Cmris.Parameters.AddWithValue("@IcdCode", CmbICode.Text)

            ' When no row matches, ExecuteScalar returns Nothing and the description is cleared.
            Dim icddesc As String = Cmris.ExecuteScalar()
            CmbIDescription.Text = icddesc
        Catch ex As Exception

        End Try
        ConSNC.Close()
    End Sub

    Private Sub CmbICode_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles CmbICode.Validating

    End Sub

    Private Sub CmbIDescription_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbIDescription.SelectedIndexChanged
        Try
            Dim Stri As String
            If ConSNC.State = ConnectionState.Closed Then ConSNC.Open()
            Stri = "Select ICD_CODE FROM ICD_CODE_MASTER where ICD_DESCRIPTION=@IcdDescription"
            Dim Cmris As New SqlCommand(Stri, ConSNC)
            Cmris.Parameters.AddWithValue("@IcdDescription", CmbIDescription.Text)
            ' If several codes share a description, the first row returned is used.
            Dim icdcode As String = Cmris.ExecuteScalar()
            CmbICode.Text = icdcode
        Catch ex As Exception

        End Try
        ConSNC.Close()
    End Sub
    Private Sub CmbType_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles CmbType.Validating

    End Sub

    Private Sub CmbType_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbType.Leave

    End Sub

    Private Sub TxtMrNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtMrNo.TextChanged


    End Sub

    Private Sub TxtMrNo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtMrNo.LostFocus


    End Sub

    ''' <summary>
    ''' Returns 1 if a registration row exists for this MR number on the picker's date. Otherwise it
    ''' returns -1, including after any error.
    ''' </summary>
    Private Function checkavailability()
        Try
            If ConSNC.State = ConnectionState.Closed Then ConSNC.Open()
            Dim visitdate As Date = DtpFUPVisit.Value.Date
            Dim stri As String
            Dim temp As Short = 0
            stri = "Select count(*) from patient_registration_detail where mr_no=@MrNo and VISIT_DATE =@VisitDate"
            Dim cmd As New SqlCommand(stri, ConSNC)
            cmd.Parameters.AddWithValue("@MrNo", TxtMrNo.Text.Trim())
            ' Only the date part is sent, formatted as MM/dd/yyyy text.
            cmd.Parameters.AddWithValue("@VisitDate", visitdate.Date.ToString("MM/dd/yyyy"))
            temp = cmd.ExecuteScalar
            If temp > 0 Then
                checkavailability = 1
                ConSNC.Close()
                Return checkavailability
            End If
        Catch ex As Exception

        End Try
        ConSNC.Close()

        Return -1
    End Function

End Class
