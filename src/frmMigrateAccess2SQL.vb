<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMigrateAccess2SQL
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each side gets its own transaction object, created with the form, so the Access source and
    ''' the SQL target never share one.
    ''' </summary>
    Dim ow_Access As New ClsDataStore2.Transaction
    Dim ow_SQL As New ClsDataStore2.Transaction

    ''' <summary>
    ''' Field initializers, including the two transaction objects, run before this body, so they
    ''' exist before any control does; every control field stays Nothing until InitializeComponent
    ''' returns.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False, the call comes from the finalizer and managed objects must
            ' not be touched. components stays Nothing when the designer created no components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Finally runs the base disposal even if disposing the component list throws, so the
            ' form's own handles are still released.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.TlStrip = New System.Windows.Forms.ToolStrip
        Me.btnClose = New System.Windows.Forms.ToolStripButton
        Me.ugbDetails = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblSQL = New System.Windows.Forms.Label
        Me.lblOrgange = New System.Windows.Forms.Label
        Me.lbl2 = New System.Windows.Forms.Label
        Me.lblProj = New System.Windows.Forms.Label
        Me.btnNext = New System.Windows.Forms.Button
        Me.lblAccess = New System.Windows.Forms.Label
        Me.btnPrev = New System.Windows.Forms.Button
        Me.btnAccessBrowse = New System.Windows.Forms.Button
        Me.lblSQLInfo = New System.Windows.Forms.Label
        Me.txtDBPath = New System.Windows.Forms.TextBox
        Me.lblDatabasePath = New System.Windows.Forms.Label
        Me.btnMigrate = New System.Windows.Forms.Button
        Me.txtuserid = New System.Windows.Forms.TextBox
        Me.btnVerify = New System.Windows.Forms.Button
        Me.txtServerName = New System.Windows.Forms.TextBox
        Me.txtdatabasename = New System.Windows.Forms.TextBox
        Me.txtpwd = New System.Windows.Forms.TextBox
        Me.lblServerName = New System.Windows.Forms.Label
        Me.lblDatabaseName = New System.Windows.Forms.Label
        Me.lblPassword = New System.Windows.Forms.Label
        Me.lblUserId = New System.Windows.Forms.Label
        Me.LblAccess1 = New System.Windows.Forms.Label
        Me.TlStrip.SuspendLayout()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbDetails.SuspendLayout()
        Me.SuspendLayout()
        '
        'TlStrip
        '
        Me.TlStrip.BackColor = System.Drawing.Color.White
        Me.TlStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnClose})
        Me.TlStrip.Location = New System.Drawing.Point(0, 0)
        Me.TlStrip.Name = "TlStrip"
        Me.TlStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TlStrip.Size = New System.Drawing.Size(451, 36)
        Me.TlStrip.TabIndex = 14
        Me.TlStrip.Text = "ToolStrip"
        '
        'btnClose
        '
        Me.btnClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnClose.Image = My.Resources.Resources.Close
        Me.btnClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(37, 33)
        Me.btnClose.Text = "Close"
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ugbDetails
        '
        Appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.ugbDetails.Appearance = Appearance8
        Me.ugbDetails.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.ugbDetails.Controls.Add(Me.lblSQL)
        Me.ugbDetails.Controls.Add(Me.lblOrgange)
        Me.ugbDetails.Controls.Add(Me.lbl2)
        Me.ugbDetails.Controls.Add(Me.lblProj)
        Me.ugbDetails.Controls.Add(Me.btnNext)
        Me.ugbDetails.Controls.Add(Me.lblAccess)
        Me.ugbDetails.Controls.Add(Me.btnPrev)
        Me.ugbDetails.Dock = System.Windows.Forms.DockStyle.Top
        Appearance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ugbDetails.HeaderAppearance = Appearance9
        Me.ugbDetails.HeaderBorderStyle = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.ugbDetails.HeaderPosition = CType(9, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.ugbDetails.Location = New System.Drawing.Point(0, 36)
        Me.ugbDetails.Name = "ugbDetails"
        Me.ugbDetails.Size = New System.Drawing.Size(451, 58)
        Me.ugbDetails.TabIndex = 670
        '
        'lblSQL
        '
        Me.lblSQL.AutoSize = True
        Me.lblSQL.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSQL.ForeColor = System.Drawing.Color.White
        Me.lblSQL.Location = New System.Drawing.Point(158, 11)
        Me.lblSQL.Name = "lblSQL"
        Me.lblSQL.Size = New System.Drawing.Size(69, 32)
        Me.lblSQL.TabIndex = 671
        Me.lblSQL.Text = "SQL"
        '
        'lblOrgange
        '
        Me.lblOrgange.AutoSize = True
        Me.lblOrgange.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOrgange.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblOrgange.Location = New System.Drawing.Point(245, 11)
        Me.lblOrgange.Name = "lblOrgange"
        Me.lblOrgange.Size = New System.Drawing.Size(0, 32)
        Me.lblOrgange.TabIndex = 670
        '
        'lbl2
        '
        Me.lbl2.AutoSize = True
        Me.lbl2.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl2.Location = New System.Drawing.Point(132, 11)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.Size = New System.Drawing.Size(32, 32)
        Me.lbl2.TabIndex = 667
        Me.lbl2.Text = "2"
        '
        'lblProj
        '
        Me.lblProj.AutoSize = True
        Me.lblProj.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProj.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblProj.Location = New System.Drawing.Point(811, 25)
        Me.lblProj.Name = "lblProj"
        Me.lblProj.Size = New System.Drawing.Size(0, 18)
        Me.lblProj.TabIndex = 663
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.Color.Transparent
        Me.btnNext.BackgroundImage = My.Resources.Resources.green_right
        Me.btnNext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnNext.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnNext.FlatAppearance.BorderSize = 0
        Me.btnNext.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.btnNext.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.btnNext.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNext.Location = New System.Drawing.Point(950, 20)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(30, 26)
        Me.btnNext.TabIndex = 657
        Me.btnNext.UseVisualStyleBackColor = False
        Me.btnNext.Visible = False
        '
        'lblAccess
        '
        Me.lblAccess.AutoSize = True
        Me.lblAccess.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAccess.ForeColor = System.Drawing.Color.White
        Me.lblAccess.Location = New System.Drawing.Point(28, 11)
        Me.lblAccess.Name = "lblAccess"
        Me.lblAccess.Size = New System.Drawing.Size(105, 32)
        Me.lblAccess.TabIndex = 664
        Me.lblAccess.Text = "Access"
        '
        'btnPrev
        '
        Me.btnPrev.BackColor = System.Drawing.Color.Transparent
        Me.btnPrev.BackgroundImage = My.Resources.Resources.green_left
        Me.btnPrev.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnPrev.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnPrev.FlatAppearance.BorderSize = 0
        Me.btnPrev.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.btnPrev.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.btnPrev.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.btnPrev.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrev.Location = New System.Drawing.Point(776, 20)
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.Size = New System.Drawing.Size(30, 26)
        Me.btnPrev.TabIndex = 658
        Me.btnPrev.UseVisualStyleBackColor = False
        Me.btnPrev.Visible = False
        '
        'btnAccessBrowse
        '
        Me.btnAccessBrowse.Location = New System.Drawing.Point(415, 148)
        Me.btnAccessBrowse.Name = "btnAccessBrowse"
        Me.btnAccessBrowse.Size = New System.Drawing.Size(25, 23)
        Me.btnAccessBrowse.TabIndex = 713
        Me.btnAccessBrowse.Text = "..."
        Me.btnAccessBrowse.UseVisualStyleBackColor = True
        '
        'lblSQLInfo
        '
        Me.lblSQLInfo.AutoSize = True
        Me.lblSQLInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSQLInfo.Location = New System.Drawing.Point(31, 190)
        Me.lblSQLInfo.Name = "lblSQLInfo"
        Me.lblSQLInfo.Size = New System.Drawing.Size(31, 13)
        Me.lblSQLInfo.TabIndex = 712
        Me.lblSQLInfo.Text = "SQL"
        '
        'txtDBPath
        '
        Me.txtDBPath.ForeColor = System.Drawing.Color.Black
        Me.txtDBPath.Location = New System.Drawing.Point(128, 150)
        Me.txtDBPath.Name = "txtDBPath"
        Me.txtDBPath.Size = New System.Drawing.Size(281, 20)
        Me.txtDBPath.TabIndex = 711
        '
        'lblDatabasePath
        '
        Me.lblDatabasePath.AutoSize = True
        Me.lblDatabasePath.BackColor = System.Drawing.Color.Transparent
        Me.lblDatabasePath.ForeColor = System.Drawing.Color.Black
        Me.lblDatabasePath.Location = New System.Drawing.Point(31, 157)
        Me.lblDatabasePath.Name = "lblDatabasePath"
        Me.lblDatabasePath.Size = New System.Drawing.Size(85, 13)
        Me.lblDatabasePath.TabIndex = 710
        Me.lblDatabasePath.Text = "Database Path *"
        '
        'btnMigrate
        '
        Me.btnMigrate.Enabled = False
        Me.btnMigrate.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.btnMigrate.ForeColor = System.Drawing.Color.Black
        Me.btnMigrate.Location = New System.Drawing.Point(254, 376)
        Me.btnMigrate.Name = "btnMigrate"
        Me.btnMigrate.Size = New System.Drawing.Size(107, 23)
        Me.btnMigrate.TabIndex = 709
        Me.btnMigrate.Text = "Migrate"
        Me.btnMigrate.UseVisualStyleBackColor = True
        '
        'txtuserid
        '
        Me.txtuserid.ForeColor = System.Drawing.Color.Black
        Me.txtuserid.Location = New System.Drawing.Point(128, 299)
        Me.txtuserid.Name = "txtuserid"
        Me.txtuserid.Size = New System.Drawing.Size(281, 20)
        Me.txtuserid.TabIndex = 702
        '
        'btnVerify
        '
        Me.btnVerify.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.btnVerify.Location = New System.Drawing.Point(173, 376)
        Me.btnVerify.Name = "btnVerify"
        Me.btnVerify.Size = New System.Drawing.Size(75, 23)
        Me.btnVerify.TabIndex = 705
        Me.btnVerify.Text = "Verify"
        Me.btnVerify.UseVisualStyleBackColor = True
        '
        'txtServerName
        '
        Me.txtServerName.ForeColor = System.Drawing.Color.Black
        Me.txtServerName.Location = New System.Drawing.Point(128, 215)
        Me.txtServerName.Name = "txtServerName"
        Me.txtServerName.Size = New System.Drawing.Size(281, 20)
        Me.txtServerName.TabIndex = 700
        '
        'txtdatabasename
        '
        Me.txtdatabasename.ForeColor = System.Drawing.Color.Black
        Me.txtdatabasename.Location = New System.Drawing.Point(128, 257)
        Me.txtdatabasename.Name = "txtdatabasename"
        Me.txtdatabasename.Size = New System.Drawing.Size(281, 20)
        Me.txtdatabasename.TabIndex = 701
        '
        'txtpwd
        '
        Me.txtpwd.ForeColor = System.Drawing.Color.Black
        Me.txtpwd.Location = New System.Drawing.Point(128, 341)
        Me.txtpwd.Name = "txtpwd"
        Me.txtpwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtpwd.Size = New System.Drawing.Size(281, 20)
        Me.txtpwd.TabIndex = 703
        '
        'lblServerName
        '
        Me.lblServerName.AutoSize = True
        Me.lblServerName.BackColor = System.Drawing.Color.Transparent
        Me.lblServerName.ForeColor = System.Drawing.Color.Black
        Me.lblServerName.Location = New System.Drawing.Point(27, 218)
        Me.lblServerName.Name = "lblServerName"
        Me.lblServerName.Size = New System.Drawing.Size(76, 13)
        Me.lblServerName.TabIndex = 704
        Me.lblServerName.Text = "Server Name *"
        '
        'lblDatabaseName
        '
        Me.lblDatabaseName.AutoSize = True
        Me.lblDatabaseName.BackColor = System.Drawing.Color.Transparent
        Me.lblDatabaseName.ForeColor = System.Drawing.Color.Black
        Me.lblDatabaseName.Location = New System.Drawing.Point(27, 260)
        Me.lblDatabaseName.Name = "lblDatabaseName"
        Me.lblDatabaseName.Size = New System.Drawing.Size(91, 13)
        Me.lblDatabaseName.TabIndex = 706
        Me.lblDatabaseName.Text = "Database Name *"
        '
        'lblPassword
        '
        Me.lblPassword.AutoSize = True
        Me.lblPassword.BackColor = System.Drawing.Color.Transparent
        Me.lblPassword.ForeColor = System.Drawing.Color.Black
        Me.lblPassword.Location = New System.Drawing.Point(27, 344)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(60, 13)
        Me.lblPassword.TabIndex = 708
        Me.lblPassword.Text = "Password *"
        '
        'lblUserId
        '
        Me.lblUserId.AutoSize = True
        Me.lblUserId.BackColor = System.Drawing.Color.Transparent
        Me.lblUserId.ForeColor = System.Drawing.Color.Black
        Me.lblUserId.Location = New System.Drawing.Point(27, 302)
        Me.lblUserId.Name = "lblUserId"
        Me.lblUserId.Size = New System.Drawing.Size(50, 13)
        Me.lblUserId.TabIndex = 707
        Me.lblUserId.Text = "User ID *"
        '
        'LblAccess1
        '
        Me.LblAccess1.AutoSize = True
        Me.LblAccess1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAccess1.Location = New System.Drawing.Point(31, 127)
        Me.LblAccess1.Name = "LblAccess1"
        Me.LblAccess1.Size = New System.Drawing.Size(48, 13)
        Me.LblAccess1.TabIndex = 699
        Me.LblAccess1.Text = "Access"
        '
        'frmMigrateAccess2SQL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(451, 416)
        Me.Controls.Add(Me.btnAccessBrowse)
        Me.Controls.Add(Me.lblSQLInfo)
        Me.Controls.Add(Me.txtDBPath)
        Me.Controls.Add(Me.lblDatabasePath)
        Me.Controls.Add(Me.btnMigrate)
        Me.Controls.Add(Me.txtuserid)
        Me.Controls.Add(Me.btnVerify)
        Me.Controls.Add(Me.txtServerName)
        Me.Controls.Add(Me.txtdatabasename)
        Me.Controls.Add(Me.txtpwd)
        Me.Controls.Add(Me.lblServerName)
        Me.Controls.Add(Me.lblDatabaseName)
        Me.Controls.Add(Me.lblPassword)
        Me.Controls.Add(Me.lblUserId)
        Me.Controls.Add(Me.LblAccess1)
        Me.Controls.Add(Me.ugbDetails)
        Me.Controls.Add(Me.TlStrip)
        Me.Name = "frmMigrateAccess2SQL"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MigrateAccess2SQL"
        Me.TlStrip.ResumeLayout(False)
        Me.TlStrip.PerformLayout()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbDetails.ResumeLayout(False)
        Me.ugbDetails.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    ''' <summary>
    ''' WithEvents lets event handlers bind to these controls with Handles clauses; the tool strip
    ''' holds only the right-aligned Close button.
    ''' </summary>
    Friend WithEvents TlStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents ugbDetails As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblSQL As System.Windows.Forms.Label
    ''' <summary>
    ''' AutoSize with no text gives this label zero width, so it shows nothing until its Text is
    ''' set.
    ''' </summary>
    Friend WithEvents lblOrgange As System.Windows.Forms.Label
    Friend WithEvents lbl2 As System.Windows.Forms.Label
    Friend WithEvents lblProj As System.Windows.Forms.Label
    ''' <summary>
    ''' Both arrow buttons start hidden and sit at x 950 and 776, past the form's 451-pixel client
    ''' width.
    ''' </summary>
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents lblAccess As System.Windows.Forms.Label
    Friend WithEvents btnPrev As System.Windows.Forms.Button
    Friend WithEvents btnAccessBrowse As System.Windows.Forms.Button
    Friend WithEvents lblSQLInfo As System.Windows.Forms.Label
    ''' <summary>
    ''' The path box shares a row with the browse button beside it (y 150 and 148).
    ''' </summary>
    Friend WithEvents txtDBPath As System.Windows.Forms.TextBox
    Friend WithEvents lblDatabasePath As System.Windows.Forms.Label
    ''' <summary>
    ''' Migrate starts disabled in InitializeComponent, so it cannot be clicked until code enables
    ''' it.
    ''' </summary>
    Friend WithEvents btnMigrate As System.Windows.Forms.Button
    ''' <summary>
    ''' The SQL fields take tab indexes 700 to 703 in their top-to-bottom order: server, database
    ''' name, user ID, then password.
    ''' </summary>
    Friend WithEvents txtuserid As System.Windows.Forms.TextBox
    Friend WithEvents btnVerify As System.Windows.Forms.Button
    Friend WithEvents txtServerName As System.Windows.Forms.TextBox
    Friend WithEvents txtdatabasename As System.Windows.Forms.TextBox
    ''' <summary>
    ''' PasswordChar masks whatever is typed here on screen; the Text property still holds the plain
    ''' value.
    ''' </summary>
    Friend WithEvents txtpwd As System.Windows.Forms.TextBox
    Friend WithEvents lblServerName As System.Windows.Forms.Label
    Friend WithEvents lblDatabaseName As System.Windows.Forms.Label
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents lblUserId As System.Windows.Forms.Label
    Friend WithEvents LblAccess1 As System.Windows.Forms.Label
End Class
