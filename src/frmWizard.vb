' Partial half of a Windows Forms wizard form that implements ITransaction: it declares the
' wizard's controls, disposes them, and holds the form's private state. The controls include a DMS
' settings tab with a path box and Next, Skip and Previous buttons, and a login-details tab with
' name, password and re-entry text boxes. An effective-date picker and an error provider sit
' alongside them. The constructor builds the controls through InitializeComponent. The state is a
' transaction object, a Long identifier and an employee DataTable.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmWizard
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    ''' <summary>
    ''' InitializeComponent must run first, because every WithEvents control field stays Nothing
    ''' until it is assigned there.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form's Dispose runs even if releasing the
        ' component container throws.
        Try
            ' When disposing is False, for example during finalization, only the base class cleans
            ' up. The components container can still be Nothing if no component was ever added to
            ' it, hence the check.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are declared WithEvents, Handles clauses bind to whatever control the
    ''' field holds at the time. Assigning a new control to the field moves those handlers onto the
    ''' new instance.
    ''' </summary>
    Friend WithEvents pbRM As System.Windows.Forms.PictureBox
    Friend WithEvents pbProject As System.Windows.Forms.PictureBox
    Friend WithEvents pbTask As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents pbLeave As System.Windows.Forms.PictureBox
    Friend WithEvents pbOT As System.Windows.Forms.PictureBox
    Friend WithEvents pbBDE As System.Windows.Forms.PictureBox
    Friend WithEvents tpDMS As System.Windows.Forms.TabPage
    Friend WithEvents ugbDMS As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents pbDMS As System.Windows.Forms.PictureBox
    Friend WithEvents lblSettings As System.Windows.Forms.Label
    Friend WithEvents lblDMS As System.Windows.Forms.Label
    Friend WithEvents lblDmspath As System.Windows.Forms.Label
    Friend WithEvents txtDMSPath As System.Windows.Forms.TextBox
    Friend WithEvents btnDMS As System.Windows.Forms.Button
    Friend WithEvents btnNxtTnk As System.Windows.Forms.Button
    Friend WithEvents btnDMSSkip As System.Windows.Forms.Button
    Friend WithEvents btnPrevBDE As System.Windows.Forms.Button
    Friend WithEvents UltraFormattedTextEditor1 As Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
    Friend WithEvents lblEffectiveDate As System.Windows.Forms.Label
    Friend WithEvents dtpEffectiveDate As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' The ErrorProvider shows an error icon next to any control that is given an error message,
    ''' without closing or blocking the form.
    ''' </summary>
    Friend WithEvents epwizard As System.Windows.Forms.ErrorProvider
    Friend WithEvents lblEcomment As System.Windows.Forms.Label
    Friend WithEvents lblNewLineProject As System.Windows.Forms.Label
    Friend WithEvents lblNewLineTask As System.Windows.Forms.Label
    Friend WithEvents lblNewLineExpense As System.Windows.Forms.Label
    Friend WithEvents lblNewLineLeave As System.Windows.Forms.Label
    Friend WithEvents pnlLine As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents tpLoginDetails As System.Windows.Forms.TabPage
    Friend WithEvents ugbLoginDetails As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents pbLoginDetails As System.Windows.Forms.PictureBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents lblLoginDetails As System.Windows.Forms.Label
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents ufteLoginDetails As Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
    Friend WithEvents txtReEnterPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtLoginName As System.Windows.Forms.TextBox
    Friend WithEvents lblReEnterPassword As System.Windows.Forms.Label
    Friend WithEvents lblLoginPassword As System.Windows.Forms.Label
    Friend WithEvents lblLoginName As System.Windows.Forms.Label
    Friend WithEvents btnSkipLogin As System.Windows.Forms.Button
    Friend WithEvents btnNExtLogin As System.Windows.Forms.Button
    Friend WithEvents btnPreLogin As System.Windows.Forms.Button
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents lblInto2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label

    ''' <summary>
    ''' This field initializer runs after the base constructor and before the constructor body, so
    ''' each form instance has its own transaction object before InitializeComponent is called.
    ''' </summary>
    Private OTrans As New clsDataStore.Access.Transaction
    ''' <summary>
    ''' A Long field starts at 0 and holds that value until code assigns it.
    ''' </summary>
    Private wl_HlID As Long
    ''' <summary>
    ''' Dim at class level makes this field Private. It stays Nothing until a DataTable is assigned
    ''' to it.
    ''' </summary>
    Dim odt_Employee As DataTable

End Class
