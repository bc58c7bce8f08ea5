' Code-behind for the patient registration and eyeglass order form. It fills the prescription
' drop-downs from the optical database. Pressing the qualifying key in the registration number box
' runs this chain: txtregno, then CHECK_REGNO_DUPLICACY, then TxtRegNo_Return, which copies the
' patient's details from a second connection and unlocks the detail panel. The save button runs a
' fixed sequence of checks and stops at the first failure, putting focus on the offending control.
' Only after every check passes and the user confirms does it recalculate amounts and call
' STOREUPDATE. The SQL text is shared between several of these methods.
#Region "IMPORTS"
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Drawing
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
#End Region


Partial Public Class Patient_Registration

    ''' <summary>
    ''' Fills every sphere, cylinder, axis and vision combo for both eyes. Items are appended
    ''' without first clearing the lists, so each call adds another copy of every value.
    ''' </summary>
    Private Sub LoadRightLeftEye()
        Try
            Dim SQL As String
            Dim da As SqlDataAdapter
            ' One DataSet is reused for all four queries. ds.Clear removes the rows of every table
            ' but keeps each table's columns. The CYL query therefore fills the same SPHCYL_MASTER
            ' table, which still has its SPH_NO column, and the loop reads only CYL_NO.
            Dim ds = New DataSet("SPH_MASTER")
            'GET SPH
            SQL = "SELECT DISTINCT SPH_NO FROM SPHCYL_MASTER"
            da = New SqlDataAdapter(SQL, ConOptical)
            ds.Clear()
            da.Fill(ds, "SPHCYL_MASTER")
            ' The same distinct sphere list feeds both distance and near combos of each eye, so
            ' the four lists always hold identical values.
            For i As Integer = 0 To ds.Tables("SPHCYL_MASTER").Rows.Count - 1
                CmbREDisSph.Items.Add(Trim(ds.Tables("SPHCYL_MASTER").Rows(i)("SPH_NO").ToString))
                CmbRENearSph.Items.Add(Trim(ds.Tables("SPHCYL_MASTER").Rows(i)("SPH_NO").ToString))

                CmbLEDisSph.Items.Add(Trim(ds.Tables("SPHCYL_MASTER").Rows(i)("SPH_NO").ToString))
                CmbLENearSph.Items.Add(Trim(ds.Tables("SPHCYL_MASTER").Rows(i)("SPH_NO").ToString))
            Next

            'GET CYL
            SQL = "SELECT DISTINCT CYL_NO FROM SPHCYL_MASTER WHERE CYL_NO IS NOT NULL"
            da = New SqlDataAdapter(SQL, ConOptical)
            ds.Clear()
            da.Fill(ds, "SPHCYL_MASTER")
            For i As Integer = 0 To ds.Tables("SPHCYL_MASTER").Rows.Count - 1
                CmbRECyl.Items.Add(Trim(ds.Tables("SPHCYL_MASTER").Rows(i)("CYL_NO").ToString))
                CmbLECyl.Items.Add(Trim(ds.Tables("SPHCYL_MASTER").Rows(i)("CYL_NO").ToString))
            Next

            ' GET AXIS
            SQL = "SELECT AXIS FROM AXIS_MASTER"
            da = New SqlDataAdapter(SQL, ConOptical)
            ds.Clear()
            da.Fill(ds, "AXIS_MASTER")
            For i As Integer = 0 To ds.Tables("AXIS_MASTER").Rows.Count - 1
                CmbREAxis.Items.Add(Trim(ds.Tables("AXIS_MASTER").Rows(i)("AXIS").ToString))
                CmbLEAxis.Items.Add(Trim(ds.Tables("AXIS_MASTER").Rows(i)("AXIS").ToString))
            Next

            'GET VISION
            SQL = "SELECT Vision FROM Vision_Master"
            da = New SqlDataAdapter(SQL, ConOptical)
            ds.Clear()
            da.Fill(ds, "Vision_Master")
            For i As Integer = 0 To ds.Tables("Vision_Master").Rows.Count - 1
                CmbREDisVision.Items.Add(Trim(ds.Tables("Vision_Master").Rows(i)("Vision").ToString))
                CmbRENearVision.Items.Add(Trim(ds.Tables("Vision_Master").Rows(i)("Vision").ToString))

                CmbLEDisVision.Items.Add(Trim(ds.Tables("Vision_Master").Rows(i)("Vision").ToString))
                CmbLENearVision.Items.Add(Trim(ds.Tables("Vision_Master").Rows(i)("Vision").ToString))
            Next
        Catch ex As Exception
            ' Any failing query shows its message and skips every later list, so the combos after
            ' the failed step stay empty.
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Runs on each keystroke in the registration number box. The lookup only runs when the key's
    ''' hash code equals 851981, and only with a shop chosen and a non-blank number.
    ''' </summary>
    Private Sub Txt_RegNo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_RegNo.KeyPress
        Dim I As Integer
        I = e.KeyChar.GetHashCode
        If I = 851981 Then
            If CmbOpticalShop.Text.Trim = "" Then
                MessageBox.Show("Plz. Select Optical Shop Name !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                CmbOpticalShop.Focus()
                Exit Sub
            End If
            If Txt_RegNo.Text.Trim = "" Then
                MessageBox.Show("Blank Reg. No. not allowed !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Txt_RegNo.Focus()
                Exit Sub
            End If
            ' The order number is cleared before the lookup so that no order number from an
            ' earlier patient stays on screen.
            TxtOrderNo.Clear()
            Call txtregno()
        End If
        ' This grade toggle runs on every key, not just the qualifying one. OPD disables grade and
        ' FOLLOW_UP enables it. Any other type disables it only when PTS_GROUPCODE is "1";
        ' otherwise the grade box keeps its current state.
        If CmbPatientType.Text = "OPD" Then
            CmbGrade.Enabled = False
        ElseIf CmbPatientType.Text = "FOLLOW_UP" Then
            CmbGrade.Enabled = True
        ElseIf PTS_GROUPCODE = "1" Then
            CmbGrade.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' After the lookup, Save is enabled only if a patient name was filled in. TxtRegNo_Return
    ''' clears the name when no patient matches, so an unknown number leaves Save disabled.
    ''' </summary>
    Private Sub txtregno()
        If Txt_RegNo.Text = "" Then Exit Sub
        Call CHECK_REGNO_DUPLICACY()
        If Txt_PName.Text = "" Then
            Btn_Save.Enabled = False
        Else
            Btn_Save.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' SQL is not declared here, so this assignment writes the variable shared with the other
    ''' methods in this chain.
    ''' </summary>
    Private Sub CHECK_REGNO_DUPLICACY()
        SQL = "SELECT REG_NO FROM OPTICAL_SHOP WHERE REG_NO=@RegNo AND ORDER_DATE=@OrderDate"
        Dim da As SqlDataAdapter
        Dim ds As DataSet
        da = New SqlDataAdapter(SQL, ConOptical)
        da.SelectCommand.Parameters.AddWithValue("@RegNo", Trim(Txt_RegNo.Text))
        ' The order date is sent as MM/dd/yyyy text, not as a date value. Only orders with this
        ' number on the selected calendar day count as duplicates.
        da.SelectCommand.Parameters.AddWithValue("@OrderDate", DTP1.Value.Date.ToString("MM/dd/yyyy"))
        ds = New DataSet
        da.Fill(ds, "OPTICAL_SHOP")
        If ds.Tables("OPTICAL_SHOP").Rows.Count <> 0 Then
            ' Answering No resets the number box and the form and stops the chain. Answering Yes,
            ' or finding no match, goes on to the patient lookup.
            If MessageBox.Show("You Want to Enter Duplicate RegNo.", "Duplicate Reg. No.", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then
                Txt_RegNo.Clear()
                Txt_RegNo.Enabled = True
                Txt_RegNo.Focus()
                ClearControlData()
                CLEAR_COMBO()
                Exit Sub
            End If
        End If
        '-----------------------------------------------------------------------------------
        Call TxtRegNo_Return()
        ' CLEAR_COMBO runs after the patient fields are filled and before the prescription details
        ' are loaded. Its position decides which values survive into GlassPrescriptionDetail.
        Call CLEAR_COMBO()
        ''-----------------------------------------------------------------------------------
        Call GlassPrescriptionDetail()
    End Sub

    Private Sub TxtRegNo_Return()
        ' Patient data comes from ConSNC, not ConOptical. Because all three joins are inner joins,
        ' a patient whose taluk, state or district code has no match returns zero rows and is
        ' treated as not found. POLICE_STATION is read back as CELL_NO.
        SQL = "SELECT PATIENT_REGISTRATION_MASTER.MR_NO, PATIENT_REGISTRATION_MASTER.PATIENT_NAME, PATIENT_REGISTRATION_MASTER.NEXT_OF_KIN,PATIENT_REGISTRATION_MASTER.DATE_OF_BIRTH, PATIENT_REGISTRATION_MASTER.SEX, PATIENT_REGISTRATION_MASTER.DOOR,TALUK_MASTER.TALUK_NAME, STATE_MASTER.STATE_NAME, DISTRICT_MASTER.DISTRICT_NAME,PATIENT_REGISTRATION_MASTER.POLICE_STATION AS CELL_NO FROM PATIENT_REGISTRATION_MASTER INNER JOIN TALUK_MASTER ON PATIENT_REGISTRATION_MASTER.TALUK = TALUK_MASTER.TALUK_CODE INNER JOIN STATE_MASTER ON PATIENT_REGISTRATION_MASTER.STATE = STATE_MASTER.STATE_CODE INNER JOIN DISTRICT_MASTER ON TALUK_MASTER.DISTRICT_CODE = DISTRICT_MASTER.DISTRICT_CODE WHERE PATIENT_REGISTRATION_MASTER.MR_NO =@MrNo"
        Dim da As SqlDataAdapter
        Dim ds As DataSet
        da = New SqlDataAdapter(SQL, ConSNC)
        da.SelectCommand.Parameters.AddWithValue("@MrNo", Trim(Txt_RegNo.Text))
        ds = New DataSet
        ds.Clear()
        ' The form is cleared before Fill, so a failed lookup never leaves the previous patient's
        ' details showing.
        Call ClearControlData()
        da.Fill(ds, "PATIENT_REGISTRATION_MASTER")
        If ds.Tables("PATIENT_REGISTRATION_MASTER").Rows.Count = 0 Then
            Txt_PName.Clear()
            Txt_FName.Clear()
            Txt_Age.Clear()
            Txt_Sex.Clear()
            CmbDistrict.Text = ""
            Txt_VP.Clear()
            LblCellNo.Text = ""
            Txt_RegNo.Focus()
            Exit Sub
        Else
            ' These columns are assigned directly, and a DBNull in any of them raises a conversion
            ' exception. DOOR and CELL_NO go through ToString instead, so a null there becomes an
            ' empty string.
            Txt_RegNo.Text = ds.Tables("PATIENT_REGISTRATION_MASTER").Rows(0)("MR_NO")
            Txt_PName.Text = ds.Tables("PATIENT_REGISTRATION_MASTER").Rows(0)("PATIENT_NAME")
            Txt_FName.Text = ds.Tables("PATIENT_REGISTRATION_MASTER").Rows(0)("NEXT_OF_KIN")
            ' Age is the difference of calendar years, less one when this year's birthday is
            ' still to come.
            Dim dob As Date = CDate(ds.Tables("PATIENT_REGISTRATION_MASTER").Rows(0)("DATE_OF_BIRTH"))
            Dim age As Integer = Date.Today.Year - dob.Year
            ' For a 29 February birthday, AddYears in a non-leap year lands on 28 February. The
            ' birthday therefore counts as reached on that day.
            If dob.AddYears(age) > Date.Today Then age -= 1
            Txt_Age.Text = age
            Txt_Sex.Text = ds.Tables("PATIENT_REGISTRATION_MASTER").Rows(0)("SEX")
            CmbTaluk.Text = ds.Tables("PATIENT_REGISTRATION_MASTER").Rows(0)("TALUK_NAME")
            CmbDistrict.Text = ds.Tables("PATIENT_REGISTRATION_MASTER").Rows(0)("DISTRICT_NAME")
            Txt_State.Text = ds.Tables("PATIENT_REGISTRATION_MASTER").Rows(0)("STATE_NAME")
            Txt_VP.Text = ds.Tables("PATIENT_REGISTRATION_MASTER").Rows(0)("DOOR").ToString.Trim
            LblCellNo.Text = ds.Tables("PATIENT_REGISTRATION_MASTER").Rows(0)("CELL_NO").ToString.Trim
            ' Once a patient is found, the number box and top panel are locked and the detail
            ' panel is opened. The patient cannot be switched without resetting the form.
            Txt_RegNo.Enabled = False
            PnlDetail.Enabled = True
            PnlTop.Enabled = False
            Cmb_fitted.Focus()
        End If
    End Sub


    ''' <summary>
    ''' Each tick rewrites the displayed time and date in the current culture's format.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Txt_CTime.Text = TimeOfDay
        Txt_CDate.Text = Date.Today
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Close()
    End Sub

    ''' <summary>
    ''' A blank prepaid amount becomes 0 before recalculating, so the field always holds a number
    ''' after leaving it. Any error is shown in a message box instead of escaping the handler.
    ''' </summary>
    Private Sub Txt_pa_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPrepaidAmount.LostFocus
        Try
            If TxtPrepaidAmount.Text = "" Then TxtPrepaidAmount.Text = 0
            AmountCalculation()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Checks run in a fixed order, and the first failure focuses its control and exits. This
    ''' handler has no Try block, so non-numeric amount text makes CInt or CDbl raise an exception
    ''' out of it.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Save.Click

        If Trim(CmbOpticalShop.Text) = "" Then
            MessageBox.Show("Please Select Optical Shop", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CmbOpticalShop.Focus()
            Exit Sub
        End If
        If Trim(CmbPatientType.Text) = "" Then
            MessageBox.Show("Please Select Patient Type", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CmbPatientType.Focus()
            Exit Sub
        End If
        If Trim(Cmb_fitted.Text) = "" Then
            MessageBox.Show("Please Select Fitted(Yes/No)", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Cmb_fitted.Focus()
            Exit Sub
        End If
        If Trim(CmbPaymentCategory.Text) = "" Then
            MessageBox.Show("Please Select Payment Category !", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CmbPaymentCategory.Focus()
            Exit Sub
        End If
        If Txt_Sex.Text.Trim = "" Then
            MessageBox.Show("Please Enter Sex", "?", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Txt_Sex.Focus()
            Exit Sub
        End If
        If Trim(Txt_VP.Text) = "" Then
            MessageBox.Show("Enter Villege Post", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Txt_VP.Focus()
            Exit Sub
        End If
        If Trim(CmbDistrict.Text) = "" Then
            MessageBox.Show("Plz Enter District", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CmbDistrict.Focus()
            Exit Sub
        End If

        If Trim(Txt_State.Text) = "" Then
            MessageBox.Show("Plz Enter State", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Txt_State.Focus()
            Exit Sub
        End If

        ' The prepaid amount must not exceed the actual amount.
        If CInt(TxtActualAmount.Text.Trim) < CInt(TxtPrepaidAmount.Text.Trim) Then
            MessageBox.Show("Prepaid Amount is more to NetAmount", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtPrepaidAmount.Focus()
            Exit Sub
        End If

        ' "/" yields a Double, so odd totals need more than half rounded down. With an actual
        ' amount of 1001 the limit is 500.5: 500 is rejected and 501 passes. With 1000, a prepaid
        ' amount of 500 passes.
        If CInt(TxtPrepaidAmount.Text.Trim) < (CInt(TxtActualAmount.Text.Trim) / 2) Then
            MessageBox.Show("Prepaid Amount is Less to half of Net Amount not allowed !" & vbCrLf & _
                              "         Prepaid Amount<(NetAmount/2) not allowed...", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TxtPrepaidAmount.Focus()
            Exit Sub
        End If
        ' A fitted order must be paid in full, so prepaid must equal actual.
        If Cmb_fitted.Text = "Yes" Then
            If Not CInt(TxtActualAmount.Text.Trim) = CInt(TxtPrepaidAmount.Text.Trim) Then
                MessageBox.Show("Prapaid Amount not equal to Net Amount", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                TxtPrepaidAmount.Focus()
                Exit Sub
            End If
        End If
        If CmbPatientType.Text = "FOLLOW_UP" Then
            If CmbGrade.Text = "" Then
                MessageBox.Show("Please Select Grade !", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                CmbGrade.Focus()
                Exit Sub
            End If
            If Trim(Txt_IPANo.Text) = "" Then
                MessageBox.Show("Please Enter IPA No.", "IPA NO", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Txt_IPANo.Focus()
                Exit Sub
            End If
        End If
        ' For PTS_GROUPCODE "1" a blank registration number is allowed. That is the same group for
        ' which GET_SER_NO runs before saving.
        If PTS_GROUPCODE = "1" Then

        Else
            If Txt_RegNo.Text = "" Then
                MessageBox.Show("Please Enter Reg. No.", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Txt_RegNo.Focus()
                Exit Sub
            End If
        End If
        ' Both FREE and SUBSIDY payments require an authority. Other categories skip this check.
        If CmbPaymentCategory.Text = "FREE" Then
            If CmbAuthority.Text = "" Then
                MessageBox.Show("Please Select Authority", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                CmbAuthority.Focus()
                Exit Sub
            End If
        End If
        If CmbPaymentCategory.Text = "SUBSIDY" Then
            If CmbAuthority.Text = "" Then
                MessageBox.Show("Please Select Authority", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                CmbAuthority.Focus()
                Exit Sub
            End If
        End If
        If Cmb_fitted.Text = "Yes" Then
            If CmbFitted.Text = "" Then
                MessageBox.Show("Please Select Fitted Type", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                CmbFitted.Focus()
                Exit Sub
            End If
        ElseIf Cmb_fitted.Text = "No" Then
            ' With Fitted No, a glass or a frame must be chosen. If a glass is chosen, at least
            ' one of the six sphere or cylinder fields must be filled. Axis and vision are not
            ' counted here.
            If CmbGlass.Text = "" And CmbFrame.Text = "" Then
                MessageBox.Show("Please Select Glass or Frame Type", "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                If Trim(CmbGlass.Text) <> "" Then
                    If Trim(CmbREDisSph.Text) = "" Then
                        If Trim(CmbRENearSph.Text) = "" Then
                            If Trim(CmbRECyl.Text) = "" Then
                                If Trim(CmbLEDisSph.Text) = "" Then
                                    If Trim(CmbLENearSph.Text) = "" Then
                                        If Trim(CmbLECyl.Text) = "" Then
                                            MessageBox.Show("Blank Glass Numbers not allowed", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                            Exit Sub
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        ' VB's And evaluates every operand, so the amount text is converted even when no glass is
        ' chosen. A glass with any right-eye power filled must have a non-zero right-eye amount.
        If Trim(CmbGlass.Text) <> "" And (Trim(CmbREDisSph.Text) <> "" Or Trim(CmbRENearSph.Text) <> "" Or Trim(CmbRECyl.Text) <> "") And CDbl(TxtRightEyeGlassAmount.Text) = 0 Then
            MessageBox.Show("Invalid Right Eye Glass Number" & vbCrLf & "Right Eye Glass Amount 0 is not valid", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CmbREDisSph.Focus()
            Exit Sub
        End If
        ' Same rule for the left eye, checked against the left-eye amount.
        If Trim(CmbGlass.Text) <> "" And (Trim(CmbLEDisSph.Text) <> "" Or Trim(CmbLENearSph.Text) <> "" Or Trim(CmbLECyl.Text) <> "") And CDbl(TxtLeftEyeGlassAmount.Text) = 0 Then
            MessageBox.Show("Invalid Left Eye Glass Number" & vbCrLf & "Left Eye Glass Amount 0 is not valid", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CmbLEDisSph.Focus()
            Exit Sub
        End If
        ' All four vision fields are skipped only when Fitted is No and no glass is chosen. A
        ' fitted order needs them even without a glass.
        If Trim(Cmb_fitted.Text) = "No" And Trim(CmbGlass.Text) = "" Then
        Else
            If Trim(CmbREDisVision.Text) = "" Then
                MessageBox.Show("' Empty Vision not allowed '", "Enter Vison", MessageBoxButtons.OK, MessageBoxIcon.Error)
                CmbREDisVision.Focus()
                Exit Sub
            End If

            If Trim(CmbRENearVision.Text) = "" Then
                MessageBox.Show("' Empty Vision not allowed '", "Enter Vison", MessageBoxButtons.OK, MessageBoxIcon.Error)
                CmbRENearVision.Focus()
                Exit Sub
            End If
            If Trim(CmbLEDisVision.Text) = "" Then
                MessageBox.Show("' Empty Vision not allowed '", "Enter Vison", MessageBoxButtons.OK, MessageBoxIcon.Error)
                CmbLEDisVision.Focus()
                Exit Sub
            End If
            If Trim(CmbLENearVision.Text) = "" Then
                MessageBox.Show("' Empty Vision not allowed '", "Enter Vison", MessageBoxButtons.OK, MessageBoxIcon.Error)
                CmbLENearVision.Focus()
                Exit Sub
            End If
        End If

        'to check eyeglass duplicacy for follow up type
        If Trim(CmbPatientType.Text) = "FOLLOW_UP" Then
            ' A follow-up is blocked if another order has the same registration and IPA numbers.
            ' Refunded and cancelled orders are excluded. Under SQL's three-valued logic, rows
            ' whose OD is NULL also fail this NOT test and are not counted.
            SQL = "SELECT * FROM OPTICAL_SHOP WHERE REG_NO=@RegNo AND IPA_NO=@IpaNo AND NOT (OD='REFUND' OR OD='CANCEL')"
            Dim da As SqlDataAdapter
            Dim ds As DataSet
            da = New SqlDataAdapter(SQL, ConOptical)
            da.SelectCommand.Parameters.AddWithValue("@RegNo", Trim(Txt_RegNo.Text))
            da.SelectCommand.Parameters.AddWithValue("@IpaNo", Trim(Txt_IPANo.Text))
            ds = New DataSet
            da.Fill(ds, "OPTICAL_SHOP")
            If ds.Tables("OPTICAL_SHOP").Rows.Count <> 0 Then
                MessageBox.Show(Txt_PName.Text & " " & "Already Founded EyeGlass", "Error !", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        End If

        If MessageBox.Show("You Want to Save Record", "Save Alert", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        ' The serial number is fetched only after confirmation, and only for group "1". Amounts
        ' are recalculated right before STOREUPDATE so it stores the current totals.
        If PTS_GROUPCODE = "1" Then GET_SER_NO()
        Call AmountCalculation()
        Call STOREUPDATE()

    End Sub


End Class
