Partial Class frmMainEnterprise
    Inherits System.Windows.Forms.Form

    Friend WithEvents mnuEnterprise As System.Windows.Forms.MenuStrip
    Friend WithEvents tsmiMy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiMyTimesheet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiLeave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiExpense As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiEntProjectMngr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiTimesheet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPLeave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPExpense As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiOrganization As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiDTimesheet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSubmitTimesheet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiLeaveRequest As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiExpenseDetail As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiExpenseSubmit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPMTmsDetails As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPMLvDetails As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPMExpDetails As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiOrgTimesheet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiOrgTimesheetDetails As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiOrgTimesheetMonthview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiOrgLeave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiOrgLeaveDetails As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiOrgExpense As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiOrgExpDetails As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdmin As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiProfileRights As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiIniSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiProMaster As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPProject As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPWork As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPEmployee As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiOrgMaster As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiMParameter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiMProject As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiMWork As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiTask As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSubTask As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiMEmployee As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiMLeave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiMHoliday As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiMonthView As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiForgotTimesheet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiReprtMngr As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiRMTimesheet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiRMExpense As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiRMLeave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiRMMaster As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiRMReports As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiRMTmsDetails As System.Windows.Forms.ToolStripMenuItem

End Class
