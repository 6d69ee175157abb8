''' <summary>
''' Shows the report viewer as an MDI child in the index form's colour, hiding print and export once
''' a demo licence has expired.
''' </summary>
Public Class frmPreview


   Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
      ' Make it a child of the MDI Parent
      Me.MdiParent = frmMDIParent
      Me.BackColor = frmAssesseeIndex.BackColor
      If LicenseType = License_Type.DEMO_EXPIRED Then
         CrystalReportViewer1.ShowPrintButton = False
         CrystalReportViewer1.ShowExportButton = False

      End If
   End Sub
End Class
