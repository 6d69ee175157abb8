' Sets up the challan form inside the MDI parent. It fills its year and state lists, then copies
' the assessee's TAN, PAN, name, address, contact details and year from the assessee index form.
' It then runs the other setup routines, restores the saved print margins and adds the assessee
' name to the title. The index form must already hold the assessee's data when this form loads.
Partial Public Class frmChallan281
    Inherits System.Windows.Forms.Form

    Private Sub frmChallan281_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        MdiParent = frmMDIParent
        Me.BackColor = frmAssesseeIndex.BackColor


        cboAY.Items.AddRange(GalreRen_TDS.strChallanAY)
        cboState.Items.AddRange(arrStateList)

        FillMaster()
        'Loads Nature of Payments
        FillNatureOfPayment()
        'Resets / Blanks Fields
        ResetChallan()
        'Load Customized List
        LoadList()

        ' The margins saved for this challan are read back; with none saved both boxes show "0".
        Dim shortTemp As Short
        Dim shorttemp1 As Short
        GetMargin("Challan281", shortTemp, shorttemp1)
        txtLeft.Text = shortTemp
        txtTop.Text = shorttemp1
        blnMarginChange = False
        'Populate Challan List
        FillCombo()
        Me.Text = Me.Text & "- " & GalreRen_TDS.strAssesseeName

    End Sub

    Private Sub FillMaster()
        ' Any assignment that fails is skipped, so the remaining fields are still filled.
        On Error Resume Next
        txtTAN.Text = frmAssesseeIndex.txtTAN.Text
        txtPAN.Text = frmAssesseeIndex.txtPAN.Text
        txtName.Text = GalreRen_TDS.strAssesseeName
        txtAddress1.Text = frmAssesseeIndex.txtFlat.Text
        txtAddress2.Text = frmAssesseeIndex.txtPremises.Text

        ' Differing values are joined with a space and trimmed, so city "Pune" with an empty
        ' district gives "Pune". Equal values are written only once.
        If frmAssesseeIndex.txtCity.Text <> frmAssesseeIndex.txtDistrict.Text Then
            txtAddress5.Text = Trim(frmAssesseeIndex.txtCity.Text & " " & frmAssesseeIndex.txtDistrict.Text)
        Else
            If frmAssesseeIndex.txtCity.Text = "" Then
                txtAddress5.Text = frmAssesseeIndex.txtDistrict.Text
            Else
                txtAddress5.Text = frmAssesseeIndex.txtCity.Text
            End If
        End If

        txtPin.Text = frmAssesseeIndex.mskPIN.Text
        cboState.Text = frmAssesseeIndex.cboState.Text
        radTaxPayer.Checked = True
        txtPhone.Text = frmAssesseeIndex.txtSTD1.Text & "-" & frmAssesseeIndex.txtPhone1.Text
        txtEmail.Text = frmAssesseeIndex.txtEmail1.Text
        ' The assessment year follows the financial year. A year text ending in "2023" gives
        ' "2023-2024", because the + runs before the & joins the parts.
        cboAY.Text = Microsoft.VisualBasic.Right(frmAssesseeIndex.cboFY.Text, 4) & "-" & Val(Microsoft.VisualBasic.Right(frmAssesseeIndex.cboFY.Text, 4)) + 1
    End Sub
End Class
