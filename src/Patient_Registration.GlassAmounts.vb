' Works out the spectacle charges on a patient registration form. The fitted choice switches
' between two panels of charges. The glass type and the sphere and cylinder combos drive a per-eye
' lookup of amounts in the in-memory table DTGlassAmount. Leaving any prescription or vision combo
' checks its text against the list and then reprices both eyes. Each eye method keeps its result
' in a shared field, rebuilds the combined glass amount and its tax from both fields, and ends
' with AmountCalculation; choosing a glass type also reads HSNCode from Glass_Master and a tax
' rate from the combo's selected value.
Imports ITDepartment.Module1
Imports System.Data.SqlClient
Partial Public Class Patient_Registration
    Inherits System.Windows.Forms.Form

    '-------------------------------------------------for fitted tab------------------------------
    '+++++++FOR FITTED TAB EVENTS+++++++++++++++++
    Private Sub Cmb_fitted_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_fitted.SelectedIndexChanged
        ' Every amount box is zeroed first, so switching modes never carries totals over from the
        ' other mode, and AmountCalculation at the end recomputes from this cleared state.
        TxtActualAmount.Text = 0
        TxtPrepaidAmount.Text = 0
        TxtBalanceAmount.Text = 0
        TxtTotalAmount.Text = 0
        TxtRightEyeGlassAmount.Text = 0
        TxtLeftEyeGlassAmount.Text = 0
        ' Yes selects the fitted charge: glass, frame and other charges are cleared and Panel2 is
        ' locked while Panel3 opens. Any other value, blank included, does the reverse and clears
        ' CmbFitted, which is a different control from Cmb_fitted.
        If Cmb_fitted.Text = "Yes" Then
            TxtOtherChargeAmont.Text = 0
            CmbGlass.Text = ""
            CmbFrame.Text = ""
            TxtFrameAmount.Text = 0
            TxtGlassAmount.Text = 0
            Panel2.Enabled = False
            Panel3.Enabled = True
        Else
            CmbFitted.Text = ""
            TxtFittedAmount.Text = 0
            Panel3.Enabled = False
            Panel2.Enabled = True
        End If
        AmountCalculation()
    End Sub
    '------------TO CHECK VALUE FROM COMBO BOX-----------------
    Private Sub cmbrds_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbREDisSph.LostFocus
        ' Leaving the right distance sphere checks it and reprices both eyes through
        ' CHECK_COMBO_VALUE.
        CHECK_COMBO_VALUE(CmbREDisSph)
    End Sub

    Private Sub GET_GLASSAMOUNT_RIGHTEYE()
        Try
            ' A blank glass type zeroes this eye and the combined glass amount, then returns at
            ' once, before the tax box and AmountCalculation are reached.
            If Trim(CmbGlass.Text) = "" Then
                TxtRightEyeGlassAmount.Text = 0
                TxtGlassAmount.Text = 0
                Exit Sub
            End If
            ' The branch depends on which of distance sphere, near sphere and cylinder are filled.
            ' Each branch filters DTGlassAmount on GLASS_TYPE plus one key column and sums one
            ' amount column. Sphere with cylinder keys on SPHCYL_NO, and a filled near sphere
            ' selects a bifocal column except when it stands alone.
            If Trim(CmbREDisSph.Text) <> "" And Trim(CmbRENearSph.Text) <> "" And Trim(CmbRECyl.Text) <> "" Then
                ' SPHCYL_NO is keyed by magnitude: the first character of each value is replaced
                ' with "+" before conversion. So "-1.50" with "-0.75" gives 1.5 + 0.75 = 2.25 and
                ' the filter reads SPHCYL_NO='2.25'; a whole result such as 2 is written without
                ' decimals.
                SQL = "GLASS_TYPE='" & CmbGlass.Text.Trim & "' AND SPHCYL_NO='" & CDbl(Trim(CmbREDisSph.Text).Remove(0, 1).Insert(0, "+")) + CDbl(Trim(CmbRECyl.Text).Remove(0, 1).Insert(0, "+")) & "'"
                ' SQL is reused to hold the result; when no row matches, SUM gives DBNull, whose
                ' text is empty.
                SQL = DTGlassAmount.Compute("SUM(COMPOUND_BIFOCAL_AMOUNT)", SQL).ToString

            ElseIf Trim(CmbREDisSph.Text) <> "" And Trim(CmbRENearSph.Text) <> "" And Trim(CmbRECyl.Text) = "" Then
                SQL = "GLASS_TYPE='" & CmbGlass.Text.Trim & "' AND SPH_NO='" & Trim(CmbREDisSph.Text) & "'"
                SQL = DTGlassAmount.Compute("SUM(SPH_BIFOCAL_AMOUNT)", SQL).ToString
            ElseIf Trim(CmbREDisSph.Text) = "" And Trim(CmbRENearSph.Text) <> "" And Trim(CmbRECyl.Text) <> "" Then
                ' Near sphere with cylinder but no distance sphere is priced as a bifocal by
                ' cylinder alone, and the near value is not part of the key.
                SQL = "GLASS_TYPE='" & CmbGlass.Text.Trim & "' AND CYL_NO='" & Trim(CmbRECyl.Text) & "'"
                SQL = DTGlassAmount.Compute("SUM(CYL_BIFOCAL_AMOUNT)", SQL).ToString
            ElseIf Trim(CmbREDisSph.Text) <> "" And Trim(CmbRENearSph.Text) = "" And Trim(CmbRECyl.Text) <> "" Then
                SQL = "GLASS_TYPE='" & CmbGlass.Text.Trim & "' AND SPHCYL_NO='" & CDbl(Trim(CmbREDisSph.Text).Remove(0, 1).Insert(0, "+")) + CDbl(Trim(CmbRECyl.Text).Remove(0, 1).Insert(0, "+")) & "'"
                SQL = DTGlassAmount.Compute("SUM(COMPOUND_UNIFOCAL_AMOUNT)", SQL).ToString
            ElseIf Trim(CmbREDisSph.Text) <> "" And Trim(CmbRENearSph.Text) = "" And Trim(CmbRECyl.Text) = "" Then
                SQL = "GLASS_TYPE='" & CmbGlass.Text.Trim & "' AND SPH_NO='" & Trim(CmbREDisSph.Text) & "'"
                SQL = DTGlassAmount.Compute("SUM(SPH_UNIFOCAL_AMOUNT)", SQL).ToString
            ElseIf Trim(CmbREDisSph.Text) = "" And Trim(CmbRENearSph.Text) <> "" And Trim(CmbRECyl.Text) = "" Then
                ' Near sphere alone is priced as a single-vision sphere, with the near value used
                ' as the SPH_NO key.
                SQL = "GLASS_TYPE='" & CmbGlass.Text.Trim & "' AND SPH_NO='" & Trim(CmbRENearSph.Text) & "'"
                SQL = DTGlassAmount.Compute("SUM(SPH_UNIFOCAL_AMOUNT)", SQL).ToString
            ElseIf Trim(CmbREDisSph.Text) = "" And Trim(CmbRENearSph.Text) = "" And Trim(CmbRECyl.Text) <> "" Then
                SQL = "GLASS_TYPE='" & CmbGlass.Text.Trim & "' AND CYL_NO='" & Trim(CmbRECyl.Text) & "'"
                SQL = DTGlassAmount.Compute("SUM(CYL_UNIFOCAL_AMOUNT)", SQL).ToString
            ElseIf Trim(CmbREDisSph.Text) = "" And Trim(CmbRENearSph.Text) = "" And Trim(CmbRECyl.Text) = "" Then
                ' With nothing entered this eye costs 0 and no lookup is made.
                SQL = "0"
            End If
            ' An empty sum from a filter that matched no rows becomes 0.
            RIGHTEYEGLASSAMOUNT = IIf(SQL = "", 0, SQL)
            TxtRightEyeGlassAmount.Text = RIGHTEYEGLASSAMOUNT
            ' The combined amount is rebuilt from both shared eye fields, so repricing one eye
            ' keeps the other eye's last result.
            TxtGlassAmount.Text = RIGHTEYEGLASSAMOUNT + LEFTEYEGLASSAMOUNT
            ' Tax is the glass amount times the rate in TxtGlassTax over 100, rounded by
            ' Math.Round's half-to-even rule. 350 at 5 gives 17.5, shown as 18, while 250 at 5
            ' gives 12.5, shown as 12.
            TxtGlassTaxAmount.Text = Math.Round((CDbl(TxtGlassAmount.Text.Trim) * CDbl(TxtGlassTax.Text.Trim)) / 100).ToString
        Catch ex1 As Exception
        End Try
        ' Any conversion or lookup error above is swallowed and leaves the boxes as they were, but
        ' the totals are still recalculated here.
        AmountCalculation()
    End Sub

    ''' <summary>
    ''' Mirrors GET_GLASSAMOUNT_RIGHTEYE with the left-eye combos and stores into
    ''' LEFTEYEGLASSAMOUNT, using the same branch table, SPHCYL_NO key and tax rounding.
    ''' </summary>
    Private Sub GET_GLASSAMOUNT_LEFTEYE()
        Try
            If Trim(CmbGlass.Text) = "" Then
                TxtLeftEyeGlassAmount.Text = 0
                TxtGlassAmount.Text = 0
                Exit Sub
            End If
            If Trim(CmbLEDisSph.Text) <> "" And Trim(CmbLENearSph.Text) <> "" And Trim(CmbLECyl.Text) <> "" Then
                SQL = "GLASS_TYPE='" & CmbGlass.Text.Trim & "' AND SPHCYL_NO='" & CDbl(Trim(CmbLEDisSph.Text).Remove(0, 1).Insert(0, "+")) + CDbl(Trim(CmbLECyl.Text).Remove(0, 1).Insert(0, "+")) & "'"
                SQL = DTGlassAmount.Compute("SUM(COMPOUND_BIFOCAL_AMOUNT)", SQL).ToString
            ElseIf Trim(CmbLEDisSph.Text) <> "" And Trim(CmbLENearSph.Text) <> "" And Trim(CmbLECyl.Text) = "" Then
                SQL = "GLASS_TYPE='" & CmbGlass.Text.Trim & "' AND SPH_NO='" & Trim(CmbLEDisSph.Text) & "'"
                SQL = DTGlassAmount.Compute("SUM(SPH_BIFOCAL_AMOUNT)", SQL).ToString
            ElseIf Trim(CmbLEDisSph.Text) = "" And Trim(CmbLENearSph.Text) <> "" And Trim(CmbLECyl.Text) <> "" Then
                SQL = "GLASS_TYPE='" & CmbGlass.Text.Trim & "' AND CYL_NO='" & Trim(CmbLECyl.Text) & "'"
                SQL = DTGlassAmount.Compute("SUM(CYL_BIFOCAL_AMOUNT)", SQL).ToString
            ElseIf Trim(CmbLEDisSph.Text) <> "" And Trim(CmbLENearSph.Text) = "" And Trim(CmbLECyl.Text) <> "" Then
                SQL = "GLASS_TYPE='" & CmbGlass.Text.Trim & "' AND SPHCYL_NO='" & CDbl(Trim(CmbLEDisSph.Text).Remove(0, 1).Insert(0, "+")) + CDbl(Trim(CmbLECyl.Text).Remove(0, 1).Insert(0, "+")) & "'"
                SQL = DTGlassAmount.Compute("SUM(COMPOUND_UNIFOCAL_AMOUNT)", SQL).ToString
            ElseIf Trim(CmbLEDisSph.Text) <> "" And Trim(CmbLENearSph.Text) = "" And Trim(CmbLECyl.Text) = "" Then
                SQL = "GLASS_TYPE='" & CmbGlass.Text.Trim & "' AND SPH_NO='" & Trim(CmbLEDisSph.Text) & "'"
                SQL = DTGlassAmount.Compute("SUM(SPH_UNIFOCAL_AMOUNT)", SQL).ToString
            ElseIf Trim(CmbLEDisSph.Text) = "" And Trim(CmbLENearSph.Text) <> "" And Trim(CmbLECyl.Text) = "" Then
                SQL = "GLASS_TYPE='" & CmbGlass.Text.Trim & "' AND SPH_NO='" & Trim(CmbLENearSph.Text) & "'"
                SQL = DTGlassAmount.Compute("SUM(SPH_UNIFOCAL_AMOUNT)", SQL).ToString
            ElseIf Trim(CmbLEDisSph.Text) = "" And Trim(CmbLENearSph.Text) = "" And Trim(CmbLECyl.Text) <> "" Then
                SQL = "GLASS_TYPE='" & CmbGlass.Text.Trim & "' AND CYL_NO='" & Trim(CmbLECyl.Text) & "'"
                SQL = DTGlassAmount.Compute("SUM(CYL_UNIFOCAL_AMOUNT)", SQL).ToString
            ElseIf Trim(CmbLEDisSph.Text) = "" And Trim(CmbLENearSph.Text) = "" And Trim(CmbLECyl.Text) = "" Then
                SQL = "0"
            End If
            LEFTEYEGLASSAMOUNT = IIf(SQL = "", 0, SQL)
            TxtLeftEyeGlassAmount.Text = LEFTEYEGLASSAMOUNT
            TxtGlassAmount.Text = RIGHTEYEGLASSAMOUNT + LEFTEYEGLASSAMOUNT
            TxtGlassTaxAmount.Text = Math.Round((CDbl(TxtGlassAmount.Text.Trim) * CDbl(TxtGlassTax.Text.Trim)) / 100).ToString
        Catch ex1 As Exception
        End Try
        AmountCalculation()
    End Sub
    '------------TO CHECK VALUE FROM COMBO BOX-----------------
    Private Sub CHECK_COMBO_VALUE(ByVal combo_name As ComboBox)
        ' A blank value needs no check and still reprices both eyes, so clearing any field takes
        ' effect at once.
        If Trim(combo_name.Text.Trim) = "" Then
            GET_GLASSAMOUNT_RIGHTEYE()
            GET_GLASSAMOUNT_LEFTEYE()
            Exit Sub
        End If
        ' Matching compares trimmed text with each list item, and the first match reprices and
        ' stops. Both eyes are repriced whichever combo was checked.
        For X As Integer = 0 To combo_name.Items.Count - 1
            If combo_name.Items(X).ToString.Trim = combo_name.Text.Trim Then
                GET_GLASSAMOUNT_RIGHTEYE()
                GET_GLASSAMOUNT_LEFTEYE()
                Exit Sub
            End If
        Next
        ' The value is rejected and cleared before both eyes are repriced.
        MessageBox.Show("Entered Value is Invailid, Please Enter valid value!", "WRONG VALUE", MessageBoxButtons.OK, MessageBoxIcon.Error)
        combo_name.Text = ""
        GET_GLASSAMOUNT_RIGHTEYE()
        GET_GLASSAMOUNT_LEFTEYE()
    End Sub
    ''' <summary>
    ''' A selection change prices nothing; pricing waits for LostFocus. It only zeroes the combined
    ''' glass amount when fitted is blank or Yes, or when fitted is No and no glass type is chosen.
    ''' </summary>
    Private Sub cmbrds_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbREDisSph.SelectedIndexChanged
        ' Trim turns the Boolean comparison into the text True or False, which converts back for
        ' the comparison with True, so this part only tests whether Cmb_fitted is blank.
        If Trim(Cmb_fitted.Text = "") = True Or Cmb_fitted.Text = "Yes" Then
            TxtGlassAmount.Text = 0
        ElseIf Cmb_fitted.Text = "No" And Trim(CmbGlass.Text) = "" Then
            TxtGlassAmount.Text = 0
        End If
    End Sub
    Private Sub cmbrns_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbRENearSph.LostFocus
        CHECK_COMBO_VALUE(CmbRENearSph)
    End Sub
    ''' <summary>
    ''' Same zeroing rule as cmbrds_SelectedIndexChanged, for the right near sphere.
    ''' </summary>
    Private Sub cmbrns_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbRENearSph.SelectedIndexChanged
        If Trim(Cmb_fitted.Text = "") = True Or Cmb_fitted.Text = "Yes" Then
            TxtGlassAmount.Text = 0
        ElseIf Cmb_fitted.Text = "No" And Trim(CmbGlass.Text) = "" Then
            TxtGlassAmount.Text = 0
        End If
    End Sub
    Private Sub cmblds_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbLEDisSph.LostFocus
        CHECK_COMBO_VALUE(CmbLEDisSph)
    End Sub
    Private Sub cmblds_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbLEDisSph.SelectedIndexChanged
        If Trim(Cmb_fitted.Text = "") = True Or Cmb_fitted.Text = "Yes" Then
            TxtGlassAmount.Text = 0
        ElseIf Cmb_fitted.Text = "No" And Trim(CmbGlass.Text) = "" Then
            TxtGlassAmount.Text = 0
        End If
    End Sub
    Private Sub cmblns_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbLENearSph.LostFocus
        CHECK_COMBO_VALUE(CmbLENearSph)
    End Sub
    ''' <summary>
    ''' Same zeroing rule as cmbrds_SelectedIndexChanged, for the left near sphere.
    ''' </summary>
    Private Sub cmblns_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbLENearSph.SelectedIndexChanged
        If Trim(Cmb_fitted.Text = "") = True Or Cmb_fitted.Text = "Yes" Then
            TxtGlassAmount.Text = 0
        ElseIf Cmb_fitted.Text = "No" And Trim(CmbGlass.Text) = "" Then
            TxtGlassAmount.Text = 0
        End If
    End Sub
    Private Sub cmbrc_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbRECyl.LostFocus
        CHECK_COMBO_VALUE(CmbRECyl)
    End Sub
    Private Sub cmbrc_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbRECyl.SelectedIndexChanged
        If Trim(Cmb_fitted.Text = "") = True Or Cmb_fitted.Text = "Yes" Then
            TxtGlassAmount.Text = 0
        ElseIf Cmb_fitted.Text = "No" And Trim(CmbGlass.Text) = "" Then
            TxtGlassAmount.Text = 0
        End If
    End Sub
    Private Sub cmblc_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbLECyl.LostFocus
        CHECK_COMBO_VALUE(CmbLECyl)
    End Sub
    ''' <summary>
    ''' Same zeroing rule as cmbrds_SelectedIndexChanged, for the left cylinder.
    ''' </summary>
    Private Sub cmblc_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbLECyl.SelectedIndexChanged
        If Trim(Cmb_fitted.Text = "") = True Or Cmb_fitted.Text = "Yes" Then
            TxtGlassAmount.Text = 0
        ElseIf Cmb_fitted.Text = "No" And Trim(CmbGlass.Text) = "" Then
            TxtGlassAmount.Text = 0
        End If
    End Sub
    Private Sub CmbGlass_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbGlass.SelectedIndexChanged
        Try
            ' The shared connection is opened only when closed, and closed again when opened here.
            Dim Opened As Boolean = ConOptical.State = ConnectionState.Closed
            If Opened Then ConOptical.Open()
            Dim strSql As String
            ' The glass name goes in as a parameter. ExecuteScalar returns the first column of the
            ' first row, or Nothing when no Glass_Master row matches.
            strSql = "Select HSNCode from Glass_Master where GLASS_NAME=@GlassName"
            Dim cmd2 As New SqlCommand(strSql, ConOptical)
            cmd2.Parameters.AddWithValue("@GlassName", CmbGlass.Text)
            HSNCodeGlass = cmd2.ExecuteScalar
            If Opened Then ConOptical.Close()
            ' The selected value becomes the tax rate that both eye methods read, so it must be
            ' set before they run.
            TxtGlassTax.Text = CmbGlass.SelectedValue.ToString
            ' Left is priced before right, and each also calls AmountCalculation, so the totals
            ' can be recomputed up to three times here.
            GET_GLASSAMOUNT_LEFTEYE()
            GET_GLASSAMOUNT_RIGHTEYE()
            AmountCalculation()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkDiscount.CheckedChanged
        ' When checked, the discount comes from TxtSubsidyPercentage and the discount box is
        ' locked. When unchecked, the percentage is hidden and the discount can be typed. Both
        ' paths reset percentage and discount to 0.
        If ChkDiscount.Checked = True Then
            TxtSubsidyPercentage.Visible = True
            TxtSubsidyPercentage.Text = 0
            TxtDiscountAmount.Enabled = False
            TxtDiscountAmount.Text = 0
        Else
            TxtSubsidyPercentage.Visible = False
            TxtSubsidyPercentage.Text = 0
            TxtDiscountAmount.Enabled = True
            TxtDiscountAmount.Text = 0
        End If
    End Sub
    Private Sub TXTDP_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtSubsidyPercentage.KeyPress
        ' Only the one key whose character hash equals this constant triggers the calculation. The
        ' percentage is read with Val, so trailing text is ignored and non-numbers give 0, and
        ' CInt then rounds it. For example, 12.7 becomes 13, and 13% of a total of 1000 gives a
        ' discount of 130.
        If e.KeyChar.GetHashCode = 851981 Then
            TxtDiscountAmount.Text = Math.Round((CInt(Val(TxtSubsidyPercentage.Text.Trim)) * CDbl(TxtTotalAmount.Text)) / 100)
        End If
    End Sub
    ''' <summary>
    ''' Vision combos are checked against their lists like the prescription ones and also reprice
    ''' both eyes, though neither eye method reads them.
    ''' </summary>
    Private Sub cmbredv_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbREDisVision.LostFocus
        CHECK_COMBO_VALUE(CmbREDisVision)
    End Sub
    Private Sub cmbledv_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbLEDisVision.LostFocus
        CHECK_COMBO_VALUE(CmbLEDisVision)
    End Sub
End Class
