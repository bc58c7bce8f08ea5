' Runs the patient registration screen: on load it fills one DataSet from a batch of master-list
' queries and binds each result to a combo box, then reads the receipt destination, the server
' date and the glass price table. On show it clears the form, insists on a receipt printer setting
' and limits the shop choice to the user's shop. Patient type events look up the type's group code
' into the shared PTS_GROUPCODE, which decides which panels and boxes are enabled and where the
' registration number box sits. Payment category events reset the discount state and call
' AmountCalculation. Queries go through the shared SQL field, which must be set just before each
' ReturnQueryValue call.
Imports System.Runtime.InteropServices.Marshal
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Threading
Imports System.Data.SqlClient
Imports System.Data
Imports System.Math
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic.FileIO
Partial Public Class Patient_Registration
    Inherits System.Windows.Forms.Form

    Private Sub CmbPT_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbPatientType.LostFocus
        If CmbPatientType.Text.Trim <> "" Then
            ' A blank type skips the lookup, so PTS_GROUPCODE keeps whatever value an earlier
            ' lookup left.
            GET_PTS_GROUPCODE()
        End If
        ' Group "1" types move entry to the detail panel and lock the top panel so the type can't
        ' change mid-entry.
        If PTS_GROUPCODE = "1" Then
            PnlDetail.Enabled = True
            PnlTop.Enabled = False
            Txt_PName.Focus()
            Exit Sub
        End If
    End Sub

    Private Sub GET_PTS_GROUPCODE()
        ' Single quotes are doubled so a type such as O'NEIL becomes 'O''NEIL' inside the literal;
        ' ReturnQueryValue reads this shared SQL text.
        SQL = "SELECT GROUP_CODE FROM PTS_MASTER WHERE PTS_TYPE='" & Replace(Trim(CmbPatientType.Text), "'", "''") & "'"
        PTS_GROUPCODE = ReturnQueryValue(ConOptical)
    End Sub

    Private Sub CmbPT_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbPatientType.SelectedIndexChanged
        GET_PTS_GROUPCODE()
        ' For group "1" the patient detail boxes lose their data bindings so they can be typed
        ' into freely, and the registration number is cleared and locked.
        If PTS_GROUPCODE = "1" Then
            Txt_PName.DataBindings.Clear()
            Txt_Age.DataBindings.Clear()
            Txt_Sex.DataBindings.Clear()
            Txt_FName.DataBindings.Clear()
            CmbDistrict.DataBindings.Clear()
            CmbTaluk.DataBindings.Clear()
            Txt_State.DataBindings.Clear()
            Txt_VP.DataBindings.Clear()
            Txt_RegNo.Clear()
            Txt_RegNo.Enabled = False
            GroupBox1.Enabled = True
        Else
            Txt_RegNo.Clear()
            Txt_RegNo.Enabled = True
            GroupBox1.Enabled = False
        End If
        CmbGrade.Text = ""
        ' OPD and other group "1" types lock grade and IPA number; FOLLOW_UP unlocks both; any
        ' other type leaves their enabled state as it was.
        If CmbPatientType.Text = "OPD" Then
            CmbGrade.Enabled = False
            Txt_IPANo.Clear()
            Txt_IPANo.Enabled = False
        ElseIf CmbPatientType.Text = "FOLLOW_UP" Then
            CmbGrade.Enabled = True
            Txt_IPANo.Clear()
            Txt_IPANo.Enabled = True
        ElseIf PTS_GROUPCODE = "1" Then
            CmbGrade.Enabled = False
            Txt_IPANo.Clear()
            Txt_IPANo.Enabled = False
        End If

        ' Adding Txt_RegNo to another container's Controls moves it there, so FOLLOW_UP shows it
        ' inside Panel7 at (87,0) under an IPA label, and every other type puts it back in PnlTop
        ' at (635,1).
        If Trim(CmbPatientType.Text) = "FOLLOW_UP" Then
            Txt_RegNo.Location = New System.Drawing.Point(87, 0)
            Txt_RegNo.Size = New System.Drawing.Size(194, 26)
            Panel7.Controls.Add(Txt_RegNo)
            Label1.Text = "IPA No. :"
            Panel7.Visible = True
            Txt_IPANo.Visible = True
        Else
            Txt_RegNo.Location = New System.Drawing.Point(635, 1)
            Txt_RegNo.Size = New System.Drawing.Size(194, 26)
            PnlTop.Controls.Add(Txt_RegNo)
            Label1.Text = "Reg. No.:"
            Panel7.Visible = False
            Txt_IPANo.Visible = False
        End If
    End Sub

    Private Sub Cmb_remark_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbPaymentCategory.LostFocus
        ' FREE zeroes all three amounts and needs an authority; PAID needs no authority; SUBSIDY
        ' needs an authority and goes on to the discount.
        If CmbPaymentCategory.Text = "FREE" Then
            CmbAuthority.Enabled = True
            TxtActualAmount.Text = 0
            TxtBalanceAmount.Text = 0
            TxtPrepaidAmount.Text = 0
            CmbAuthority.Focus()
            Exit Sub
        ElseIf CmbPaymentCategory.Text = "PAID" Then
            CmbAuthority.Enabled = False
            TxtPrepaidAmount.Focus()
        ElseIf CmbPaymentCategory.Text = "SUBSIDY" Then
            CmbAuthority.Enabled = True
            TxtDiscountAmount.Focus()
        End If

    End Sub

    Private Sub Cmb_remark_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbPaymentCategory.SelectedIndexChanged
        ' Each category change resets the discount amount, percentage and checkbox, so a discount
        ' from one category never carries into another before AmountCalculation recomputes.
        TxtPrepaidAmount.Enabled = True
        DiscountAmount = 0.0
        DiscountPercentage = 0
        TxtDiscountAmount.Text = 0
        ChkDiscount.Checked = False
        If CmbPaymentCategory.Text = "SUBSIDY" Then
            GroupBox_Discount.Visible = True
        Else
            GroupBox_Discount.Visible = False
        End If
        If CmbPaymentCategory.Text = "PAID" Then
            CmbAuthority.Text = ""
        End If
        AmountCalculation()
    End Sub

    Private Sub Patient_Registration_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Dim ShopName As String
        ' The form is cleared first so the checks below start from empty fields.
        BtnClear_Click(New Object, New EventArgs)

        OpticalReceiptPrinter = ReturnSoftwareSetting("[OPTICAL RECEIPT PRINTER]")
        ' Without a receipt printer setting the form closes and the printer setting form opens
        ' modally; Exit Sub skips the shop checks and totals.
        If OpticalReceiptPrinter = "" Then
            Me.Close()
            PrinterSettingOption.Dispose()
            PrinterSettingOption.ShowDialog()
            Exit Sub
        End If

        ShopName = ShopNameReturn()
        ' An empty shop name disables the whole form, "ALL" lets the user pick any shop, and any
        ' other name fixes the shop to that value.
        If ShopName = "" Then
            Me.Enabled = False
            MessageBox.Show("You are not Autherised for any Optical Shop", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf ShopName = "ALL" Then
            CmbOpticalShop.Enabled = True
            CmbOpticalShop.Focus()
        Else
            CmbOpticalShop.Enabled = False
            CmbOpticalShop.Text = ShopName
            CmbPatientType.Focus()
        End If
        ShopName = Nothing

        TotalCollectionAndBooking()
    End Sub

    Private Sub Patient_Registration_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim I As Int16 = 0
        Dim DA As SqlDataAdapter
        LoadRightLeftEye()
        ' The statements are sent as one batch, and Fill turns each result set into a table in the
        ' same order, so the Tables index below must follow this order exactly. Most lists add a
        ' blank row through UNION ALL so the combo can show no choice.
        SQL = "SELECT FRAME_NAME,FRAME_AMOUNT,TAX_PERCENTAGE,HSNCODE FROM FRAME_MASTER WHERE ACTIVE='Y' 
        UNION ALL 
        SELECT '',0,0,''
        ORDER BY FRAME_NAME "
        SQL = SQL & "SELECT FITTED_NAME,FITTED_AMOUNT,TAX_PERCENTAGE,HSNCODE FROM FITTED_MASTER WHERE ACTIVE='Y' UNION ALL SELECT '',0,0,'' ORDER BY FITTED_NAME "
        SQL = SQL & "SELECT CHARGE_TYPE,CHARGE_AMOUNT,TAX_PERCENTAGE,HSNCODE FROM CHARGE_MASTER WHERE ACTIVE='Y'UNION ALL SELECT '',0,0,'' ORDER BY CHARGE_TYPE "
        SQL = SQL & "SELECT SHOP_NAME FROM SHOP_MASTER WHERE ACTIVE='Y' 
        UNION ALL 
        SELECT '' 
        ORDER BY SHOP_NAME "
        SQL = SQL & "SELECT PTS_TYPE FROM PTS_MASTER WHERE ACTIVE='Y'
        UNION ALL
        SELECT ''
        ORDER BY PTS_TYPE "
        SQL = SQL & "SELECT GLASS_NAME,TAX_PERCENTAGE,HSNCODE FROM GLASS_MASTER WHERE ACTIVE='Y'
        UNION ALL
        SELECT '',0,''
        ORDER BY GLASS_NAME "
        SQL = SQL & "SELECT GRADE_TYPE FROM GRADE_MASTER
        UNION ALL
        SELECT ''
        ORDER BY GRADE_TYPE "
        SQL = SQL & "SELECT REMARK_TYPE FROM REMARK_MASTER WHERE ACTIVE='Y'
        UNION ALL
        SELECT ''
        ORDER BY REMARK_TYPE "
        SQL = SQL & "SELECT AUTHOR_NAME FROM AUTHORITY_MASTER WHERE ACTIVE='Y'
        UNION ALL
        SELECT ''
        ORDER BY AUTHOR_NAME "
        ' The district and taluk lists come from the SNC database and, like the salesman list, get
        ' no blank row.
        SQL = SQL & "SELECT STATE_CODE,DISTRICT_NAME FROM SNC.DBO.DISTRICT_MASTER ORDER BY DISTRICT_NAME "
        SQL = SQL & "SELECT TALUK_NAME,DISTRICT_CODE FROM SNC.DBO.TALUK_MASTER ORDER BY TALUK_NAME "
        SQL = SQL & "Select CODE,SALESMAN_NAME FROM SALESMAN_MASTER WHERE ACTIVE='Y' ORDER BY SALESMAN_NAME "

        DA = New SqlDataAdapter(SQL, ConOptical)
        DSMaster = New DataSet
        DA.SelectCommand.CommandTimeout = 0  '0= No Time Limit 300=Default
        DA.Fill(DSMaster)

        ' With the amount as ValueMember, SelectedValue gives the chosen frame's price directly;
        ' fitted and other-charge combos work the same way.
        CmbFrame.ValueMember = "FRAME_AMOUNT"
        CmbFrame.DisplayMember = "FRAME_NAME"
        CmbFrame.DataSource = DSMaster.Tables(I)

        I += 1
        CmbFitted.ValueMember = "FITTED_AMOUNT"
        CmbFitted.DisplayMember = "FITTED_NAME"
        CmbFitted.DataSource = DSMaster.Tables(I)

        I += 1
        CmbOtherCharge.DisplayMember = "CHARGE_TYPE"
        CmbOtherCharge.ValueMember = "CHARGE_AMOUNT"
        CmbOtherCharge.DataSource = DSMaster.Tables(I)

        I += 1
        CmbOpticalShop.DataSource = DSMaster.Tables(I)
        CmbOpticalShop.DisplayMember = "SHOP_NAME"
        CmbOpticalShop.ValueMember = "SHOP_NAME"

        I += 1
        CmbPatientType.DataSource = DSMaster.Tables(I)
        CmbPatientType.DisplayMember = "PTS_TYPE"
        CmbPatientType.ValueMember = "PTS_TYPE"

        I += 1
        CmbGlass.DisplayMember = "GLASS_NAME"
        ' The glass combo's SelectedValue is its tax percentage, not a price; prices come from
        ' DTGlassAmount.
        CmbGlass.ValueMember = "TAX_PERCENTAGE"
        CmbGlass.DataSource = DSMaster.Tables(I)

        I += 1
        CmbGrade.DisplayMember = "GRADE_TYPE"
        CmbGrade.ValueMember = "GRADE_TYPE"
        CmbGrade.DataSource = DSMaster.Tables(I)

        I += 1
        CmbPaymentCategory.DisplayMember = "REMARK_TYPE"
        CmbPaymentCategory.ValueMember = "REMARK_TYPE"
        CmbPaymentCategory.DataSource = DSMaster.Tables(I)

        I += 1
        CmbAuthority.DataSource = DSMaster.Tables(I)
        CmbAuthority.DisplayMember = "AUTHOR_NAME"
        CmbAuthority.ValueMember = "AUTHOR_NAME"

        I += 1
        CmbDistrict.DisplayMember = "DISTRICT_NAME"
        ' SelectedValue gives the district's state code, and for taluks the district code, not the
        ' names shown.
        CmbDistrict.ValueMember = "STATE_CODE"
        CmbDistrict.DataSource = DSMaster.Tables(I)
        I += 1
        CmbTaluk.DisplayMember = "TALUK_NAME"
        CmbTaluk.ValueMember = "DISTRICT_CODE"
        CmbTaluk.DataSource = DSMaster.Tables(I)

        I += 1
        CmbSalesMan.DisplayMember = "SALESMAN_NAME"
        CmbSalesMan.ValueMember = "CODE"
        CmbSalesMan.DataSource = DSMaster.Tables(I)
        I += 1

        DA = Nothing
        I = 0
        ' The RFD parameter gives the destination used for receipt files.
        SQL = "SELECT VALUE FROM FRONT_END_PARAMETER_MASTER WHERE CODE='RFD'"
        ReceiptFileDestination = ReturnQueryValue(ConOptical)

        SQL = "SELECT GETDATE()"
        ' The date comes from the database server and its time part is dropped, so date logic
        ' follows the server clock rather than the local one.
        ServerDate = CDate(ReturnQueryValue(ConOptical)).Date

        'Optical Glass Amount
        SQL = "SELECT GLASS_TYPE,SPH_NO,CYL_NO,SPHCYL_NO,SPH_UNIFOCAL_AMOUNT,CYL_UNIFOCAL_AMOUNT,COMPOUND_UNIFOCAL_AMOUNT, SPH_BIFOCAL_AMOUNT, CYL_BIFOCAL_AMOUNT, COMPOUND_BIFOCAL_AMOUNT FROM SPHCYL_MASTER GA,GLASS_MASTER G WHERE GA.ACTIVE='Y' AND G.ACTIVE='Y' AND GA.GLASS_TYPE=G.GLASS_NAME "
        ' One row per active glass type and sphere/cylinder number, with unifocal and bifocal
        ' prices, is loaded into DTGlassAmount for later price lookups.
        Dim DataAdp As New System.Data.SqlClient.SqlDataAdapter(SQL, ConOptical)
        DataAdp.Fill(DTGlassAmount)
        DataAdp = Nothing

    End Sub

End Class
