<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAMCExpired
#Region "Windows Form Designer generated code "
    Inherits System.Windows.Forms.Form
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        Try
            If Disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(Disposing)
        End Try
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.btnIAgree = New System.Windows.Forms.Button()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.tmAMC = New System.Windows.Forms.Timer(Me.components)
        Me.btnRegister = New System.Windows.Forms.Button()
        Me.lblText = New System.Windows.Forms.Label()
        Me.picIagree = New System.Windows.Forms.PictureBox()
        Me.picExit = New System.Windows.Forms.PictureBox()
        Me.picspinso = New System.Windows.Forms.PictureBox()
        Me.Pictimetracker = New System.Windows.Forms.PictureBox()
        Me.ttamc = New System.Windows.Forms.ToolTip(Me.components)
        Me.picSExpiry = New System.Windows.Forms.PictureBox()
        CType(Me.picIagree, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picExit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picspinso, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pictimetracker, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSExpiry, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnIAgree
        '
        Me.btnIAgree.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnIAgree.BackColor = System.Drawing.Color.FromArgb(178, 86, 13)
        Me.btnIAgree.Enabled = False
        Me.btnIAgree.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIAgree.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnIAgree.ForeColor = System.Drawing.Color.White
        Me.btnIAgree.Location = New System.Drawing.Point(294, 395)
        Me.btnIAgree.Name = "btnIAgree"
        Me.btnIAgree.Size = New System.Drawing.Size(329, 40)
        Me.btnIAgree.TabIndex = 0
        Me.btnIAgree.Text = "Continue"
        Me.btnIAgree.UseVisualStyleBackColor = False
        '
        'lblTitle
        '
        Me.lblTitle.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblTitle.AutoSize = True
        Me.lblTitle.BackColor = System.Drawing.Color.White
        Me.lblTitle.Font = New System.Drawing.Font("Verdana", 18.0!)
        Me.lblTitle.ForeColor = System.Drawing.Color.FromArgb(170, 47, 64)
        Me.lblTitle.Location = New System.Drawing.Point(174, 232)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(163, 29)
        Me.lblTitle.TabIndex = 10
        Me.lblTitle.Text = "AMC Expired"
        '
        'tmAMC
        '
        Me.tmAMC.Interval = 1000
        '
        'btnRegister
        '
        Me.btnRegister.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnRegister.BackColor = System.Drawing.Color.FromArgb(77, 77, 77)
        Me.btnRegister.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRegister.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnRegister.ForeColor = System.Drawing.Color.White
        Me.btnRegister.Location = New System.Drawing.Point(179, 395)
        Me.btnRegister.Name = "btnRegister"
        Me.btnRegister.Size = New System.Drawing.Size(109, 40)
        Me.btnRegister.TabIndex = 11
        Me.btnRegister.Text = "Contact Us"
        Me.btnRegister.UseVisualStyleBackColor = False
        '
        'lblText
        '
        Me.lblText.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblText.BackColor = System.Drawing.Color.White
        Me.lblText.Font = New System.Drawing.Font("Verdana", 11.25!)
        Me.lblText.ForeColor = System.Drawing.Color.FromArgb(77, 77, 77)
        Me.lblText.Location = New System.Drawing.Point(176, 282)
        Me.lblText.Name = "lblText"
        Me.lblText.Size = New System.Drawing.Size(368, 72)
        Me.lblText.TabIndex = 12
        Me.lblText.Text = "AMC Expired"
        '
        'picIagree
        '
        Me.picIagree.BackColor = System.Drawing.Color.Transparent
        Me.picIagree.Location = New System.Drawing.Point(507, 176)
        Me.picIagree.Name = "picIagree"
        Me.picIagree.Size = New System.Drawing.Size(79, 28)
        Me.picIagree.TabIndex = 19
        Me.picIagree.TabStop = False
        Me.picIagree.Visible = False
        '
        'picExit
        '
        Me.picExit.BackColor = System.Drawing.Color.Transparent
        Me.picExit.Location = New System.Drawing.Point(484, 13)
        Me.picExit.Name = "picExit"
        Me.picExit.Size = New System.Drawing.Size(23, 22)
        Me.picExit.TabIndex = 20
        Me.picExit.TabStop = False
        '
        'picspinso
        '
        Me.picspinso.BackColor = System.Drawing.Color.Transparent
        Me.picspinso.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picspinso.Location = New System.Drawing.Point(402, 14)
        Me.picspinso.Name = "picspinso"
        Me.picspinso.Size = New System.Drawing.Size(80, 24)
        Me.picspinso.TabIndex = 38
        Me.picspinso.TabStop = False
        Me.ttamc.SetToolTip(Me.picspinso, "Visit Galbetia.example")
        '
        'Pictimetracker
        '
        Me.Pictimetracker.BackColor = System.Drawing.Color.Transparent
        Me.Pictimetracker.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pictimetracker.Location = New System.Drawing.Point(12, 14)
        Me.Pictimetracker.Name = "Pictimetracker"
        Me.Pictimetracker.Size = New System.Drawing.Size(165, 30)
        Me.Pictimetracker.TabIndex = 39
        Me.Pictimetracker.TabStop = False
        Me.ttamc.SetToolTip(Me.Pictimetracker, "Visit TimeTracker page")
        '
        'picSExpiry
        '
        Me.picSExpiry.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.picSExpiry.BackColor = System.Drawing.Color.Transparent
        Me.picSExpiry.BackgroundImage = My.Resources.Expired_2024
        Me.picSExpiry.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.picSExpiry.Location = New System.Drawing.Point(82, 81)
        Me.picSExpiry.Name = "picSExpiry"
        Me.picSExpiry.Size = New System.Drawing.Size(699, 429)
        Me.picSExpiry.TabIndex = 51
        Me.picSExpiry.TabStop = False
        '
        'frmAMCExpired
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(18, 18, 18)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(862, 591)
        Me.ControlBox = False
        Me.Controls.Add(Me.Pictimetracker)
        Me.Controls.Add(Me.picspinso)
        Me.Controls.Add(Me.picExit)
        Me.Controls.Add(Me.picIagree)
        Me.Controls.Add(Me.btnRegister)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.btnIAgree)
        Me.Controls.Add(Me.lblText)
        Me.Controls.Add(Me.picSExpiry)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(520, 420)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAMCExpired"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Warning !!"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.picIagree, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picExit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picspinso, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pictimetracker, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSExpiry, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents btnIAgree As System.Windows.Forms.Button
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents tmAMC As System.Windows.Forms.Timer
    Friend WithEvents btnRegister As System.Windows.Forms.Button
    Friend WithEvents lblText As System.Windows.Forms.Label
    Friend WithEvents picIagree As System.Windows.Forms.PictureBox
    Friend WithEvents picExit As System.Windows.Forms.PictureBox
    Friend WithEvents picspinso As System.Windows.Forms.PictureBox
    Friend WithEvents Pictimetracker As System.Windows.Forms.PictureBox
    Friend WithEvents ttamc As System.Windows.Forms.ToolTip
    Friend WithEvents picSExpiry As System.Windows.Forms.PictureBox
#End Region

End Class
