Partial Class frmTimeSheet
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    Friend WithEvents tsmiTask9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiTask10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblStatusRejected As System.Windows.Forms.Label
    Friend WithEvents lblStatusApproved As System.Windows.Forms.Label
    Friend WithEvents udvDay As Infragistics.Win.UltraWinSchedule.UltraDayView
    Friend WithEvents lblOvertimeReason As System.Windows.Forms.Label
    Friend WithEvents btnPreMonth As System.Windows.Forms.Button
    Friend WithEvents btnNxtMnth As System.Windows.Forms.Button
    Friend WithEvents picLock As System.Windows.Forms.PictureBox
    Friend WithEvents ugbDetails As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblMonth As System.Windows.Forms.Label
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents btnPrev As System.Windows.Forms.Button
    Friend WithEvents tsbAdd As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbEdit As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssAdd As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tssEdit As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tssDelete As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents dtpToTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblTrialCount As System.Windows.Forms.Label
    Friend WithEvents cmsTimesheetDelete As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmDeleteTimesheet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsptitle As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tsbQukLnk As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsmiTimesheetQlnk As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiExpQl As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQlLeave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQlSubmit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQlCheckStatus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQlExpDet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiRequestQl As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblSubHeading As System.Windows.Forms.Label
    Friend WithEvents btnMnuAttachment As System.Windows.Forms.Button
    Friend WithEvents cmsAttachment As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiAttachmentView As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAttachmentAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAttachmentDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnMnuLink As System.Windows.Forms.Button
    Friend WithEvents cmsLink As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiLinkView As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiLinkAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiLinkDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnMnuFTP As System.Windows.Forms.Button
    Friend WithEvents cmsFTP As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiFTPView As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiFTPAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiFTPDelete As System.Windows.Forms.ToolStripMenuItem
End Class
