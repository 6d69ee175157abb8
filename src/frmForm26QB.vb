' Declares state for a designer-generated Windows Forms form: a component container, two Long
' values, a Boolean flag, two data tables and an Internet Explorer automation object.
Imports CrystalDecisions.CrystalReports.Engine
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmForm26QB
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Dim lnTaxPartDigits, lnReminderTax As Long
    Dim blnMarginChange As Boolean
    Dim dtBuyerMaster, dtSellerMaster As System.Data.DataTable
    Private WebBrowser1 As SHDocVw.InternetExplorer
End Class
