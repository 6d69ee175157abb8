' Declares the controls and private state of a Windows Forms window: position text boxes, income
' or corporation tax radio buttons, a selection combo box, and buttons for new, save, preview,
' print, delete and e-payment. The constructor builds the layout, and Dispose releases the
' designer's component container before the base form cleans up.
Imports System.ServiceModel.Configuration
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports FarPoint.Win.Spread
Imports RestSharp
Imports Newtonsoft.Json
Imports System.Data.OleDb
Imports System.Drawing.Imaging

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmChallan284
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets procedures bind to these controls' events with Handles clauses, and Friend
    ''' exposes them across the assembly.
    ''' </summary>
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtTop As System.Windows.Forms.TextBox
    Friend WithEvents txtLeft As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents lblAssesseeNo As System.Windows.Forms.Label
    Friend WithEvents lblChallanID As System.Windows.Forms.Label
    Friend WithEvents radIncomeTax As System.Windows.Forms.RadioButton
    Friend WithEvents radCorporationTax As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents btnEPaymentWeb As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboChallanList As System.Windows.Forms.ComboBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnEPayment As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnPreview As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents btnEPaymentChrome As System.Windows.Forms.Button

    ''' <summary>
    ''' Dim at class level makes these private; they start as False or Nothing until code assigns
    ''' them.
    ''' </summary>
    Dim blnMarginChange As Boolean
    Dim strTypeOFPayment As String
    Dim blnFillCombo As Boolean
    ''' <summary>
    ''' Declared as Object, so any member call on it is late-bound and resolved only at run time.
    ''' </summary>
    Dim WebBrowser1 As Object

    ''' <summary>
    ''' InitializeComponent must run first so every control field exists before later setup touches
    ''' it.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block runs the base Dispose even if disposing the container throws.
        Try
            ' When disposing is False the call comes from finalization, so managed components are
            ' skipped. The null check covers a form that never created a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
