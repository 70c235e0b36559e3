Partial Class frmTimeSheet
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    Friend WithEvents TlStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents btnNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssNew As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssSave As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents umvmMonth As Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti
    Friend WithEvents cmsAdd As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UltraCalendarInfo1 As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents lblTmsDateTotal As System.Windows.Forms.Label
    Friend WithEvents uteNotes As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents grdProjectSummary As System.Windows.Forms.DataGridView
    Friend WithEvents grdTaskSummary As System.Windows.Forms.DataGridView
    Friend WithEvents ttTimeSheet As System.Windows.Forms.ToolTip
    Friend WithEvents btnSeeMore As System.Windows.Forms.Button
    Friend WithEvents cmsSeeMore As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiTimesheet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiExpnese As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiLeave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSubmit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiApprove As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiChekcStatus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents tsmiExpenseDetail As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnNotes As System.Windows.Forms.Button
    Friend WithEvents llOtHrs As System.Windows.Forms.LinkLabel
    Friend WithEvents grdOTReason As System.Windows.Forms.DataGridView
    Friend WithEvents grdExpense As System.Windows.Forms.DataGridView
    Friend WithEvents btnDeleteOTRsn As System.Windows.Forms.Button
    Friend WithEvents btnEditOTRsn As System.Windows.Forms.Button
    Friend WithEvents lblimgExpense As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents lblLeave As System.Windows.Forms.Label
    Friend WithEvents lblAtt As System.Windows.Forms.Label
    Friend WithEvents tsmiRequest As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiLeaveApprove As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents epTimesheet As System.Windows.Forms.ErrorProvider
    Friend WithEvents lblExpStatus As System.Windows.Forms.Label
    Friend WithEvents btnAddAtt As System.Windows.Forms.Button
    Friend WithEvents btnDelAtt As System.Windows.Forms.Button
    Friend WithEvents btnViewAtt As System.Windows.Forms.Button
    Friend WithEvents grdAttachment As System.Windows.Forms.DataGridView
    Friend WithEvents btnAddLink As System.Windows.Forms.Button
    Friend WithEvents btnDeleteLink As System.Windows.Forms.Button
    Friend WithEvents btnView As System.Windows.Forms.Button
    Friend WithEvents grdLink As System.Windows.Forms.DataGridView
End Class
