' Runs a Windows Forms screen that records and edits post-surgery follow-up visits for a patient
' found by MR number. A lookup fills DgvSurgery with the patient's surgeries through the shared
' connection ConSNC. Choosing a row copies its IPA number, eye, ICD code, date and description
' into text boxes, and the save and listing queries read them back from there. In new mode, Tab
' out of that grid checks the follow-up date, complications are gathered in DgvCompDetail, and
' Save inserts a header plus detail rows in one transaction. In edit mode, earlier follow-ups for
' the chosen surgery date are listed, one is loaded back, and Save rewrites it. Each database
' routine opens ConSNC only when it is closed and closes it again on its normal path.
Imports System.Data.SqlClient
Public Class FollowupEntry
    Dim MrNo As String
    Dim IPANo As String
    ''' <summary>
    ''' A local variable of the same name in BtnPreDetails_Click hides this field, and that local
    ''' holds the selected visit number there.
    ''' </summary>
    Dim OPNO As String
    Dim SurgNo As String
    Dim ServerDate As DateTime
    ''' <summary>
    ''' Holds "1" when the glasses box is ticked and "0" otherwise, the same codes
    ''' BtnPreDetails_Click tests when it loads a visit back.
    ''' </summary>
    Dim WGlass As Char
    ''' <summary>
    ''' False makes Save insert a new follow-up and True makes it update the one picked in
    ''' DgvPreVisit. Only BtnNew and BtnEdit change it.
    ''' </summary>
    Dim EditMode As Boolean = False
    ''' <summary>
    ''' Set by checker: True when a follow-up header already exists for this MR number on the chosen
    ''' visit date.
    ''' </summary>
    Dim DuplicateRecord As Boolean
    ''' <summary>
    ''' Set by checker: True when the patient has a registration visit on the chosen follow-up date.
    ''' DgvSurgery_KeyDown refuses the entry when it is False.
    ''' </summary>
    Dim ReviewDate As Boolean

    ''' <summary>
    ''' Starts a new entry. Because EditMode is False, the later Save inserts. Focus goes to the
    ''' visit date so it is set before the Tab check that compares against it.
    ''' </summary>
    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        EditMode = False
        BtnNew.Enabled = False
        GroupBox2.Enabled = True
        BtnEdit.Enabled = False
        DtpFUPVisit.Focus()


    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub TxtMrNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtMrNo.TextChanged

    End Sub

    ''' <summary>
    ''' Both modes run the same lookup on Enter. The mode only matters later, when Tab, F8 or a
    ''' double-click on the surgery grid decides what follows.
    ''' </summary>
    Private Sub TxtMrNo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtMrNo.KeyPress
        If e.KeyChar.GetHashCode = 851981 Then 'Chr(13) = Enter
            If EditMode = False Then
                GetPatientDetails()
            End If
            If EditMode = True Then
                GetPatientDetails()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Loads the patient's header fields and one surgery row per matching medical-record entry,
    ''' newest visit first, then shows the latest follow-up date. A blank MR number is refused
    ''' before any query runs.
    ''' </summary>
    Private Sub GetPatientDetails()
        Dim SqlStr As String
        Dim LastDate As String
        Dim cmdgetdetail As SqlCommand
        Dim drgetdetail As SqlDataReader
        Dim Count As Short = 0
        ' The label is reset first so that a previous patient's follow-up date does not stay on
        ' screen when this lookup finds nothing.
        LblLastDate.Text = "Last Followup Entry"
        LblLastDate.ForeColor = Color.Black
        If TxtMrNo.Text.Trim = "" Then
            MessageBox.Show("Blank Mr No. not allowed !", "Enter Mr No. and Pres Enter Key", MessageBoxButtons.OK, MessageBoxIcon.Information)
            TxtMrNo.Focus()
        Else
            ' Only ICD codes of type 'T' are joined, so each row is a surgery record tied to one
            ' admission. Age counts the calendar-year boundaries between today and January 1 of
            ' the birth year and ignores the birthday. Someone born in December and looked up in
            ' January of the next year shows 1.
            SqlStr = "Select ipa.ipa_no,prm.patient_name,prm.NEXT_OF_KIN,ot.ICD_code,ABS(DATEDIFF(YY, Getdate(),substring(Convert(VARCHAR, prm.DATE_OF_BIRTH, 120), 1, 4))) As age,prm.sex, ot.eye, icd.icd_description, ot.VISIT_date from ip_admission ipa, patient_registration_master prm, MEDICAL_RECORD_DTL ot,icd_code_master icd where prm.mr_no=ipa.mr_no And ipa.mr_no=ot.mr_no And ot.ICD_code=icd.icd_code And icd.icd_type_code ='T' and ot.ipa_no=ipa.ipa_no and  ipa.mr_no=@MR_NO order by ot.VISIT_date Desc "
            ' State 0 is ConnectionState.Closed. The shared connection is opened only when it is
            ' closed, and every database routine here repeats this pattern.
            If ConSNC.State = 0 Then
                ConSNC.Open()
            End If
            cmdgetdetail = New SqlCommand(SqlStr, ConSNC)
            cmdgetdetail.Parameters.AddWithValue("@MR_NO", TxtMrNo.Text.Trim)
            ' An MR number with no type 'T' record ends in the same "Record Not found" message as
            ' an unknown one.
            drgetdetail = cmdgetdetail.ExecuteReader
            If drgetdetail.HasRows = True Then
                ' The grid is cleared only when rows were found.
                DgvSurgery.Rows.Clear()
                Dim Row(4) As String
                While drgetdetail.Read
                    ' The header boxes are filled only while the name is blank, so they take the
                    ' first, most recent row and keep it. ClearData must blank TxtName before
                    ' another patient can be shown.
                    If Trim(TxtName.Text) = "" Then
                        TxtIpaNo.Text = drgetdetail("ipa_no")
                        TxtName.Text = drgetdetail("patient_name")
                        TxtNextKin.Text = drgetdetail("NEXT_OF_KIN")
                        TxtAge.Text = drgetdetail("Age")
                        TxtGender.Text = drgetdetail("Sex")
                    End If


                    ' DgvSurgery_SelectionChanged depends on this column order: it reads index 4
                    ' as the surgery date and index 3 as the description. Keep both in step if the
                    ' columns move.
                    Row = New String() {drgetdetail("ipa_no"), drgetdetail("eye"), drgetdetail("ICD_code"), drgetdetail("icd_description"), drgetdetail("VISIT_date")}

                    DgvSurgery.Rows.Add(Row)
                End While
                ' Save and the complication button are enabled only once at least one surgery row
                ' exists.
                BtnSave.Enabled = True
                BtnComplication.Enabled = True
            Else
                ' When nothing matches, every object is released and the method returns before the
                ' last-follow-up query, with Save disabled.
                MessageBox.Show("Record Not found !", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
                drgetdetail.Close()
                cmdgetdetail.Dispose()
                ConSNC.Close()
                drgetdetail = Nothing
                cmdgetdetail = Nothing
                BtnSave.Enabled = False
                TxtMrNo.Focus()
                Exit Sub
            End If
            ' The reader has to be closed before the same command and connection run a second
            ' query, because a connection without MARS allows only one open reader.
            drgetdetail.Close()

            ' The command still carries @MR_NO from the first query, so only the text changes. MAX
            ' over no rows yields NULL, which ToString turns into an empty string, leaving the
            ' label black.
            SqlStr = "select max(VISITDATE) from Mr_followup_hdr where MR_NO=@MR_NO"
            cmdgetdetail.CommandText = SqlStr
            LastDate = cmdgetdetail.ExecuteScalar.ToString
            If LastDate <> "" Then
                LblLastDate.Text = LblLastDate.Text & " : " & LastDate
                LblLastDate.ForeColor = Color.Red
            Else
                LblLastDate.Text = "Last Followup Entry"
                LblLastDate.ForeColor = Color.Black
            End If
            cmdgetdetail.Dispose()

            ConSNC.Close()
            drgetdetail = Nothing
            cmdgetdetail = Nothing
            ' Focus moves to the surgery grid, ready for the Tab that runs the date checks in new
            ' mode or lists earlier follow-ups in edit mode.
            DgvSurgery.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The lookup lists are filled once, at load. Each loader opens and closes ConSNC on its own.
    ''' </summary>
    Private Sub FollowupEntry_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        GetSenileVA()
        GetSphCylAxis()
        GetComplicationList()
    End Sub

    Private Sub DgvSurgeryDetail_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    Private Sub DgvSurgeryDetail_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)


    End Sub
    Private Sub DgvSurgery_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgvSurgery.CellContentClick
    End Sub
    ''' <summary>
    ''' Copies the selected surgery into the text boxes that Save, checker and GetPreVisitDetails
    ''' read, so the current row of this grid decides which surgery a follow-up belongs to. It
    ''' returns early when the grid has no current row, as after Rows.Clear.
    ''' </summary>
    Private Sub DgvSurgery_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DgvSurgery.SelectionChanged
        If DgvSurgery.CurrentRow Is Nothing Then Exit Sub
        TxtIpaNo.Text = DgvSurgery.CurrentRow.Cells.Item(0).Value
        TxtEye.Text = DgvSurgery.CurrentRow.Cells.Item(1).Value
        TxtIcdCode.Text = DgvSurgery.CurrentRow.Cells.Item(2).Value
        TxtSurDate.Text = DgvSurgery.CurrentRow.Cells.Item(4).Value
        TxtSurName.Text = DgvSurgery.CurrentRow.Cells.Item(3).Value
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        ClearData()
    End Sub
    ''' <summary>
    ''' Returns the form to its idle state: New and Edit enabled, Save off, every grid emptied and
    ''' every entry control blanked. EditMode is left as it was, so the next mode is set by
    ''' whichever of New or Edit is pressed.
    ''' </summary>
    Private Sub ClearData()
        BtnNew.Enabled = True
        BtnSave.Enabled = False
        BtnEdit.Enabled = True
        DgvSurgery.Rows.Clear()
        DgvCompDetail.Rows.Clear()
        TxtName.Clear()
        TxtNextKin.Clear()
        TxtAge.Clear()
        TxtGender.Clear()
        TxtMrNo.Clear()
        TxtIpaNo.Clear()
        TxtEye.Clear()
        TxtIcdCode.Clear()
        TxtSurDate.Clear()
        TxtSurName.Clear()
        TxtAstigmatism.Clear()
        TxtRemark.Clear()
        CmbPresentingVARE.Text = ""
        CmbPresentingVALE.Text = ""
        CmbSphRE.Text = ""
        CmbSphLE.Text = ""
        CmbCylRE.Text = ""
        CmbCylLE.Text = ""
        CmbAxisRE.Text = ""
        CmbAxisLE.Text = ""
        CmbBCVARE.Text = ""
        CmbBCVALE.Text = ""
        CmbPHVARE.Text = ""
        CmbPHVALE.Text = ""
        CmbComplication.Text = ""
        TxtCompRemark.Text = ""
        GroupBox2.Enabled = False
        ChkGlass.Checked = False
        LblLastDate.Text = "Last Followup Entry"
        LblLastDate.ForeColor = Color.Black
        DgvPreVisit.Visible = False
        DgvPreVisit.Rows.Clear()
        GroupBox5.Visible = False
        ' The visit date goes back to the current time, so a new entry defaults to today unless
        ' the picker is changed.
        DtpFUPVisit.Value = Now
        DgvCompDetail.Visible = False
        BtnNew.Focus()
    End Sub
    ''' <summary>
    ''' Fills the six acuity boxes, the CmbPresentingVA, CmbBCVA and CmbPHVA pair for each eye, with
    ''' the same sorted senile list from vision_acuity_master.
    ''' </summary>
    Private Sub GetSenileVA()
        Dim SqlStr As String = "Select senile from vision_acuity_master ORDER BY senile"
        Dim cmd As SqlCommand
        Dim dr As SqlDataReader
        If ConSNC.State = 0 Then
            ConSNC.Open()
        End If

        cmd = New SqlCommand(SqlStr, ConSNC)
        dr = cmd.ExecuteReader

        Me.CmbPresentingVARE.Items.Clear()
        Me.CmbPresentingVALE.Items.Clear()
        Me.CmbBCVARE.Items.Clear()
        Me.CmbBCVALE.Items.Clear()
        Me.CmbPHVARE.Items.Clear()
        Me.CmbPHVALE.Items.Clear()

        ' The blank first item lets a field be left empty, because the Validating handlers match
        ' empty text to it instead of cancelling.
        Me.CmbPresentingVARE.Items.Add("")
        Me.CmbPresentingVALE.Items.Add("")
        Me.CmbBCVARE.Items.Add("")
        Me.CmbBCVALE.Items.Add("")
        Me.CmbPHVARE.Items.Add("")
        Me.CmbPHVALE.Items.Add("")

        If dr.HasRows = True Then
            While dr.Read
                Me.CmbPresentingVARE.Items.Add(dr("senile"))
                Me.CmbPresentingVALE.Items.Add(dr("senile"))
                Me.CmbBCVARE.Items.Add(dr("senile"))
                Me.CmbBCVALE.Items.Add(dr("senile"))
                Me.CmbPHVARE.Items.Add(dr("senile"))
                Me.CmbPHVALE.Items.Add(dr("senile"))
            End While
        End If
        dr.Close()
        cmd.Dispose()
        ConSNC.Close()

    End Sub
    ''' <summary>
    ''' Loads SPH, CYL and AXIS values for both eyes from three master tables, taking only rows
    ''' marked Active='Y'. There is no ORDER BY, so the lists keep whatever order the server
    ''' returns. The connection is closed and reopened between the three reads.
    ''' </summary>
    Private Sub GetSphCylAxis()
        Dim cmd As SqlCommand
        Dim dr As SqlDataReader
        Dim SqlStr As String
        Me.CmbSphRE.Items.Clear()
        Me.CmbSphLE.Items.Clear()
        Me.CmbCylRE.Items.Clear()
        Me.CmbCylLE.Items.Clear()
        Me.CmbAxisRE.Items.Clear()
        Me.CmbAxisLE.Items.Clear()
        Me.CmbSphRE.Items.Add("")
        Me.CmbSphLE.Items.Add("")
        Me.CmbCylRE.Items.Add("")
        Me.CmbCylLE.Items.Add("")
        Me.CmbAxisRE.Items.Add("")
        Me.CmbAxisLE.Items.Add("")

        SqlStr = "Select SPH from SPHMaster where Active='Y'"
        If ConSNC.State = 0 Then
            ConSNC.Open()
        End If
        cmd = New SqlCommand(SqlStr, ConSNC)
        dr = cmd.ExecuteReader
        If dr.HasRows = True Then
            While dr.Read
                Me.CmbSphRE.Items.Add(dr("SPH"))
                Me.CmbSphLE.Items.Add(dr("SPH"))
            End While
        End If
        dr.Close()
        cmd.Dispose()
        ConSNC.Close()
        'Get CYL
        SqlStr = "select CYL from CYLMaster where Active='Y'"
        If ConSNC.State = 0 Then
            ConSNC.Open()
        End If

        cmd = New SqlCommand(SqlStr, ConSNC)
        dr = cmd.ExecuteReader
        If dr.HasRows = True Then
            While dr.Read
                Me.CmbCylRE.Items.Add(dr("CYL"))
                Me.CmbCylLE.Items.Add(dr("CYL"))
            End While
        End If
        dr.Close()
        cmd.Dispose()
        ConSNC.Close()
        'Get axis
        SqlStr = "select AXIS from AXISMaster where Active='Y'"
        If ConSNC.State = 0 Then
            ConSNC.Open()
        End If

        cmd = New SqlCommand(SqlStr, ConSNC)
        dr = cmd.ExecuteReader
        If dr.HasRows = True Then
            While dr.Read
                Me.CmbAxisRE.Items.Add(dr("AXIS"))
                Me.CmbAxisLE.Items.Add(dr("AXIS"))
            End While
        End If
        dr.Close()
        cmd.Dispose()
        ConSNC.Close()
    End Sub
    Private Sub CmbPresentingVARE_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbPresentingVARE.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Snaps typed text to the first list item that starts with it, ignoring case, so the stored
    ''' value is a full list entry. Text that matches nothing is cleared, and e.Cancel keeps focus
    ''' here until a listed value or a blank is entered.
    ''' </summary>
    Private Sub CmbPresentingVARE_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles CmbPresentingVARE.Validating
        Dim myindex As Integer
        myindex = CmbPresentingVARE.FindString(CmbPresentingVARE.Text)
        If myindex > -1 Then
            CmbPresentingVARE.SelectedIndex = myindex
        Else
            e.Cancel = True
            CmbPresentingVARE.Text = ""
        End If
    End Sub

    Private Sub CmbPresentingVALE_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbPresentingVALE.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Follows the same rule as the right-eye box; the value is saved as L_VISION_UNAIDED.
    ''' </summary>
    Private Sub CmbPresentingVALE_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles CmbPresentingVALE.Validating
        Dim myindex As Integer
        myindex = CmbPresentingVALE.FindString(CmbPresentingVALE.Text)
        If myindex > -1 Then
            Me.CmbPresentingVALE.SelectedIndex = myindex
        Else
            e.Cancel = True
            CmbPresentingVALE.Text = ""
        End If
    End Sub

    Private Sub CmbBCVARE_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbBCVARE.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' The CmbBCVARE value is saved as R_VA and is checked with the same prefix match.
    ''' </summary>
    Private Sub CmbBCVARE_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles CmbBCVARE.Validating
        Dim myindex As Integer
        myindex = CmbBCVARE.FindString(CmbBCVARE.Text)
        If myindex > -1 Then
            Me.CmbBCVARE.SelectedIndex = myindex
        Else
            e.Cancel = True
            CmbBCVARE.Text = ""
        End If
    End Sub

    Private Sub CmbBCVALE_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbBCVALE.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' The CmbBCVALE value is saved as L_VA. An unmatched entry is blanked and focus is held.
    ''' </summary>
    Private Sub CmbBCVALE_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles CmbBCVALE.Validating
        Dim myindex As Integer
        myindex = CmbBCVALE.FindString(CmbBCVALE.Text)
        If myindex > -1 Then
            CmbBCVALE.SelectedIndex = myindex
        Else
            e.Cancel = True
            Me.CmbBCVALE.Text = ""
        End If
    End Sub

    Private Sub CmbPHVARE_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbPHVARE.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' The CmbPHVARE value is saved as R_VISION_PH and uses the same prefix rule.
    ''' </summary>
    Private Sub CmbPHVARE_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles CmbPHVARE.Validating
        Dim myindex As Integer
        myindex = CmbPHVARE.FindString(CmbPHVARE.Text)
        If myindex > -1 Then
            CmbPHVARE.SelectedIndex = myindex
        Else
            e.Cancel = True
            Me.CmbPHVARE.Text = ""
        End If
    End Sub

    Private Sub CmbPHVALE_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbPHVALE.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' The CmbPHVALE value is saved as L_VISION_PH and uses the same prefix rule.
    ''' </summary>
    Private Sub CmbPHVALE_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles CmbPHVALE.Validating
        Dim myindex As Integer
        myindex = CmbPHVALE.FindString(CmbPHVALE.Text)
        If myindex > -1 Then
            CmbPHVALE.SelectedIndex = myindex
        Else
            e.Cancel = True
            Me.CmbPHVALE.Text = ""
        End If
    End Sub

    Private Sub CmbSphRE_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbSphRE.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Right-eye SPH goes to R_SPH. Only values from the active SPH list pass.
    ''' </summary>
    Private Sub CmbSphRE_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles CmbSphRE.Validating
        Dim myindex As Integer
        myindex = CmbSphRE.FindString(CmbSphRE.Text)
        If myindex > -1 Then
            CmbSphRE.SelectedIndex = myindex
        Else
            e.Cancel = True
            Me.CmbSphRE.Text = ""
        End If
    End Sub

    Private Sub CmbSphLE_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbSphLE.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Left-eye SPH goes to L_SPH and is validated the same way.
    ''' </summary>
    Private Sub CmbSphLE_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles CmbSphLE.Validating
        Dim myindex As Integer
        myindex = CmbSphLE.FindString(CmbSphLE.Text)
        If myindex > -1 Then
            CmbSphLE.SelectedIndex = myindex
        Else
            e.Cancel = True
            Me.CmbSphLE.Text = ""
        End If

    End Sub

    Private Sub CmbCylRE_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbCylRE.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Right-eye CYL goes to R_CYL. Partial text becomes the first matching active value.
    ''' </summary>
    Private Sub CmbCylRE_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles CmbCylRE.Validating
        Dim myindex As Integer
        myindex = CmbCylRE.FindString(CmbCylRE.Text)
        If myindex > -1 Then
            CmbCylRE.SelectedIndex = myindex
        Else
            e.Cancel = True
            Me.CmbCylRE.Text = ""
        End If
    End Sub

    Private Sub CmbCylLE_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbCylLE.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Left-eye CYL goes to L_CYL and is validated the same way.
    ''' </summary>
    Private Sub CmbCylLE_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles CmbCylLE.Validating
        Dim myindex As Integer
        myindex = CmbCylLE.FindString(CmbCylLE.Text)
        If myindex > -1 Then
            CmbCylLE.SelectedIndex = myindex
        Else
            e.Cancel = True
            Me.CmbCylLE.Text = ""
        End If
    End Sub

    Private Sub CmbAxisRE_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbAxisRE.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Right-eye AXIS goes to R_AXIS and is validated the same way.
    ''' </summary>
    Private Sub CmbAxisRE_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles CmbAxisRE.Validating
        Dim myindex As Integer
        myindex = CmbAxisRE.FindString(CmbAxisRE.Text)
        If myindex > -1 Then
            CmbAxisRE.SelectedIndex = myindex
        Else
            e.Cancel = True
            Me.CmbAxisRE.Text = ""
        End If
    End Sub

    Private Sub CmbAxisLE_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbAxisLE.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Left-eye AXIS goes to L_AXIS and is validated the same way.
    ''' </summary>
    Private Sub CmbAxisLE_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles CmbAxisLE.Validating
        Dim myindex As Integer
        myindex = CmbAxisLE.FindString(CmbAxisLE.Text)
        If myindex > -1 Then
            CmbAxisLE.SelectedIndex = myindex
        Else
            e.Cancel = True
            Me.CmbAxisLE.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Both modes need an MR number, an IPA number and a surgery ICD code, checked in that order so
    ''' that the first missing one gets focus. The mode then picks insert or update. The IPA and ICD
    ''' boxes are filled only by selecting a row in DgvSurgery, which is why focus goes back there.
    ''' </summary>
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        If EditMode = False Then
            If TxtMrNo.Text = "" Then
                MessageBox.Show("Please Enter Mr No.", "Blank Mr No. !", MessageBoxButtons.OK, MessageBoxIcon.Error)
                TxtMrNo.Focus()
                Exit Sub
            ElseIf TxtIpaNo.Text = "" Then
                MessageBox.Show("Select IPA No.", "Blank IPA No. !", MessageBoxButtons.OK, MessageBoxIcon.Error)
                DgvSurgery.Focus()
                Exit Sub
            ElseIf TxtIcdCode.Text = "" Then
                MessageBox.Show("Select Surgery", "Blank IPA No. !", MessageBoxButtons.OK, MessageBoxIcon.Error)
                DgvSurgery.Focus()
                Exit Sub
            End If
            SaveFollowupEntry()
        End If
        If EditMode = True Then
            If TxtMrNo.Text = "" Then
                MessageBox.Show("Please Enter Mr No.", "Blank Mr No. !", MessageBoxButtons.OK, MessageBoxIcon.Error)
                TxtMrNo.Focus()
                Exit Sub
            ElseIf TxtIpaNo.Text = "" Then
                MessageBox.Show("Select IPA No.", "Blank IPA No. !", MessageBoxButtons.OK, MessageBoxIcon.Error)
                DgvSurgery.Focus()
                Exit Sub
            ElseIf TxtIcdCode.Text = "" Then
                MessageBox.Show("Select Surgery", "Blank IPA No. !", MessageBoxButtons.OK, MessageBoxIcon.Error)
                DgvSurgery.Focus()
                Exit Sub
            End If
            UpdateFollowupEntry()
        End If
    End Sub

    ''' <summary>
    ''' Closes the complication panel and drops its typed values without touching DgvCompDetail.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNo.Click
        GroupBox4.Visible = False
        CmbComplication.Text = ""
        TxtCompRemark.Text = ""
        BtnComplication.Focus()
    End Sub
    ''' <summary>
    ''' Fills the complication box with descriptions in alphabetical order after a blank item.
    ''' BtnYes later turns the chosen description back into a code.
    ''' </summary>
    Private Sub GetComplicationList()
        Dim cmd As SqlCommand
        Dim dr As SqlDataReader
        Dim SqlStr As String
        SqlStr = "select COMPLICATION_DESC from COMPLICATION_MASTER ORDER BY COMPLICATION_DESC"
        If ConSNC.State = 0 Then
            ConSNC.Open()
        End If
        cmd = New SqlCommand(SqlStr, ConSNC)
        dr = cmd.ExecuteReader
        Me.CmbComplication.Items.Clear()
        CmbComplication.Items.Add("")
        If dr.HasRows = True Then
            While dr.Read
                Me.CmbComplication.Items.Add(dr("COMPLICATION_DESC"))
            End While
        End If
        dr.Close()
        cmd.Dispose()
        ConSNC.Close()
        dr = Nothing
        cmd = Nothing
    End Sub

    ''' <summary>
    ''' Opens the complication panel only when it is hidden. Pressing the button again while the
    ''' panel is open does nothing.
    ''' </summary>
    Private Sub BtnComplication_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnComplication.Click
        If GroupBox4.Visible = False Then
            Me.GroupBox4.Visible = True
            Me.CmbComplication.Focus()
        Else
        End If
    End Sub

    ''' <summary>
    ''' Adds the chosen complication to DgvCompDetail unless its description is already listed; in
    ''' that case the panel stays open and nothing changes. The cell order is visit date,
    ''' description, remark, code, and both save routines read the remark from cell 2 and the code
    ''' from cell 3.
    ''' </summary>
    Private Sub BtnYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnYes.Click
        Dim CompCode As String
        If FindInGrid() = False Then
            ' The description is exact because CmbComplication_Validating replaces partial text
            ' with the full item. GetCompCode matches on equality, so text that matches nothing
            ' would give no code.
            CompCode = GetCompCode(CmbComplication.Text)
            Dim Row(3) As String
            ' DtpFUPVisit.Value goes into the first cell in its string form. It is for display
            ' only, since neither save routine reads that cell.
            Row = New String() {DtpFUPVisit.Value, CmbComplication.Text, TxtCompRemark.Text, CompCode}
            DgvCompDetail.Rows.Add(Row)
            DgvCompDetail.Visible = True
            GroupBox4.Visible = False
            BtnComplication.Focus()
        End If
    End Sub

    Private Sub CmbComplication_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbComplication.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Snapping partial text to the full item matters here because GetCompCode looks up the code by
    ''' the complete description.
    ''' </summary>
    Private Sub CmbComplication_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles CmbComplication.Validating
        Dim myindex As Integer
        myindex = CmbComplication.FindString(CmbComplication.Text)
        If myindex > -1 Then
            CmbComplication.SelectedIndex = myindex
        Else
            e.Cancel = True
            CmbComplication.Text = ""
        End If

    End Sub

    Private Sub DgvCompDetail_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgvCompDetail.CellContentClick

    End Sub

    ''' <summary>
    ''' A right-click asks for confirmation and then removes the row that holds the current cell, so
    ''' the user should select the row first. Only the grid changes here; the database follows when
    ''' Save runs.
    ''' </summary>
    Private Sub DgvCompDetail_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DgvCompDetail.MouseDown
        Dim Ans As Integer
        Dim Deleterow As Integer
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If DgvCompDetail.CurrentCell Is Nothing Then Exit Sub
            Ans = MessageBox.Show("Do you want to delete it ?", "Confirmation !", MessageBoxButtons.YesNo)
            Deleterow = DgvCompDetail.CurrentCell.RowIndex
            If Ans = vbYes Then
                DgvCompDetail.Rows.RemoveAt(Deleterow)
            End If
        End If
    End Sub

    Private Sub ChkGlass_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkGlass.CheckedChanged

    End Sub

    ''' <summary>
    ''' Returns True as soon as a row's ColComplication cell equals the combo text, and False
    ''' otherwise. With an empty grid the loop never runs and the function's default of False is
    ''' returned.
    ''' </summary>
    Private Function FindInGrid() As Boolean

        Dim rowIndex As String

        For Each oRow As DataGridViewRow In DgvCompDetail.Rows

            If oRow.Cells("ColComplication").Value = CmbComplication.Text Then
                rowIndex = oRow.Index.ToString
                FindInGrid = True
                Exit For
            Else
                FindInGrid = False
            End If
        Next

    End Function

    ''' <summary>
    ''' In new mode, Tab checks the chosen date first. Either check can abort the entry by running
    ''' Cancel and then New, which keeps new mode and empties the form. Passing both opens the
    ''' complication step. In edit mode, Tab and F8 instead list earlier follow-ups for the selected
    ''' surgery.
    ''' </summary>
    Private Sub DgvSurgery_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DgvSurgery.KeyDown
        If e.KeyValue = Keys.Tab Then
            If EditMode = False Then
                checker()
                ' The duplicate test runs before the visit test, so a date that fails both reports
                ' only the duplicate.
                If DuplicateRecord = True Then
                    MessageBox.Show("Record already exist", "Duplicate Record!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    BtnCancel.PerformClick()
                    BtnNew.PerformClick()
                    Exit Sub
                End If
                If ReviewDate = False Then
                    MessageBox.Show("Patient not visited on this date", "Review!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    BtnCancel.PerformClick()
                    BtnNew.PerformClick()
                    Exit Sub
                End If
            End If
            If EditMode = True Then
                GetPreVisitDetails()
                DgvPreVisit.Focus()
            Else
                BtnComplication.Enabled = True
                BtnComplication.Focus()
            End If
        ElseIf e.KeyValue = Keys.F8 And DgvSurgery.RowCount >= 1 Then
            If EditMode = True Then
                GetPreVisitDetails()
                DgvPreVisit.Focus()
            Else
                Exit Sub
            End If
        Else
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Mono's read-only grid takes Tab to the next cell without raising KeyDown unless Tab is an
    ''' input key, so Tab is marked one here for DgvSurgery_KeyDown.
    ''' </summary>
    Private Sub DgvSurgery_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles DgvSurgery.PreviewKeyDown
        If e.KeyCode = Keys.Tab Then e.IsInputKey = True
    End Sub
    ''' <summary>
    ''' Tab from the complication list moves on to the glasses box, the next entry step.
    ''' </summary>
    Private Sub DgvCompDetail_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DgvCompDetail.KeyDown
        If e.KeyValue = Keys.Tab Then
            ChkGlass.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Inserts one follow-up in a single transaction. A surgery-number lookup runs first, then one
    ''' batch takes and advances the running number, writes the header and writes one detail row per
    ''' complication. Whether it succeeds or fails, Cancel and then New reset the form for another
    ''' entry.
    ''' </summary>
    Private Sub SaveFollowupEntry()
        Dim SqlStr As String
        Dim cmd As New SqlCommand
        If ChkGlass.Checked = True Then
            WGlass = "1"
        Else
            WGlass = "0"
        End If
        Dim trans As SqlTransaction
        Try
            cmd.Connection = ConSNC
            If ConSNC.State = 0 Then
                ConSNC.Open()
            End If
            ' The transaction must be set on the command before it executes, because SqlClient
            ' rejects commands that lack the pending local transaction of their connection.
            trans = ConSNC.BeginTransaction
            cmd.Transaction = trans
            'GET Surgery NO
            SqlStr = "SELECT surgery_no FROM OT_SURGERY_HDR WHERE MR_NO=@MR_NO AND IPA_NO=@SEL_IPA_NO"
            ' @MR_NO and @SEL_IPA_NO stay on the command after this query. The batch below reuses
            ' @MR_NO for the header and for every detail row.
            cmd.Parameters.AddWithValue("@MR_NO", Trim(TxtMrNo.Text))
            cmd.Parameters.AddWithValue("@SEL_IPA_NO", TxtIpaNo.Text)
            cmd.CommandText = SqlStr
            ' ExecuteScalar returns the first column of the first row, so when several surgery
            ' rows match one admission, the first one the server returns is used.
            SurgNo = cmd.ExecuteScalar

            SqlStr = "DECLARE @OPNO VARCHAR(15) "
            ' UPDLOCK with HOLDLOCK keeps the counter row locked until the transaction ends, so
            ' two saves cannot read the same value. The header takes the value read before the
            ' increment: a counter at 120 gives this visit OPNO 120 and leaves 121 for the next.
            SqlStr = SqlStr & "SET @OPNO=(select control_value from running_number_control with (updlock, holdlock) where rncontrol_code='mr_followup_opno') "
            SqlStr = SqlStr & "Update running_number_control set control_value=control_value+1 where rncontrol_code='mr_followup_opno' "
            ' SURGERY_TYPE is fixed at 'T', the same ICD type the lookup filters on, and sysdate
            ' is stamped by the server.
            SqlStr = SqlStr & "insert into mr_followup_hdr(OPNO,MR_NO,SURGERY_CODE,SURGERY_TYPE,SURGERY_NO,SURGERY_DATE,EYE,sysdate,WEARING_GLASSES,L_VISION_UNAIDED,R_VISION_UNAIDED,L_SPH,R_SPH,L_CYL,R_CYL,L_AXIS,R_AXIS,L_VA,R_VA,L_VISION_PH,R_VISION_PH,ASTHIGMATISM,REMARKSVA,VISITDATE,IPA_NO,User_Code) values(@OPNO,@MR_NO,@SURGERY_CODE,'T',@SURGERY_NO,@SURGERY_DATE,@EYE,getdate(),@WEARING_GLASSES,@L_VISION_UNAIDED,@R_VISION_UNAIDED,@L_SPH,@R_SPH,@L_CYL,@R_CYL,@L_AXIS,@R_AXIS,@L_VA,@R_VA,@L_VISION_PH,@R_VISION_PH,@ASTHIGMATISM,@REMARKSVA,@VISITDATE,@IPA_NO,@USER_CODE) "
            cmd.Parameters.AddWithValue("@SURGERY_CODE", TxtIcdCode.Text)
            cmd.Parameters.AddWithValue("@SURGERY_NO", SurgNo)
            cmd.Parameters.AddWithValue("@EYE", TxtEye.Text)
            cmd.Parameters.AddWithValue("@WEARING_GLASSES", CStr(WGlass))
            cmd.Parameters.AddWithValue("@L_VISION_UNAIDED", CmbPresentingVALE.Text)
            cmd.Parameters.AddWithValue("@R_VISION_UNAIDED", CmbPresentingVARE.Text)
            cmd.Parameters.AddWithValue("@L_SPH", CmbSphLE.Text)
            cmd.Parameters.AddWithValue("@R_SPH", CmbSphRE.Text)
            cmd.Parameters.AddWithValue("@L_CYL", CmbCylLE.Text)
            cmd.Parameters.AddWithValue("@R_CYL", CmbCylRE.Text)
            cmd.Parameters.AddWithValue("@L_AXIS", CmbAxisLE.Text)
            cmd.Parameters.AddWithValue("@R_AXIS", CmbAxisRE.Text)
            cmd.Parameters.AddWithValue("@L_VA", CmbBCVALE.Text)
            cmd.Parameters.AddWithValue("@R_VA", CmbBCVARE.Text)
            cmd.Parameters.AddWithValue("@L_VISION_PH", CmbPHVALE.Text)
            cmd.Parameters.AddWithValue("@R_VISION_PH", CmbPHVARE.Text)
            cmd.Parameters.AddWithValue("@ASTHIGMATISM", TxtAstigmatism.Text)
            cmd.Parameters.AddWithValue("@REMARKSVA", TxtRemark.Text)
            cmd.Parameters.AddWithValue("@IPA_NO", Trim(TxtIpaNo.Text))
            cmd.Parameters.AddWithValue("@USER_CODE", Convert.ToString(USERCODE))

            'DgvCompDetail 
            For i As Integer = 0 To DgvCompDetail.RowCount - 1
                ' Each grid row adds its own INSERT with numbered parameters, all sharing @OPNO
                ' from the batch. Two complications, for example, add @COMP_CODE0, @COMP_REMARK0,
                ' @COMP_CODE1 and @COMP_REMARK1.
                SqlStr = SqlStr & "INSERT INTO mr_followup_dtl(OPNO,MR_NO,COMPLICATION_CODE,REMARKS) VALUES(@OPNO,@MR_NO,@COMP_CODE" & i & ",@COMP_REMARK" & i & ") "
                cmd.Parameters.AddWithValue("@COMP_CODE" & i, Convert.ToString(DgvCompDetail.Rows(i).Cells(3).Value))
                cmd.Parameters.AddWithValue("@COMP_REMARK" & i, Convert.ToString(DgvCompDetail.Rows(i).Cells(2).Value))
            Next
            ' Both dates go in as strings typed as Date, so they are converted using the current
            ' culture. TxtSurDate holds the grid text of VISIT_date, and the visit date is cut to
            ' its date part.
            cmd.Parameters.AddWithValue("@SURGERY_DATE", TxtSurDate.Text).DbType = DbType.Date
            cmd.Parameters.AddWithValue("@VISITDATE", DtpFUPVisit.Value.ToShortDateString).DbType = DbType.Date
            cmd.CommandText = SqlStr
            ' The whole batch runs in one call, so the counter, header and details commit or roll
            ' back together.
            cmd.ExecuteNonQuery()
            trans.Commit()
            MessageBox.Show("Record Saved Successfully", "Saved !", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            ' Any failure from the lookup onward rolls the transaction back and shows the message.
            ' The reset below still runs.
            trans.Rollback()
            MessageBox.Show(ex.Message & ex.GetHashCode, "Saving Error !", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ConSNC.Close()
        cmd = Nothing
        trans = Nothing
        BtnCancel.PerformClick()
        BtnNew.PerformClick()
    End Sub

    Private Sub DgvSurgery_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DgvSurgery.CellMouseDown


    End Sub

    Private Sub BtnComplication_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BtnComplication.KeyDown


    End Sub

    ''' <summary>
    ''' Puts the form in edit mode and sends focus to the MR number. Save will then update the
    ''' follow-up picked from DgvPreVisit.
    ''' </summary>
    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEdit.Click
        EditMode = True
        BtnNew.Enabled = False
        BtnCancel.Enabled = True
        GroupBox2.Enabled = True
        BtnEdit.Enabled = False
        TxtMrNo.Focus()
    End Sub

    ''' <summary>
    ''' Routes focus after the complication button: to the glasses box when no complication is shown
    ''' or being entered, otherwise to the complication box.
    ''' </summary>
    Private Sub BtnComplication_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnComplication.Leave
        If DgvCompDetail.Visible = False And GroupBox4.Visible = False Then
            ChkGlass.Focus()
        Else
            CmbComplication.Focus()
        End If
    End Sub

    Private Sub DgvPreVisit_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DgvPreVisit.CellContentClick

    End Sub
    ''' <summary>
    ''' Runs the two date checks for DgvSurgery_KeyDown, using the MR number and the date part of
    ''' the follow-up picker. The answers are stored in DuplicateRecord and ReviewDate rather than
    ''' returned.
    ''' </summary>
    Private Sub checker()
        Dim SqlStr As String
        Dim cmd As SqlCommand
        Dim dr As SqlDataReader

        If ConSNC.State = 0 Then
            ConSNC.Open()
        End If
        SqlStr = "select * from Mr_followup_hdr where MR_NO=@MR_NO and VISITDATE=@VISITDATE"
        cmd = New SqlCommand(SqlStr, ConSNC)
        cmd.Parameters.AddWithValue("@MR_NO", TxtMrNo.Text.Trim)
        cmd.Parameters.AddWithValue("@VISITDATE", DtpFUPVisit.Value.ToShortDateString).DbType = DbType.Date
        dr = cmd.ExecuteReader
        If dr.HasRows = True Then
            DuplicateRecord = True
        Else
            DuplicateRecord = False
        End If
        ' The first reader is closed before the second command runs on the same connection.
        dr.Close()
        dr = Nothing

        SqlStr = "select * from PATIENT_REGISTRATION_DETAIL where MR_NO=@MR_NO and VISIT_DATE=@VISIT_DATE"
        cmd = New SqlCommand(SqlStr, ConSNC)
        cmd.Parameters.AddWithValue("@MR_NO", TxtMrNo.Text.Trim)
        cmd.Parameters.AddWithValue("@VISIT_DATE", DtpFUPVisit.Value.ToShortDateString).DbType = DbType.Date
        dr = cmd.ExecuteReader
        If dr.HasRows = True Then
            ReviewDate = True
        Else
            ReviewDate = False
        End If
        ConSNC.Close()
        cmd.Dispose()
        dr.Close()
        cmd = Nothing
        dr = Nothing
    End Sub
    ''' <summary>
    ''' Loads the follow-up chosen in DgvPreVisit back into the form. Column 0 gives its OPNO and
    ''' column 1 its visit date, which also resets the date picker, so an update keeps that date
    ''' unless it is changed. Header values go into the Text of the combos, and the complication
    ''' grid is rebuilt from the detail rows.
    ''' </summary>
    Private Sub BtnPreDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreDetails.Click
        ' This local Integer hides the class field OPNO for the rest of the method.
        Dim OPNO As Integer
        Dim SqlStr As String
        Dim cmd As SqlCommand
        Dim dr As SqlDataReader
        GroupBox5.Visible = False
        DgvPreVisit.Visible = False
        OPNO = DgvPreVisit.CurrentRow.Cells.Item(0).Value
        DtpFUPVisit.Value = DgvPreVisit.CurrentRow.Cells.Item(1).Value
        SqlStr = "Select * from Mr_followup_hdr where OPNO='" & OPNO & "'"
        If ConSNC.State = 0 Then
            ConSNC.Open()
        End If
        cmd = New SqlCommand(SqlStr, ConSNC)
        dr = cmd.ExecuteReader
        If dr.HasRows = True Then
            While dr.Read
                CmbPresentingVARE.Text = dr("R_VISION_UNAIDED")
                CmbPresentingVALE.Text = dr("L_VISION_UNAIDED")
                CmbSphRE.Text = dr("R_SPH")
                CmbSphLE.Text = dr("L_SPH")
                CmbCylRE.Text = dr("R_CYL")
                CmbCylLE.Text = dr("L_CYL")
                CmbAxisRE.Text = dr("R_AXIS")
                CmbAxisLE.Text = dr("L_AXIS")
                CmbBCVARE.Text = dr("R_VA")
                CmbBCVALE.Text = dr("L_VA")
                CmbPHVARE.Text = dr("R_VISION_PH")
                CmbPHVALE.Text = dr("L_VISION_PH")
                TxtAstigmatism.Text = dr("ASTHIGMATISM")
                TxtRemark.Text = dr("REMARKSVA")
                ' Glasses are stored as "1" or "0", the same codes that SaveFollowupEntry and
                ' UpdateFollowupEntry write.
                If dr("WEARING_GLASSES") = "1" Then
                    ChkGlass.Checked = True
                Else
                    ChkGlass.Checked = False
                End If
            End While
        End If
        dr.Close()
        cmd.Dispose()
        ConSNC.Close()

        'Grid Filling complicaiton
        SqlStr = "select a.*,b.COMPLICATION_DESC from MR_FOLLOWUP_DTL a,COMPLICATION_MASTER b where a.OPNO='" & OPNO & "' and a.COMPLICATION_CODE=b.COMPLICATION_CODE"
        If ConSNC.State = 0 Then
            ConSNC.Open()
        End If
        cmd = New SqlCommand(SqlStr, ConSNC)
        dr = cmd.ExecuteReader
        ' The grid is emptied even when this visit has no complications, so leftovers from another
        ' visit are not saved with this one.
        DgvCompDetail.Rows.Clear()
        If dr.HasRows = True Then
            Dim Row(3) As String
            While dr.Read
                Row = New String() {DtpFUPVisit.Value, dr("COMPLICATION_DESC"), dr("REMARKS"), dr("COMPLICATION_CODE")}
                DgvCompDetail.Rows.Add(Row)
            End While
            DgvCompDetail.Visible = True
            GroupBox4.Visible = False
            DgvCompDetail.Focus()
        End If
        dr.Close()
        cmd.Dispose()
        ConSNC.Close()

    End Sub
    ''' <summary>
    ''' Returns the code whose description equals CompName exactly. ExecuteScalar gives Nothing when
    ''' no row matches and the first row's code when several do.
    ''' </summary>
    Private Function GetCompCode(ByVal CompName As String) As String
        Dim SqlStr As String
        Dim cmd As New SqlCommand
        cmd.Connection = ConSNC
        If ConSNC.State = 0 Then
            ConSNC.Open()
        End If
        SqlStr = "SELECT COMPLICATION_CODE FROM COMPLICATION_MASTER WHERE COMPLICATION_DESC=@COMPLICATION_DESC"
        cmd.Parameters.AddWithValue("@COMPLICATION_DESC", Convert.ToString(CompName))
        cmd.CommandText = SqlStr
        GetCompCode = cmd.ExecuteScalar
        ConSNC.Close()
        SqlStr = Nothing
        cmd.Dispose()
    End Function
    Private Sub BtnComplication_FontChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnComplication.FontChanged

    End Sub
    ''' <summary>
    ''' Lists in DgvPreVisit every follow-up of this MR number whose surgery date equals TxtSurDate,
    ''' with the ICD description of its surgery code. BtnPreDetails_Click and UpdateFollowupEntry
    ''' read columns 0 and 1 of this grid, so OPNO and VISITDATE must stay first.
    ''' </summary>
    Private Sub GetPreVisitDetails()
        Dim SqlStr As String
        Dim sql As String
        Dim cmd As SqlCommand
        Dim dr As SqlDataReader
        Dim Count As Short = 0

        ' Matching on surgery_date rather than surgery number lists together the follow-ups of
        ' every surgery this patient had on that date.
        sql = "select a.*,b.ICD_Description from mr_followup_hdr a,ICD_Code_Master b where a.MR_no=@MR_NO and a.surgery_date=@surgery_date and a.SURGERY_CODE=b.ICD_Code and b.ICD_TYPE_CODE='T'"
        If ConSNC.State = 0 Then
            ConSNC.Open()
        End If

        cmd = New SqlCommand(sql, ConSNC)
        cmd.Parameters.AddWithValue("@MR_NO", TxtMrNo.Text.Trim)
        cmd.Parameters.AddWithValue("@SURGERY_DATE", TxtSurDate.Text).DbType = DbType.Date
        dr = cmd.ExecuteReader

        If dr.HasRows = True Then
            DgvPreVisit.Rows.Clear()
            Dim Row(5) As String
            While dr.Read
                Row = New String() {dr("OPNO"), dr("VISITDATE"), dr("Eye"), dr("SURGERY_CODE"), dr("ICD_Description"), dr("SURGERY_DATE")}
                DgvPreVisit.Rows.Add(Row)
            End While
            BtnSave.Enabled = True
            GroupBox5.Visible = True
            DgvPreVisit.Visible = True
            DgvPreVisit.Focus()
        Else
            ' With no earlier follow-up, Save is disabled, because an update needs a row picked in
            ' DgvPreVisit.
            MessageBox.Show("No any follow-up visit details!", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            dr.Close()
            cmd.Dispose()
            ConSNC.Close()
            dr = Nothing
            cmd = Nothing
            BtnSave.Enabled = False
            TxtMrNo.Focus()
            Exit Sub
        End If
        dr.Close()
        cmd.Dispose()
        ConSNC.Close()
        dr = Nothing
        cmd = Nothing
    End Sub


    ''' <summary>
    ''' Hides the earlier-visit panel and returns to the surgery grid. DgvPreVisit keeps its rows.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        GroupBox5.Visible = False
        DgvSurgery.Focus()
    End Sub
    ''' <summary>
    ''' Fills DgvPreVisit with only the OPNO and visit date for the same MR number and surgery date,
    ''' without the ICD join that GetPreVisitDetails uses.
    ''' </summary>
    Private Sub GetPreVisitData()
        Dim SqlStr As String
        Dim cmd As SqlCommand
        Dim dr As SqlDataReader
        Dim Count As Short = 0

        SqlStr = "select * from mr_followup_hdr where MR_no=@MR_NO and surgery_date=@surgery_date"
        If ConSNC.State = 0 Then
            ConSNC.Open()
        End If

        cmd = New SqlCommand(SqlStr, ConSNC)
        cmd.Parameters.AddWithValue("@MR_NO", TxtMrNo.Text.Trim)
        cmd.Parameters.AddWithValue("@SURGERY_DATE", TxtSurDate.Text).DbType = DbType.Date
        dr = cmd.ExecuteReader

        If dr.HasRows = True Then
            DgvPreVisit.Rows.Clear()
            Dim Row(1) As String
            While dr.Read
                Row = New String() {dr("OPNO"), dr("VISITDATE")}
                DgvPreVisit.Rows.Add(Row)

            End While
            BtnSave.Enabled = True
            GroupBox5.Visible = True
            DgvPreVisit.Visible = True
            DgvPreVisit.Focus()
        Else
            MessageBox.Show("No any follow-up visit !", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            dr.Close()
            cmd.Dispose()
            ConSNC.Close()
            dr = Nothing
            cmd = Nothing
            BtnSave.Enabled = False
            TxtMrNo.Focus()
            Exit Sub
        End If
        dr.Close()
        cmd.Dispose()
        ConSNC.Close()
        dr = Nothing
        cmd = Nothing
    End Sub
    Private Sub DgvPreVisit_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DgvPreVisit.SelectionChanged
    End Sub
    ''' <summary>
    ''' Rewrites the follow-up picked in DgvPreVisit inside one transaction. The batch updates the
    ''' header by OPNO, deletes all of its detail rows and inserts the current grid rows.
    ''' DgvCompDetail is therefore the complete new set, and a complication removed from the grid is
    ''' gone after saving. Afterwards only Cancel runs, so the form waits idle for New or Edit.
    ''' </summary>
    Private Sub UpdateFollowupEntry()
        Dim SqlStr As String
        Dim cmd As New SqlCommand
        Dim trans As SqlTransaction
        Try
            cmd.Connection = ConSNC
            If ConSNC.State = 0 Then
                ConSNC.Open()
            End If
            trans = ConSNC.BeginTransaction
            cmd.Transaction = trans

            SqlStr = "DECLARE @SurgNo numeric(18, 0) "
            ' The surgery number is resolved in SQL within the same batch, whereas
            ' SaveFollowupEntry fetches it in a separate call first.
            SqlStr = SqlStr & "SET @SurgNo=(Select surgery_no FROM OT_SURGERY_HDR WHERE MR_NO=@MR_NO AND IPA_NO=@SEL_IPA_NO) "
            SqlStr = SqlStr & "Update mr_followup_hdr "
            SqlStr = SqlStr & "set SURGERY_CODE=@SURGERY_CODE,SURGERY_TYPE='T',SURGERY_NO=@SurgNo,SURGERY_DATE=@SURGERY_DATE,EYE=@EYE,sysdate=getdate(),WEARING_GLASSES="
            ' The glasses flag is written into the SQL as a literal '1' or '0' instead of a
            ' parameter, so WGlass is not used here.
            If ChkGlass.Checked = True Then
                SqlStr = SqlStr & "'1'"
            Else
                SqlStr = SqlStr & "'0'"
            End If

            SqlStr = SqlStr & ",L_VISION_UNAIDED=@L_VISION_UNAIDED,R_VISION_UNAIDED=@R_VISION_UNAIDED,L_SPH=@L_SPH"
            SqlStr = SqlStr & ",R_SPH=@R_SPH,L_CYL=@L_CYL,R_CYL=@R_CYL,L_AXIS=@L_AXIS,R_AXIS=@R_AXIS"
            SqlStr = SqlStr & ",L_VA=@L_VA,R_VA=@R_VA,L_VISION_PH=@L_VISION_PH,R_VISION_PH=@R_VISION_PH"
            SqlStr = SqlStr & ",ASTHIGMATISM=@ASTHIGMATISM,REMARKSVA=@REMARKSVA,VISITDATE=@VISITDATE,IPA_NO=@IPA_NO,User_Code=@USER_CODE where OPNO=@UPD_OPNO"
            ' Deleting before the reinserts below keeps the detail set from doubling each time a
            ' visit is updated.
            SqlStr = SqlStr & " Delete from MR_FOLLOWUP_DTL where opno=@UPD_OPNO"
            cmd.Parameters.AddWithValue("@MR_NO", Trim(TxtMrNo.Text))
            cmd.Parameters.AddWithValue("@SEL_IPA_NO", TxtIpaNo.Text)
            cmd.Parameters.AddWithValue("@SURGERY_CODE", TxtIcdCode.Text)
            cmd.Parameters.AddWithValue("@EYE", TxtEye.Text)
            cmd.Parameters.AddWithValue("@L_VISION_UNAIDED", CmbPresentingVALE.Text)
            cmd.Parameters.AddWithValue("@R_VISION_UNAIDED", CmbPresentingVARE.Text)
            cmd.Parameters.AddWithValue("@L_SPH", CmbSphLE.Text)
            cmd.Parameters.AddWithValue("@R_SPH", CmbSphRE.Text)
            cmd.Parameters.AddWithValue("@L_CYL", CmbCylLE.Text)
            cmd.Parameters.AddWithValue("@R_CYL", CmbCylRE.Text)
            cmd.Parameters.AddWithValue("@L_AXIS", CmbAxisLE.Text)
            cmd.Parameters.AddWithValue("@R_AXIS", CmbAxisRE.Text)
            cmd.Parameters.AddWithValue("@L_VA", CmbBCVALE.Text)
            cmd.Parameters.AddWithValue("@R_VA", CmbBCVARE.Text)
            cmd.Parameters.AddWithValue("@L_VISION_PH", CmbPHVALE.Text)
            cmd.Parameters.AddWithValue("@R_VISION_PH", CmbPHVARE.Text)
            cmd.Parameters.AddWithValue("@ASTHIGMATISM", TxtAstigmatism.Text)
            cmd.Parameters.AddWithValue("@REMARKSVA", TxtRemark.Text)
            cmd.Parameters.AddWithValue("@IPA_NO", Trim(TxtIpaNo.Text))
            cmd.Parameters.AddWithValue("@USER_CODE", Convert.ToString(USERCODE))
            ' The visit to update is taken from the current row of DgvPreVisit at the moment Save
            ' is pressed.
            cmd.Parameters.AddWithValue("@UPD_OPNO", Convert.ToString(DgvPreVisit.CurrentRow.Cells.Item(0).Value))
            For i As Integer = 0 To DgvCompDetail.RowCount - 1
                ' Reinserted rows use @UPD_OPNO so they attach to the same header, with parameters
                ' numbered as in SaveFollowupEntry.
                SqlStr = SqlStr & " INSERT INTO mr_followup_dtl(OPNO,MR_NO,COMPLICATION_CODE,REMARKS) VALUES(@UPD_OPNO,@MR_NO,@COMP_CODE" & i & ",@COMP_REMARK" & i & ") "
                cmd.Parameters.AddWithValue("@COMP_CODE" & i, Convert.ToString(DgvCompDetail.Rows(i).Cells(3).Value))
                cmd.Parameters.AddWithValue("@COMP_REMARK" & i, Convert.ToString(DgvCompDetail.Rows(i).Cells(2).Value))
            Next
            cmd.Parameters.AddWithValue("@SURGERY_DATE", TxtSurDate.Text).DbType = DbType.Date

            cmd.Parameters.AddWithValue("@VISITDATE", DtpFUPVisit.Value.ToShortDateString).DbType = DbType.Date
            cmd.CommandText = SqlStr
            cmd.ExecuteNonQuery()
            trans.Commit()
            MessageBox.Show("Record Updated Successfully", "Updated !", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            trans.Rollback()
            MessageBox.Show(ex.Message & ex.GetHashCode, "Updating Error !", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ConSNC.Close()
        cmd = Nothing
        trans = Nothing
        BtnCancel.PerformClick()
    End Sub


    ''' <summary>
    ''' In edit mode a double-click does what Tab or F8 does: it lists earlier follow-ups for the
    ''' selected surgery.
    ''' </summary>
    Private Sub DgvSurgery_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DgvSurgery.DoubleClick
        If EditMode = True And DgvSurgery.RowCount >= 1 Then
            GetPreVisitDetails()
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' In edit mode, double-clicking an earlier visit loads it through BtnPreDetails.
    ''' </summary>
    Private Sub DgvPreVisit_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DgvPreVisit.DoubleClick
        If EditMode = True And DgvPreVisit.RowCount >= 1 Then
            BtnPreDetails.PerformClick()

        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Tab or F8 loads the selected visit and moves focus to the glasses box. Escape closes the
    ''' list and returns to the surgery grid. All three keys act only in edit mode.
    ''' </summary>
    Private Sub DgvPreVisit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DgvPreVisit.KeyDown
        If e.KeyValue = Keys.Tab Then
            If EditMode = True Then
                BtnPreDetails.PerformClick()
                ChkGlass.Focus()
            Else
                Exit Sub
            End If

        ElseIf e.KeyValue = Keys.F8 And DgvPreVisit.RowCount >= 1 Then
            If EditMode = True Then
                BtnPreDetails.PerformClick()
                ChkGlass.Focus()

            Else
                Exit Sub
            End If
        ElseIf e.KeyValue = Keys.Escape Then
            If EditMode = True Then
                Button1.PerformClick()
                DgvSurgery.Focus()
            Else
                Exit Sub
            End If

        Else
            Exit Sub
        End If
    End Sub

    Private Sub DgvSurgery_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles DgvSurgery.Leave
    End Sub

    ''' <summary>
    ''' Leaving a filled MR box runs the lookup as well, so tabbing out works like pressing Enter.
    ''' After an Enter lookup, moving focus to DgvSurgery also raises this event, which refills the
    ''' grid while the header boxes keep their values.
    ''' </summary>
    Private Sub TxtMrNo_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtMrNo.Leave
        If Trim(TxtMrNo.Text) <> "" Then
            If EditMode = False Then
                GetPatientDetails()
            End If
            If EditMode = True Then
                GetPatientDetails()
            End If
        End If
    End Sub


End Class
