' Maintains a patient's diagnosis records. On load it fills the type, location, doctor and eye
' pickers from one four-query batch, and each list starts with a blank row. Entering an MR number
' and pressing Enter loads the patient's details and visit history into the text boxes and grid,
' and stores the patient's base unit, which later resets of the location picker reuse. Choosing a
' type fills the paired ICD code and description lists, which then keep each other in step. Saving
' and deleting both reload the patient afterwards, and commands open the shared connection ConSNC
' when needed and close it after use.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Math

Public Class MREntry
    ''' <summary>
    ''' Holds the result of checkavailability from the last save attempt: 1 when the patient is
    ''' registered on the visit date, -1 otherwise.
    ''' </summary>
    Dim chk As Integer
    ''' <summary>
    ''' Base unit code of the patient last loaded. GetPatientDetails sets it, Button5 clears it, and
    ''' Button3 uses it to put the location picker back on that unit.
    ''' </summary>
    Dim baseunitcode As String

    Private Sub MREntry_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.WindowState = FormWindowState.Maximized
        Dim StrSQL As String
        ' The four SELECTs run as one batch, and Fill places their results in Tables(0) to (3) in
        ' the same order, which the bindings below rely on. Each adds a row of empty strings, and
        ' ordering by the description sorts that empty row first, giving every list a blank at
        ' index 0.
        StrSQL = "Select TYPE_CODE,TYPE_DESCRIPTION from type_master Union All Select '','' order by type_description "
        ' The inner join lists only locations that have a ClinicMaster row, and three location
        ' codes are left out.
        StrSQL = StrSQL & "Select  LOCATION_MASTER.LOCATION_CODE,LOCATION_MASTER.LOCATION_NAME,ClinicMaster.cliniccode From LOCATION_MASTER INNER Join ClinicMaster On LOCATION_MASTER.location_code = ClinicMaster.location_code And LOCATION_MASTER.LOCATION_CODE Not IN ('LC007','LC008','LC009')   Union All  Select '','','' order by LOCATION_MASTER.LOCATION_NAME "
        StrSQL = StrSQL & "select doctor_code,doctor_name from doctor_Master  Union All  Select '','' order by doctor_name "
        StrSQL = StrSQL & "select eyecode,description from eyemaster  Union All  Select '','' order by description "
        Dim Provider As New SqlDataAdapter(StrSQL, ConSNC)
        Dim Dts As New DataSet
        ' The batch may run for up to 300 seconds before the adapter gives up.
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

    Private Sub CmbType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbType.SelectedIndexChanged
        Try
            If ConSNC.State = ConnectionState.Closed Then ConSNC.Open()
            Dim Stritem As String
            ' Matches on the type's description text, not its code, so it follows whatever CmbType
            ' shows.
            Stritem = "Select a.ICD_CODE,a.ICD_DESCRIPTION FROM ICD_CODE_MASTER a,type_master b where a.ICD_TYPE_CODE=b.TYPE_CODE And b.TYPE_DESCRIPTION=@TypeDescription"
            Dim CmDItem As New SqlCommand(Stritem, ConSNC)
            CmDItem.Parameters.AddWithValue("@TypeDescription", CmbType.Text)
            Dim Dritem As SqlDataReader = CmDItem.ExecuteReader
            ' Both lists are rebuilt in the same row order with a blank first, so the code at
            ' position i belongs with the description at position i.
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


    Private Sub CmbICode_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbICode.SelectedIndexChanged
        Try

            Dim Stri As String
            If ConSNC.State = ConnectionState.Closed Then ConSNC.Open()
            Stri = "Select ICD_DESCRIPTION FROM ICD_CODE_MASTER where ICD_CODE=@IcdCode"
            Dim Cmris As New SqlCommand(Stri, ConSNC)
            Cmris.Parameters.AddWithValue("@IcdCode", CmbICode.Text)

            ' ExecuteScalar gives Nothing when no code matches, which leaves the description
            ' empty. Any error, including a NULL description that cannot become a String, is
            ' dropped and the description keeps its old text.
            Dim icddesc As String = Cmris.ExecuteScalar()
            CmbIDescription.Text = icddesc
        Catch ex As Exception

        End Try
        ' The close sits after the Try, so it runs whether or not the lookup failed.
        ConSNC.Close()
    End Sub

    Private Sub CmbICode_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles CmbICode.Validating

    End Sub

    Private Sub CmbIDescription_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbIDescription.SelectedIndexChanged
        Try
            Dim Stri As String
            If ConSNC.State = ConnectionState.Closed Then ConSNC.Open()
            ' Each of the two SelectedIndexChanged handlers sets the other box's text. Ranking the
            ' code already shown first keeps the code box where it is when a description is
            ' shared, so the exchange settles instead of jumping to another code.
            Stri = "Select ICD_CODE FROM ICD_CODE_MASTER where ICD_DESCRIPTION=@IcdDescription order by case when ICD_CODE=@IcdCode then 0 else 1 end"
            Dim Cmris As New SqlCommand(Stri, ConSNC)
            Cmris.Parameters.AddWithValue("@IcdDescription", CmbIDescription.Text)
            Cmris.Parameters.AddWithValue("@IcdCode", CmbICode.Text)
            ' If several codes share a description, the code already shown is kept; otherwise the first row returned is used.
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
    ''' Enter shows the patient and every medical record of his, newest visit first.
    ''' </summary>
    Private Sub TxtMrNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtMrNo.KeyPress
        ' ChrW(13) is the character the Enter key produces.
        If e.KeyChar = ChrW(13) Then GetPatientDetails()
    End Sub

    Private Sub GetPatientDetails()
        Dim StrSQL As String
        ' AGE is DATEDIFF in years, which counts year boundaries crossed, so a patient born on a
        ' year's last day counts as one year old the next day. ADDRESS joins DOOR and
        ' STREET_LOCALITY with a comma; if either is NULL, SQL Server's default makes the whole
        ' value NULL, shown as empty text. Style 113 cut to VARCHAR(11) keeps only the day, month
        ' name and year.
        StrSQL = "Select P.PATIENT_NAME,P.NEXT_OF_KIN,DATEDIFF(YEAR,P.DATE_OF_BIRTH,GETDATE()) As AGE,P.SEX,P.DOOR+','+P.STREET_LOCALITY As ADDRESS,P.TOWN_CITY,P.BASE_UNIT,B.LOCATION_NAME As BASE_NAME,L.LOCATION_NAME As LAST_NAME," & _
            "CONVERT(VARCHAR(11),P.LAST_VISIT_DATE,113) As LAST_VISIT From PATIENT_REGISTRATION_MASTER P Left Join LOCATION_MASTER B On B.LOCATION_CODE=P.BASE_UNIT Left Join LOCATION_MASTER L On L.LOCATION_CODE=P.LAST_UNIT_VISITED Where P.MR_NO=@MrNo "
        ' The second SELECT gives the eight columns of DgvDetails in their order.
        StrSQL = StrSQL & "Select CONVERT(VARCHAR(11),M.VISIT_DATE,113),M.ICD_CODE,I.ICD_DESCRIPTION,M.EYE,T.TYPE_DESCRIPTION,D.DOCTOR_NAME,Case When ISNULL(M.IPA_NO,'')='' Then 'OP' Else 'IP' End,L.LOCATION_NAME From MEDICAL_RECORD_DTL M " & _
            "Left Join ICD_CODE_MASTER I On I.ICD_CODE=M.ICD_CODE And I.ICD_TYPE_CODE=M.ICD_TYPE_CODE Left Join TYPE_MASTER T On T.TYPE_CODE=M.ICD_TYPE_CODE Left Join DOCTOR_MASTER D On D.DOCTOR_CODE=M.DOCTOR_CODE " & _
            "Left Join LOCATION_MASTER L On L.LOCATION_CODE=M.LOCATION_CODE Where M.MR_NO=@MrNo order by M.VISIT_DATE Desc,M.SYSDATE Desc"
        Dim Provider As New SqlDataAdapter(StrSQL, ConSNC)
        ' The same @MrNo parameter serves both SELECTs in the batch.
        Provider.SelectCommand.Parameters.AddWithValue("@MrNo", TxtMrNo.Text.Trim())
        Dim Dts As New DataSet
        Provider.Fill(Dts)
        ' When the number is unknown, the text boxes and grid keep what the previous lookup put
        ' there.
        If Dts.Tables(0).Rows.Count = 0 Then
            MessageBox.Show("Record Not found !", "Enter Mr No. and Pres Enter Key", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtMrNo.Focus()
            Exit Sub
        End If
        With Dts.Tables(0).Rows(0)
            TxtName.Text = .Item("PATIENT_NAME").ToString : TxtNextKin.Text = .Item("NEXT_OF_KIN").ToString
            TxtAge.Text = .Item("AGE").ToString : TxtGender.Text = .Item("SEX").ToString
            TxtAddress.Text = .Item("ADDRESS").ToString : TxtCity.Text = .Item("TOWN_CITY").ToString
            TxtBaseUnit.Text = .Item("BASE_NAME").ToString : TxtLastUnit.Text = .Item("LAST_NAME").ToString
            TxtLastVisit.Text = .Item("LAST_VISIT").ToString
            baseunitcode = .Item("BASE_UNIT").ToString
        End With
        ' A new record's location starts at the patient's base unit.
        CmbLocation.SelectedValue = baseunitcode
        DgvDetails.Rows.Clear()
        ' ItemArray gives the values in SELECT order, one per grid column, so the grid's column
        ' order must match the query.
        For Each Dr As DataRow In Dts.Tables(1).Rows
            DgvDetails.Rows.Add(Dr.ItemArray)
        Next
        Provider.Dispose()
        Dts.Dispose()
    End Sub

    ''' <summary>
    ''' Saves the chosen code for the visit date. A surgery (type T) of a patient who is admitted
    ''' now is recorded against his current admission (IPA No.), which follow-up and tracking read.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' An empty name means GetPatientDetails has not loaded a patient.
        If TxtName.Text.Trim = "" Then
            MessageBox.Show("Blank Mr No. not allowed !", "Enter Mr No. and Pres Enter Key", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TxtMrNo.Focus()
            Exit Sub
        ElseIf CmbICode.Text = "" Or CmbEye.Text = "" Or CmbLocation.Text = "" Or CmbDoctor.Text = "" Then
            MessageBox.Show("Select Type, ICD Code, Location, Doctor and Eye !", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CmbType.Focus()
            Exit Sub
        End If
        chk = checkavailability()
        If chk <> 1 Then
            MessageBox.Show("Patient is not registered on this Visit Date !", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            DtpFUPVisit.Focus()
            Exit Sub
        End If
        ' INSERT ... SELECT lets IPA_NO come from a subquery. When the type code is not 'T', the
        ' subquery's WHERE fails for every row, MAX gives NULL, and the record is saved without an
        ' admission. For 'T' it takes the highest IPA_NO still marked ADM, or NULL if there is
        ' none.
        Dim Cmd As New SqlCommand("Insert Into MEDICAL_RECORD_DTL(VISIT_DATE,MR_NO,IPA_NO,ICD_CODE,ICD_TYPE_CODE,EYE,SYSDATE,LOCATION_CODE,DOCTOR_CODE) Select @VisitDate,@MrNo," & _
            "(Select MAX(IPA_NO) From IP_ADMISSION Where MR_NO=@MrNo And DISCHARGE_STATUS='ADM' And @TypeCode='T'),@IcdCode,@TypeCode,@Eye,GETDATE(),@LocationCode,@DoctorCode", ConSNC)
        ' Only the date part is stored, the same value checkavailability tested.
        Cmd.Parameters.AddWithValue("@VisitDate", DtpFUPVisit.Value.Date)
        Cmd.Parameters.AddWithValue("@MrNo", TxtMrNo.Text.Trim())
        Cmd.Parameters.AddWithValue("@TypeCode", CmbType.SelectedValue)
        ' The ICD code is taken from the box's text, and the other codes from the bound lists'
        ' selected values.
        Cmd.Parameters.AddWithValue("@IcdCode", CmbICode.Text)
        Cmd.Parameters.AddWithValue("@Eye", CmbEye.SelectedValue)
        Cmd.Parameters.AddWithValue("@LocationCode", CmbLocation.SelectedValue)
        Cmd.Parameters.AddWithValue("@DoctorCode", CmbDoctor.SelectedValue)
        ConSNC.Open()
        Cmd.ExecuteNonQuery()
        ConSNC.Close()
        Cmd.Dispose()
        ' Reloading puts the new row into the grid. Button3_Click then clears the pickers but
        ' keeps the patient loaded.
        GetPatientDetails()
        Button3_Click(sender, e)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If DgvDetails.CurrentRow Is Nothing Then Exit Sub
        If MessageBox.Show("Are you sure want to delete it?", "Confirmation!", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
        ' The row is found by the visit date as the grid shows it.
        Dim Cmd As New SqlCommand("Delete From MEDICAL_RECORD_DTL Where MR_NO=@MrNo And CONVERT(VARCHAR(11),VISIT_DATE,113)=@VisitDate And ICD_CODE=@IcdCode And EYE=@Eye", ConSNC)
        Cmd.Parameters.AddWithValue("@MrNo", TxtMrNo.Text.Trim())
        ' The grid cell holds the date as style-113 text, so the query converts VISIT_DATE the
        ' same way before comparing. Every record sharing the patient, date text, code and eye is
        ' removed, not only the selected row.
        Cmd.Parameters.AddWithValue("@VisitDate", DgvDetails.CurrentRow.Cells("ColVisitDate").Value.ToString)
        Cmd.Parameters.AddWithValue("@IcdCode", DgvDetails.CurrentRow.Cells("ColCode").Value.ToString)
        Cmd.Parameters.AddWithValue("@Eye", DgvDetails.CurrentRow.Cells("ColEye").Value.ToString)
        ConSNC.Open()
        Cmd.ExecuteNonQuery()
        ConSNC.Close()
        Cmd.Dispose()
        GetPatientDetails()
    End Sub

    ''' <summary>
    ''' Index 0 is each list's blank row.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Putting CmbType back on its blank row also raises its SelectedIndexChanged, which
        ' refills the ICD lists for the blank type.
        CmbType.SelectedIndex = 0 : CmbEye.SelectedIndex = 0 : CmbDoctor.SelectedIndex = 0
        ' The location goes back to the patient's base unit rather than to the blank row.
        CmbLocation.SelectedValue = baseunitcode
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        For Each Txt As TextBox In New TextBox() {TxtMrNo, TxtName, TxtNextKin, TxtAge, TxtGender, TxtAddress, TxtCity, TxtBaseUnit, TxtLastUnit, TxtLastVisit}
            Txt.Clear()
        Next
        DgvDetails.Rows.Clear()
        ' With the code emptied, Button3_Click selects the location list's blank row, whose value
        ' is an empty string.
        baseunitcode = ""
        Button3_Click(sender, e)
        TxtMrNo.Focus()
    End Sub

    ''' <summary>
    ''' Returns 1 when patient_registration_detail has at least one row for the MR number and chosen
    ''' date. It returns -1 when there is none or the query fails. The function declares no return
    ''' type, and the caller compares the result as a number.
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
            ' Only the date part is sent, as a date value.
            cmd.Parameters.AddWithValue("@VisitDate", visitdate.Date)
            ' COUNT(*) gives an Integer, which is narrowed to Short here.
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
