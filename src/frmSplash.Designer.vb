<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSplash
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSplash))
        Me.btnIagree = New System.Windows.Forms.Button
        Me.lblwarning = New System.Windows.Forms.Label
        Me.lblText = New System.Windows.Forms.Label
        Me.picREgister = New System.Windows.Forms.PictureBox
        Me.picIagree = New System.Windows.Forms.PictureBox
        Me.picExit = New System.Windows.Forms.PictureBox
        Me.lblTrial = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.picspinso = New System.Windows.Forms.PictureBox
        Me.Pictimetracker = New System.Windows.Forms.PictureBox
        Me.ttsplash = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnvideo = New System.Windows.Forms.Button
        Me.btnIAgreeNew = New System.Windows.Forms.Button
        Me.btnLoginExit = New System.Windows.Forms.Button
        Me.lblMsg4 = New System.Windows.Forms.Label
        Me.lblMsg3 = New System.Windows.Forms.Label
        Me.lblMsg2 = New System.Windows.Forms.Label
        Me.lblMsg1 = New System.Windows.Forms.Label
        Me.lblTitle = New System.Windows.Forms.Label
        Me.btnDontAgree = New System.Windows.Forms.Button
        Me.picFreeTrial = New System.Windows.Forms.PictureBox
        Me.lblTrialCount = New System.Windows.Forms.Label
        CType(Me.picREgister, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picIagree, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picExit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picspinso, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pictimetracker, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFreeTrial, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnIagree
        '
        Me.btnIagree.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIagree.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIagree.ForeColor = System.Drawing.Color.Maroon
        Me.btnIagree.Location = New System.Drawing.Point(519, 67)
        Me.btnIagree.Name = "btnIagree"
        Me.btnIagree.Size = New System.Drawing.Size(75, 23)
        Me.btnIagree.TabIndex = 0
        Me.btnIagree.Text = "I Agree"
        Me.btnIagree.UseVisualStyleBackColor = True
        Me.btnIagree.Visible = False
        '
        'lblwarning
        '
        Me.lblwarning.BackColor = System.Drawing.Color.Transparent
        Me.lblwarning.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblwarning.ForeColor = System.Drawing.Color.White
        Me.lblwarning.Location = New System.Drawing.Point(33, 67)
        Me.lblwarning.Name = "lblwarning"
        Me.lblwarning.Size = New System.Drawing.Size(125, 61)
        Me.lblwarning.TabIndex = 16
        Me.lblwarning.Text = resources.GetString("lblwarning.Text")
        Me.lblwarning.Visible = False
        '
        'lblText
        '
        Me.lblText.BackColor = System.Drawing.Color.Transparent
        Me.lblText.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblText.ForeColor = System.Drawing.Color.Silver
        Me.lblText.Location = New System.Drawing.Point(569, 110)
        Me.lblText.Name = "lblText"
        Me.lblText.Size = New System.Drawing.Size(232, 20)
        Me.lblText.TabIndex = 20
        Me.lblText.Text = "a software product company"
        Me.lblText.Visible = False
        '
        'picREgister
        '
        Me.picREgister.BackColor = System.Drawing.Color.Transparent
        Me.picREgister.Location = New System.Drawing.Point(684, 624)
        Me.picREgister.Name = "picREgister"
        Me.picREgister.Size = New System.Drawing.Size(136, 28)
        Me.picREgister.TabIndex = 21
        Me.picREgister.TabStop = False
        Me.picREgister.Visible = False
        '
        'picIagree
        '
        Me.picIagree.BackColor = System.Drawing.Color.Transparent
        Me.picIagree.Location = New System.Drawing.Point(255, 8)
        Me.picIagree.Name = "picIagree"
        Me.picIagree.Size = New System.Drawing.Size(79, 28)
        Me.picIagree.TabIndex = 18
        Me.picIagree.TabStop = False
        Me.ttsplash.SetToolTip(Me.picIagree, "I agree")
        Me.picIagree.Visible = False
        '
        'picExit
        '
        Me.picExit.BackColor = System.Drawing.Color.Transparent
        Me.picExit.Location = New System.Drawing.Point(380, 44)
        Me.picExit.Name = "picExit"
        Me.picExit.Size = New System.Drawing.Size(23, 22)
        Me.picExit.TabIndex = 17
        Me.picExit.TabStop = False
        Me.ttsplash.SetToolTip(Me.picExit, "Close")
        Me.picExit.Visible = False
        '
        'lblTrial
        '
        Me.lblTrial.BackColor = System.Drawing.Color.Transparent
        Me.lblTrial.Font = New System.Drawing.Font("Trebuchet MS", 12.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTrial.ForeColor = System.Drawing.Color.Black
        Me.lblTrial.Location = New System.Drawing.Point(163, 92)
        Me.lblTrial.Name = "lblTrial"
        Me.lblTrial.Size = New System.Drawing.Size(358, 38)
        Me.lblTrial.TabIndex = 31
        Me.lblTrial.Text = "Thank you for evaluating TimeTracker  "
        Me.lblTrial.Visible = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(164, 112)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(137, 18)
        Me.Label2.TabIndex = 32
        Me.Label2.Text = "Northwind Softworks"
        Me.Label2.Visible = False
        '
        'picspinso
        '
        Me.picspinso.BackColor = System.Drawing.Color.Transparent
        Me.picspinso.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picspinso.Location = New System.Drawing.Point(365, 8)
        Me.picspinso.Name = "picspinso"
        Me.picspinso.Size = New System.Drawing.Size(80, 24)
        Me.picspinso.TabIndex = 38
        Me.picspinso.TabStop = False
        Me.ttsplash.SetToolTip(Me.picspinso, "Visit vendor.example")
        Me.picspinso.Visible = False
        '
        'Pictimetracker
        '
        Me.Pictimetracker.BackColor = System.Drawing.Color.Transparent
        Me.Pictimetracker.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pictimetracker.Location = New System.Drawing.Point(12, 13)
        Me.Pictimetracker.Name = "Pictimetracker"
        Me.Pictimetracker.Size = New System.Drawing.Size(210, 35)
        Me.Pictimetracker.TabIndex = 39
        Me.Pictimetracker.TabStop = False
        Me.ttsplash.SetToolTip(Me.Pictimetracker, "Visit TimeTracker page")
        Me.Pictimetracker.Visible = False
        '
        'btnvideo
        '
        Me.btnvideo.BackColor = System.Drawing.Color.Black
        Me.btnvideo.FlatAppearance.BorderColor = System.Drawing.Color.DodgerBlue
        Me.btnvideo.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnvideo.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.btnvideo.ForeColor = System.Drawing.Color.White
        Me.btnvideo.Location = New System.Drawing.Point(143, 624)
        Me.btnvideo.Name = "btnvideo"
        Me.btnvideo.Size = New System.Drawing.Size(107, 28)
        Me.btnvideo.TabIndex = 44
        Me.btnvideo.Text = "Watch video"
        Me.btnvideo.UseVisualStyleBackColor = False
        Me.btnvideo.Visible = False
        '
        'btnIAgreeNew
        '
        Me.btnIAgreeNew.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnIAgreeNew.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Me.btnIAgreeNew.FlatAppearance.BorderColor = System.Drawing.Color.DodgerBlue
        Me.btnIAgreeNew.FlatAppearance.BorderSize = 0
        Me.btnIAgreeNew.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIAgreeNew.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnIAgreeNew.ForeColor = System.Drawing.Color.White
        Me.btnIAgreeNew.Location = New System.Drawing.Point(311, 485)
        Me.btnIAgreeNew.Name = "btnIAgreeNew"
        Me.btnIAgreeNew.Size = New System.Drawing.Size(329, 40)
        Me.btnIAgreeNew.TabIndex = 48
        Me.btnIAgreeNew.Text = "I Agree"
        Me.btnIAgreeNew.UseVisualStyleBackColor = False
        '
        'btnLoginExit
        '
        Me.btnLoginExit.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnLoginExit.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnLoginExit.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gainsboro
        Me.btnLoginExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLoginExit.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLoginExit.ForeColor = System.Drawing.Color.Maroon
        Me.btnLoginExit.Location = New System.Drawing.Point(476, 8)
        Me.btnLoginExit.Name = "btnLoginExit"
        Me.btnLoginExit.Size = New System.Drawing.Size(32, 28)
        Me.btnLoginExit.TabIndex = 53
        Me.btnLoginExit.Text = "X"
        Me.btnLoginExit.UseVisualStyleBackColor = False
        Me.btnLoginExit.Visible = False
        '
        'lblMsg4
        '
        Me.lblMsg4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblMsg4.AutoSize = True
        Me.lblMsg4.BackColor = System.Drawing.Color.White
        Me.lblMsg4.Font = New System.Drawing.Font("Verdana", 11.25!)
        Me.lblMsg4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.lblMsg4.Location = New System.Drawing.Point(184, 418)
        Me.lblMsg4.Name = "lblMsg4"
        Me.lblMsg4.Size = New System.Drawing.Size(424, 18)
        Me.lblMsg4.TabIndex = 66
        Me.lblMsg4.Text = "Click ""I Agree"" if you agree to above terms && conditions"
        '
        'lblMsg3
        '
        Me.lblMsg3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblMsg3.AutoSize = True
        Me.lblMsg3.BackColor = System.Drawing.Color.White
        Me.lblMsg3.Font = New System.Drawing.Font("Verdana", 11.25!)
        Me.lblMsg3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.lblMsg3.Location = New System.Drawing.Point(184, 388)
        Me.lblMsg3.Name = "lblMsg3"
        Me.lblMsg3.Size = New System.Drawing.Size(483, 18)
        Me.lblMsg3.TabIndex = 65
        Me.lblMsg3.Text = "For free support during Trial period mail us at sales@vendor.example"
        '
        'lblMsg2
        '
        Me.lblMsg2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblMsg2.AutoSize = True
        Me.lblMsg2.BackColor = System.Drawing.Color.White
        Me.lblMsg2.Font = New System.Drawing.Font("Verdana", 11.25!)
        Me.lblMsg2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.lblMsg2.Location = New System.Drawing.Point(184, 359)
        Me.lblMsg2.Name = "lblMsg2"
        Me.lblMsg2.Size = New System.Drawing.Size(265, 18)
        Me.lblMsg2.TabIndex = 64
        Me.lblMsg2.Text = "Trial version has cap of few entries"
        '
        'lblMsg1
        '
        Me.lblMsg1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblMsg1.AutoSize = True
        Me.lblMsg1.BackColor = System.Drawing.Color.White
        Me.lblMsg1.Font = New System.Drawing.Font("Verdana", 11.25!)
        Me.lblMsg1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.lblMsg1.Location = New System.Drawing.Point(184, 330)
        Me.lblMsg1.Name = "lblMsg1"
        Me.lblMsg1.Size = New System.Drawing.Size(450, 18)
        Me.lblMsg1.TabIndex = 63
        Me.lblMsg1.Text = "TimeTracker Trial version should be used for evaluation only"
        '
        'lblTitle
        '
        Me.lblTitle.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblTitle.AutoSize = True
        Me.lblTitle.BackColor = System.Drawing.Color.White
        Me.lblTitle.Font = New System.Drawing.Font("Verdana", 18.0!)
        Me.lblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.lblTitle.Location = New System.Drawing.Point(162, 288)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(461, 29)
        Me.lblTitle.TabIndex = 62
        Me.lblTitle.Text = "Thank you for evaluating TimeTracker"
        '
        'btnDontAgree
        '
        Me.btnDontAgree.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnDontAgree.BackColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.btnDontAgree.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.btnDontAgree.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDontAgree.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnDontAgree.ForeColor = System.Drawing.Color.White
        Me.btnDontAgree.Location = New System.Drawing.Point(167, 485)
        Me.btnDontAgree.Name = "btnDontAgree"
        Me.btnDontAgree.Size = New System.Drawing.Size(126, 40)
        Me.btnDontAgree.TabIndex = 61
        Me.btnDontAgree.Text = "I Don't"
        Me.btnDontAgree.UseVisualStyleBackColor = False
        '
        'picFreeTrial
        '
        Me.picFreeTrial.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.picFreeTrial.BackColor = System.Drawing.Color.White
        Me.picFreeTrial.BackgroundImage = My.Resources.Resources.I_Agree_2024
        Me.picFreeTrial.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.picFreeTrial.Location = New System.Drawing.Point(105, 151)
        Me.picFreeTrial.Name = "picFreeTrial"
        Me.picFreeTrial.Size = New System.Drawing.Size(698, 425)
        Me.picFreeTrial.TabIndex = 67
        Me.picFreeTrial.TabStop = False
        '
        'lblTrialCount
        '
        Me.lblTrialCount.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblTrialCount.AutoSize = True
        Me.lblTrialCount.BackColor = System.Drawing.Color.White
        Me.lblTrialCount.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTrialCount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Me.lblTrialCount.Location = New System.Drawing.Point(397, 466)
        Me.lblTrialCount.Name = "lblTrialCount"
        Me.lblTrialCount.Size = New System.Drawing.Size(162, 16)
        Me.lblTrialCount.TabIndex = 68
        Me.lblTrialCount.Text = "Timesheet Trial : 20/25"
        '
        'frmSplash
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(18, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(909, 727)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblTrialCount)
        Me.Controls.Add(Me.lblMsg4)
        Me.Controls.Add(Me.lblMsg3)
        Me.Controls.Add(Me.lblMsg2)
        Me.Controls.Add(Me.lblMsg1)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.btnDontAgree)
        Me.Controls.Add(Me.lblwarning)
        Me.Controls.Add(Me.btnLoginExit)
        Me.Controls.Add(Me.btnIAgreeNew)
        Me.Controls.Add(Me.btnvideo)
        Me.Controls.Add(Me.Pictimetracker)
        Me.Controls.Add(Me.picspinso)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblTrial)
        Me.Controls.Add(Me.picREgister)
        Me.Controls.Add(Me.lblText)
        Me.Controls.Add(Me.picIagree)
        Me.Controls.Add(Me.picExit)
        Me.Controls.Add(Me.btnIagree)
        Me.Controls.Add(Me.picFreeTrial)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSplash"
        Me.ShowInTaskbar = False
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.picREgister, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picIagree, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picExit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picspinso, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pictimetracker, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFreeTrial, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnIagree As System.Windows.Forms.Button
    Friend WithEvents lblwarning As System.Windows.Forms.Label
    Friend WithEvents picExit As System.Windows.Forms.PictureBox
    Friend WithEvents picIagree As System.Windows.Forms.PictureBox
    Friend WithEvents lblText As System.Windows.Forms.Label
    Friend WithEvents picREgister As System.Windows.Forms.PictureBox
    Friend WithEvents lblTrial As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents picspinso As System.Windows.Forms.PictureBox
    Friend WithEvents Pictimetracker As System.Windows.Forms.PictureBox
    Friend WithEvents ttsplash As System.Windows.Forms.ToolTip
    Friend WithEvents btnvideo As System.Windows.Forms.Button
    Friend WithEvents btnIAgreeNew As System.Windows.Forms.Button
    Friend WithEvents btnLoginExit As System.Windows.Forms.Button
    Friend WithEvents lblMsg4 As System.Windows.Forms.Label
    Friend WithEvents lblMsg3 As System.Windows.Forms.Label
    Friend WithEvents lblMsg2 As System.Windows.Forms.Label
    Friend WithEvents lblMsg1 As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents btnDontAgree As System.Windows.Forms.Button
    Friend WithEvents picFreeTrial As System.Windows.Forms.PictureBox
    Friend WithEvents lblTrialCount As System.Windows.Forms.Label
End Class
