' Dispatches clicks on the main window's menu toolbar to the screens and actions of the
' application, using the clicked tool's Key string. Most branches open an MDI child form in one of
' two ways. Some keep a single shared instance in a field of ObjectForm and only bring it forward
' on later clicks. Others build a fresh form on every click and set a numeric Load property, so
' one form class serves several menus. The remaining branches read or migrate the data version,
' open help documents or web pages, and run backup or restore routines, each reporting errors in a
' critical message box.
#Region "Imports"
Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.Windows.Forms
Imports System.Drawing

Imports System.Drawing.Printing
Imports System.IO
Imports Microsoft.Win32

Imports DataTable = System.Data.DataTable
Imports System.IO.StreamReader
Imports System.IO.StreamWriter
Imports Infragistics.Win.UltraWinDock
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.Misc
Imports System.Data.OleDb
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win

Imports Infragistics.Win.UltraWinChart
Imports Infragistics.UltraChart.Data
Imports Infragistics.UltraChart.Data.CLDataProvider
Imports Infragistics.UltraChart.Resources

Imports Infragistics.UltraChart.Core.Layout
Imports Infragistics.UltraChart.Core.Primitives
Imports Infragistics.Win.UltraWinToolbars

Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Excel
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports System.Drawing.Printing.PaperKind
Imports ZipHelper
Imports System.Management
#End Region
Partial Public Class frmMainEnterprise
    Inherits System.Windows.Forms.Form

#Region "Menu Click"
    ''' <summary>
    ''' Handles ToolClick from utmMenu, the Infragistics toolbars manager, and branches on
    ''' e.Tool.Key. A key that matches no Case falls through the Select and nothing happens. The
    ''' outer Try catches whatever a branch without its own handler throws, such as the web-page
    ''' branches, and shows it in the same message-box style as the inner handlers.
    ''' </summary>
    Private Sub utmMenu_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles utmMenu.ToolClick
        ''set up our response to the ToolClicked event
        Try
            ' Each Case string must match the tool's Key exactly as it is defined on the toolbar.
            ' A key renamed there, or spelled differently here (note "mnuMyEpenseDetails" and
            ' "mnuRMMAsterEmployee"), silently stops reaching its branch.
            Select Case e.Tool.Key
                Case "mnuMyProfile"
                    ' The wait cursor is set before the form is built, because constructing a form
                    ' and running its load code can take a moment. The arrow is restored after the
                    ' Try, so it comes back whether or not the form opened.
                    Me.Cursor = Cursors.WaitCursor
                    Try
                        ' Single-instance pattern: ObjectForm.objfrmMyProfile holds the profile
                        ' window. While the field is Nothing, a new form is created, parented and
                        ' shown. Otherwise the existing one is only focused, so a repeat click
                        ' never opens a second copy. The test is only for Nothing, so a new window
                        ' is made only while the field is empty.
                        If IsNothing(ObjectForm.objfrmMyProfile) Then
                            ObjectForm.objfrmMyProfile = New frmMyProfile
                            ' MdiParent is set before Show so the form appears inside the MDI
                            ' parent from its first display rather than as a separate top-level
                            ' window.
                            ObjectForm.objfrmMyProfile.MdiParent = ow_Main
                            ObjectForm.objfrmMyProfile.Show()
                        Else
                            ' Focusing the existing child brings it forward without re-creating
                            ' it, so its current state is kept as the user left it.
                            ObjectForm.objfrmMyProfile.Focus()
                        End If
                    Catch ex As Exception
                        ' If Show itself throws, the field already holds the new instance, so the
                        ' next click takes the Focus path instead of creating another form.
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try
                    ' Runs after the Try, so the arrow returns on success and failure alike.
                    Me.Cursor = Cursors.Arrow

                ' Uses the same single-instance steps as the profile window, through
                ' ObjectForm.objfrmChangePassword. "mnuUserChangePassword" further down uses the
                ' same field, so both menu entries reach one window.
                Case "mnuMyChangePassword"
                    Me.Cursor = Cursors.WaitCursor
                    Try
                        If IsNothing(ObjectForm.objfrmChangePassword) Then
                            ObjectForm.objfrmChangePassword = New frmChangePassword
                            ObjectForm.objfrmChangePassword.MdiParent = ow_Main
                            ObjectForm.objfrmChangePassword.Show()
                        Else
                            ObjectForm.objfrmChangePassword.Focus()
                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try
                    Me.Cursor = Cursors.Arrow

                ' frmPopup is used through the Visual Basic default form instance rather than a
                ' New object, so repeat clicks show that same instance again. This branch does not
                ' change the cursor.
                Case "mnuMyPendingTask"
                    Try
                        frmPopup.MdiParent = ow_Main
                        frmPopup.Show()
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try


                ' The ad hoc group timesheet uses the shared-field pattern with ow_Main as parent
                ' and leaves the cursor alone.
                Case "mnuAdhocGroupTimesheet"
                    Try
                        If IsNothing(ObjectForm.objfrmAdhocTimeSheet) Then
                            ObjectForm.objfrmAdhocTimeSheet = New frmAdhocTimesheet
                            ObjectForm.objfrmAdhocTimeSheet.MdiParent = ow_Main
                            ObjectForm.objfrmAdhocTimeSheet.Show()
                        Else
                            ObjectForm.objfrmAdhocTimeSheet.Focus()
                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try


                ' Same pattern as the ad hoc timesheet, with its own field in ObjectForm, so the
                ' two ad hoc windows can be open at once.
                Case "mnuAdhocGroupMonthview"
                    Try
                        If IsNothing(ObjectForm.objfrmAdhocMonthView) Then
                            ObjectForm.objfrmAdhocMonthView = New frmAdhocMonthView
                            ObjectForm.objfrmAdhocMonthView.MdiParent = ow_Main
                            ObjectForm.objfrmAdhocMonthView.Show()
                        Else
                            ObjectForm.objfrmAdhocMonthView.Focus()
                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try

                ' A new frmEmployee is created on every click, so several employee windows can be
                ' open together. This entry sets LoadEmployee to 28, while the project manager and
                ' resource manager menus open the same form with 11 and 49. That value is the only
                ' thing that distinguishes these entries here. The parent is Me, not ow_Main.
                Case "mnuMasterEmployee"
                    Try
                        Dim objfrm As New frmEmployee
                        objfrm.MdiParent = Me
                        ' LoadEmployee is assigned before Show, so the form has the value by the
                        ' time its load code runs.
                        objfrm.LoadEmployee = 28
                        objfrm.Show()
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try
                    ' This branch never sets the wait cursor, so the line only puts back the
                    ' arrow.
                    Me.Cursor = Cursors.Arrow

                ' Uses the per-click pattern with frmProject and LoadProject 13; the project
                ' manager menu passes 9 to the same form.
                Case "mnuMasterProject"
                    Try
                        Dim objfrm As New frmProject
                        objfrm.MdiParent = Me
                        objfrm.LoadProject = 13
                        objfrm.Show()
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try

                ' frmWork gets LoadWork 14 from this entry and 10 from the project manager menu,
                ' each click making a new window.
                Case "mnuMasterWork"
                    Try
                        Dim objfrm As New frmWork
                        objfrm.MdiParent = Me
                        objfrm.LoadWork = 14
                        objfrm.Show()
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try

                ' Task and subtask are single-instance forms parented to Me rather than ow_Main,
                ' as are leave, parameter and profile rights below.
                Case "mnuMasterTask"
                    Try
                        If IsNothing(ObjectForm.objfrmTask) Then
                            ObjectForm.objfrmTask = New frmTask
                            ObjectForm.objfrmTask.MdiParent = Me
                            ObjectForm.objfrmTask.Show()
                        Else
                            ObjectForm.objfrmTask.Focus()
                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try

                ' Has its own field, separate from the task form, so task and subtask windows can
                ' be open side by side.
                Case "mnuMasterSubTask"
                    Try
                        If IsNothing(ObjectForm.objfrmSubTask) Then
                            ObjectForm.objfrmSubTask = New frmSubTask
                            ObjectForm.objfrmSubTask.MdiParent = Me
                            ObjectForm.objfrmSubTask.Show()
                        Else
                            ObjectForm.objfrmSubTask.Focus()
                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try

                ' Holiday is parented to ow_Main, unlike its neighbours leave and parameter, which
                ' use Me.
                Case "mnuMasterHoliday"
                    Try
                        If IsNothing(ObjectForm.objfrmHoliday) Then
                            ObjectForm.objfrmHoliday = New frmHoliday()
                            ObjectForm.objfrmHoliday.MdiParent = ow_Main
                            ObjectForm.objfrmHoliday.Show()
                        Else
                            ObjectForm.objfrmHoliday.Focus()
                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try

                ' Leave master keeps one instance in ObjectForm.objfrmLeave. This is a different
                ' form from frmRequestLeave, which the leave request and leave detail menus create
                ' fresh.
                Case "mnuMasterLeave"
                    Try
                        If IsNothing(ObjectForm.objfrmLeave) Then
                            ObjectForm.objfrmLeave = New frmLeave()
                            ObjectForm.objfrmLeave.MdiParent = Me
                            ObjectForm.objfrmLeave.Show()
                        Else
                            ObjectForm.objfrmLeave.Focus()
                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try

                ' Parameter window uses the single-instance pattern with Me as parent.
                Case "mnuMasterParameter"
                    Try
                        If IsNothing(ObjectForm.objfrmParameter) Then
                            ObjectForm.objfrmParameter = New frmParameter()
                            ObjectForm.objfrmParameter.MdiParent = Me
                            ObjectForm.objfrmParameter.Show()
                        Else
                            ObjectForm.objfrmParameter.Focus()
                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try

                ' Profile rights uses the single-instance pattern with Me as parent.
                Case "mnuAdminProfileRights"
                    Try
                        If IsNothing(ObjectForm.objfrmProfileRights) Then
                            ObjectForm.objfrmProfileRights = New frmProfileRights()
                            ObjectForm.objfrmProfileRights.MdiParent = Me
                            ObjectForm.objfrmProfileRights.Show()
                        Else
                            ObjectForm.objfrmProfileRights.Focus()
                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try

                ' frmForceLogin has no shared field, so every click opens another window.
                Case "mnuAdminForceLogout"
                    Try
                        Dim objfrm As New frmForceLogin
                        objfrm.MdiParent = Me
                        objfrm.Show()
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try

                ' Single-instance child of ow_Main, shown without a wait cursor.
                Case "mnuSysadminLite2License"
                    Try
                        If IsNothing(ObjectForm.objfrmLite2License) Then
                            ObjectForm.objfrmLite2License = New frmLite2License
                            ObjectForm.objfrmLite2License.MdiParent = ow_Main
                            ObjectForm.objfrmLite2License.Show()
                        Else
                            ObjectForm.objfrmLite2License.Focus()
                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try

                ' Follows the same single-instance steps as the license window, with its own
                ' field.
                Case "mnuSysadminMigrateAccesstoSQL"
                    Try
                        If IsNothing(ObjectForm.objfrmMigrateAccess2SQL) Then
                            ObjectForm.objfrmMigrateAccess2SQL = New frmMigrateAccess2SQL
                            ObjectForm.objfrmMigrateAccess2SQL.MdiParent = ow_Main
                            ObjectForm.objfrmMigrateAccess2SQL.Show()
                        Else
                            ObjectForm.objfrmMigrateAccess2SQL.Focus()
                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try

                ' For a script window that is already open, the branch maximizes it after
                ' focusing, so a minimized or restored copy comes back full size. Only this branch
                ' and the encrypt branch do that.
                Case "mnuSysadminRunScript"
                    Try
                        If IsNothing(ObjectForm.go_frmRunScript) Then
                            ObjectForm.go_frmRunScript = New frmRunScript
                            ObjectForm.go_frmRunScript.MdiParent = ow_Main
                            ObjectForm.go_frmRunScript.Show()
                        Else
                            ObjectForm.go_frmRunScript.Focus()
                            ObjectForm.go_frmRunScript.WindowState = FormWindowState.Maximized
                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try

                ' Mirrors the run-script branch: if an instance exists, it is focused and then
                ' maximized.
                Case "mnuSysadminEncrypt"
                    Try
                        If IsNothing(ObjectForm.go_frmEncrypt) Then
                            ObjectForm.go_frmEncrypt = New frmEncrypt
                            ObjectForm.go_frmEncrypt.MdiParent = ow_Main
                            ObjectForm.go_frmEncrypt.Show()
                        Else
                            ObjectForm.go_frmEncrypt.Focus()
                            ObjectForm.go_frmEncrypt.WindowState = FormWindowState.Maximized
                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try

                ' Wizard window uses the single-instance pattern without a forced window state.
                Case "mnuSysadminWizard"
                    Try
                        If IsNothing(ObjectForm.objfrmWizard) Then
                            ObjectForm.objfrmWizard = New frmWizard
                            ObjectForm.objfrmWizard.MdiParent = ow_Main
                            ObjectForm.objfrmWizard.Show()
                        Else
                            ObjectForm.objfrmWizard.Focus()
                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try

                ' frmCreateDatabase, like frmPopup and frmRegister, is reached through its default
                ' form instance rather than a field in ObjectForm.
                Case "mnuSysadminCreateDatabase"
                    Try
                        frmCreateDatabase.MdiParent = ow_Main
                        frmCreateDatabase.Show()
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try


                ' Reads the highest davID in Dataversion and reports it as the current data
                ' version. MAX returns one value however many rows there are. CShort must be able
                ' to turn it into a Short, so a result of 2 shows "Current Data Version : 2",
                ' while a value that cannot convert throws and is shown by the catch.
                Case "mnuSysadminUpgradeDbCurrentdataversion"
                    Dim ls_sql As String = String.Empty
                    Dim davID As Short = 0
                    Try
                        ls_sql = "SELECT MAX(davID) FROM Dataversion"
                        davID = CShort(clsDataStore.Access.GetSingleValue(ls_sql))
                        ' The number is joined to the text by string concatenation, so it appears
                        ' as plain digits.
                        MsgBox("Current Data Version : " & davID, MsgBoxStyle.Information, "TimeTracker")
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try


                ' Migration runs only when the highest DataVersion id is exactly 1, and target
                ' version 2 is handed to wp_StartMigration. A value of 2 gets a warning that the
                ' update is already done. Any other value, such as 3, matches neither branch and
                ' the click does nothing visible.
                Case "mnuSysadminUpgradeDatabaseFrom1To2"
                    Dim DVID As Integer, ls_SQL As String
                    Try
                        ls_SQL = "SELECT MAX(davID) AS MaxVerID FROM DataVersion"
                        DVID = CInt(clsDataStore.Access.GetSingleValue(ls_SQL))
                        If DVID = 1 Then
                            ' The wait cursor is set only on the migration path; the reset after
                            ' the Try clears it on every path, including when wp_StartMigration
                            ' throws.
                            Me.Cursor = Cursors.WaitCursor
                            wp_StartMigration(2)
                        ElseIf DVID = 2 Then
                            MsgBox("Data version 2 is already updated.", MsgBoxStyle.Exclamation, "TimeTracker")
                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try
                    Me.Cursor = Cursors.Arrow

                ' Opens the Getting Started document in the Help folder under sl_ApplicationPath.
                ' The path is built by plain concatenation with a leading backslash, so an
                ' application path of C:\App gives C:\App\Help\Getting Started-TimeTracker.doc.
                Case "mnuHelpGettingstarted"
                    Dim ls_FileName As String = String.Empty
                    Try
                        ls_FileName = sl_ApplicationPath & "\Help\Getting Started-TimeTracker.doc"
                        ' Existence is checked first, so a missing file gives a short message.
                        ' Process.Start on a document path opens it with the program the system
                        ' associates with .doc files.
                        If File.Exists(ls_FileName) Then
                            Process.Start(ls_FileName)
                        Else
                            ' Reached only when the file is absent; a file that exists but fails
                            ' to open goes to the catch instead.
                            MsgBox("Specified file not found", MsgBoxStyle.Critical, "TimeTracker")
                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try

                ' Chooses the help page by lg_Edition: 1 and 8 each have their own page, and every
                ' other value, including 0, gets the default page. There is no inner Try, so an
                ' error from ExitUrl_Ext or gp_ProcessInfo is caught by the outer handler.
                Case "mnuHelpOnlinetutorialVideo"
                    Dim videoURL As String
                    Me.Cursor = Cursors.WaitCursor
                    videoURL = ""

                    Me.Cursor = Cursors.WaitCursor
                    Select Case lg_Edition
                        Case 1
                            videoURL = "https://www.product-site.example/TimeTracker/Lite/Help/index.html"
                        Case 8
                            videoURL = "https://www.product-site.example/TimeTracker/Basic/Help/index.html"
                        Case Else
                            videoURL = "https://www.product-site.example/TimeTracker/Standard/Help/index.html"

                    End Select
                    ' The string from ExitUrl_Ext is appended to whichever page was chosen before
                    ' the whole address goes to gp_ProcessInfo. The website branches below add the
                    ' same suffix.
                    videoURL &= clsApp.Application.ExitUrl_Ext()
                    gp_ProcessInfo(videoURL)
                    Me.Cursor = Cursors.Arrow


                    Me.Cursor = Cursors.Arrow


                ' The website entries share one shape: a fixed base page, the ExitUrl_Ext suffix,
                ' then gp_ProcessInfo, with the wait cursor around the call and no inner error
                ' handler.
                Case "mnuHelpWebsite"
                    Dim URL_Path As String
                    Me.Cursor = Cursors.WaitCursor
                    URL_Path = ""

                    Me.Cursor = Cursors.WaitCursor
                    URL_Path = "http://www.product-site.example/Index.html"
                    ' The suffix is appended after the base page, so the base page must not
                    ' already end with text that the suffix would clash with.
                    URL_Path &= clsApp.Application.ExitUrl_Ext()

                    gp_ProcessInfo(URL_Path)
                    Me.Cursor = Cursors.Arrow


                    Me.Cursor = Cursors.Arrow

                Case "mnuHelpGalbetia"
                    Dim URL_Path As String
                    Me.Cursor = Cursors.WaitCursor
                    URL_Path = ""

                    Me.Cursor = Cursors.WaitCursor
                    ' mnuHelpWebsiteGalbetia further down opens this same base page, but through
                    ' wp_ProcessInfo with a query string instead of the ExitUrl_Ext suffix.
                    URL_Path = "http://www.vendor.example/Index.html"
                    URL_Path &= clsApp.Application.ExitUrl_Ext()
                    gp_ProcessInfo(URL_Path)
                    Me.Cursor = Cursors.Arrow


                    Me.Cursor = Cursors.Arrow

                ' Uses the same base-page, suffix and gp_ProcessInfo steps as the website entry,
                ' for a different page.
                Case "mnuHelpTimeTracker"
                    Dim URL_Path As String
                    Me.Cursor = Cursors.WaitCursor
                    URL_Path = ""

                    Me.Cursor = Cursors.WaitCursor
                    URL_Path = "http://www.product-site.example/TimeTracker/index.html"
                    URL_Path &= clsApp.Application.ExitUrl_Ext()

                    gp_ProcessInfo(URL_Path)
                    Me.Cursor = Cursors.Arrow


                    Me.Cursor = Cursors.Arrow

                ' Uses the same steps again, for a different page.
                Case "mnuHelpFreeSoftware"
                    Dim URL_Path As String
                    Me.Cursor = Cursors.WaitCursor
                    URL_Path = ""

                    Me.Cursor = Cursors.WaitCursor
                    URL_Path = "https://www.product-site.example/Free-Software/index.html"
                    URL_Path &= clsApp.Application.ExitUrl_Ext()
                    gp_ProcessInfo(URL_Path)
                    Me.Cursor = Cursors.Arrow


                    Me.Cursor = Cursors.Arrow

                ' Unlike the entries above, this branch sends the address to wp_ProcessInfo and
                ' builds the query string itself: "Source_TimeTracker_", then Product_Edition,
                ' then "_exe". The ExitUrl_Ext suffix is not added. Errors are caught locally, and
                ' the cursor is reset after the Try.
                Case "mnuHelpWebsiteGalbetia"
                    Me.Cursor = Cursors.WaitCursor
                    Try
                        wp_ProcessInfo("http://www.vendor.example/Index.html?Source_TimeTracker_" & Product_Edition & "_exe")
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try
                    Me.Cursor = Cursors.Arrow


                ' Same as the previous branch for a different page, with the same query-string
                ' shape built from Product_Edition.
                Case "mnuHelpWebsiteGalbetiaTimetracker"
                    Me.Cursor = Cursors.WaitCursor
                    Try
                        wp_ProcessInfo("http://www.vendor.example/TimeTracker/Index.html?Source_TimeTracker_" & Product_Edition & "_exe")
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try
                    Me.Cursor = Cursors.Arrow


                ' Shares ObjectForm.objfrmChangePassword with "mnuMyChangePassword". Whichever
                ' entry opens the window first, the other one focuses it. This entry does not
                ' change the cursor.
                Case "mnuUserChangePassword"
                    Try
                        If IsNothing(ObjectForm.objfrmChangePassword) Then
                            ObjectForm.objfrmChangePassword = New frmChangePassword
                            ObjectForm.objfrmChangePassword.MdiParent = ow_Main
                            ObjectForm.objfrmChangePassword.Show()
                        Else
                            ObjectForm.objfrmChangePassword.Focus()
                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try

                Case "mnuUserExit"
                    Try
                        ' Closing the main window runs its closing steps (backup offer, session),
                        ' which end with Application.Exit.
                        Me.Close()
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try

                    '''''''Drilldown Form
                Case "mnuMyTimesheetDetails"
                    ' The personal timesheet detail window is single-instance under ow_Main.
                    ' Unlike most branches in this part of the menu, it does not set a wait
                    ' cursor.
                    Try
                        If IsNothing(ObjectForm.objfrmTimeSheet) Then
                            ObjectForm.objfrmTimeSheet = New frmTimeSheet()
                            ObjectForm.objfrmTimeSheet.MdiParent = ow_Main
                            ObjectForm.objfrmTimeSheet.Show()
                        Else
                            ObjectForm.objfrmTimeSheet.Focus()
                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try


                ' Submitting a timesheet has its own form and field, so it can be open alongside
                ' the detail window.
                Case "mnuMyTimesheetSubmit"
                    Try
                        If IsNothing(ObjectForm.objfrmSubmitTimesheet) Then
                            ObjectForm.objfrmSubmitTimesheet = New frmSubmitTimesheet
                            ObjectForm.objfrmSubmitTimesheet.MdiParent = ow_Main
                            ObjectForm.objfrmSubmitTimesheet.Show()
                        Else
                            ObjectForm.objfrmSubmitTimesheet.Focus()
                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try

                    Me.Cursor = Cursors.Arrow

                ' The personal month view uses its own field, separate from the project manager,
                ' resource manager and organisation month views further down.
                Case "mnuMyTimesheetMonthview"
                    Me.Cursor = Cursors.WaitCursor
                    Try
                        If IsNothing(ObjectForm.objfrmMonthview) Then
                            ObjectForm.objfrmMonthview = New frmMonthView
                            ObjectForm.objfrmMonthview.MdiParent = ow_Main
                            ObjectForm.objfrmMonthview.Show()
                        Else
                            ObjectForm.objfrmMonthview.Focus()
                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try
                    Me.Cursor = Cursors.Arrow

                ' The forgotten-timesheet request window is single-instance, with the wait cursor
                ' set around creation.
                Case "mnuMyTimesheetForgotTimesheet"
                    Me.Cursor = Cursors.WaitCursor
                    Try
                        If IsNothing(ObjectForm.objfrmForgotTimesheetRequest) Then
                            ObjectForm.objfrmForgotTimesheetRequest = New frmForgotTimesheetRequest
                            ObjectForm.objfrmForgotTimesheetRequest.MdiParent = ow_Main
                            ObjectForm.objfrmForgotTimesheetRequest.Show()
                        Else
                            ObjectForm.objfrmForgotTimesheetRequest.Focus()
                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try
                    Me.Cursor = Cursors.Arrow

                ' frmExpense is shared across roles and is told which case it serves through
                ' LoadExpDetail: 4 here, 37 for the project manager, 47 for the resource manager
                ' and 20 for the organisation menu. A new window opens on each click, parented to
                ' Me.
                Case "mnuMyEpenseDetails"
                    Me.Cursor = Cursors.WaitCursor
                    Try
                        Dim objfrm As New frmExpense
                        objfrm.MdiParent = Me
                        objfrm.LoadExpDetail = 4
                        objfrm.Show()
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try
                    Me.Cursor = Cursors.Arrow

                ' Submitting an expense uses a single shared instance, unlike the per-click
                ' expense detail window just above.
                Case "mnuMyEpenseSubmit"
                    Me.Cursor = Cursors.WaitCursor
                    Try
                        If IsNothing(ObjectForm.objfrmSubmitExpense) Then
                            ObjectForm.objfrmSubmitExpense = New frmSubmitExpense
                            ObjectForm.objfrmSubmitExpense.MdiParent = ow_Main
                            ObjectForm.objfrmSubmitExpense.Show()
                        Else
                            ObjectForm.objfrmSubmitExpense.Focus()
                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try
                    Me.Cursor = Cursors.Arrow

                ' A new frmRequestLeave is created on each click with LoadRequestLeave 3. The
                ' project manager, resource manager and organisation menus pass 38, 48 and 21 to
                ' the same form.
                Case "mnuMyLeaveRequest"
                    Me.Cursor = Cursors.WaitCursor
                    Try
                        Dim objfrm As New frmRequestLeave
                        objfrm.MdiParent = Me
                        objfrm.LoadRequestLeave = 3
                        objfrm.Show()

                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try
                    Me.Cursor = Cursors.Arrow

                ' The personal report window is single-instance under ow_Main.
                Case "mnuMyReportsReport"
                    Me.Cursor = Cursors.WaitCursor
                    Try
                        If IsNothing(ObjectForm.objfrmMyReport) Then
                            ObjectForm.objfrmMyReport = New frmMyReport
                            ObjectForm.objfrmMyReport.MdiParent = ow_Main
                            ObjectForm.objfrmMyReport.Show()
                        Else
                            ObjectForm.objfrmMyReport.Focus()
                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try
                    Me.Cursor = Cursors.Arrow

                ' The personal MIS window is single-instance under ow_Main.
                Case "mnuMyReportsMIS"
                    Me.Cursor = Cursors.WaitCursor
                    Try
                        If IsNothing(ObjectForm.objfrmMyMIS) Then
                            ObjectForm.objfrmMyMIS = New frmMyMIS
                            ObjectForm.objfrmMyMIS.MdiParent = ow_Main
                            ObjectForm.objfrmMyMIS.Show()
                        Else
                            ObjectForm.objfrmMyMIS.Focus()
                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try
                    Me.Cursor = Cursors.Arrow

                'Dashboard
                Case "mnuMyReportsDashboard"
                    ' Which dashboard opens depends on lg_Edition. Values 1, 8 or 2 open
                    ' frmLiteDashboard_My, and any other value opens frmMyDashboard. Each has its
                    ' own field, so a window opened by one route is never reused by the other.
                    Me.Cursor = Cursors.WaitCursor
                    Try
                        If lg_Edition = 1 Or lg_Edition = 8 Or lg_Edition = 2 Then
                            If IsNothing(ObjectForm.objfrmLiteDashboard_My) Then
                                ObjectForm.objfrmLiteDashboard_My = New frmLiteDashboard_My
                                ObjectForm.objfrmLiteDashboard_My.MdiParent = ow_Main
                                ObjectForm.objfrmLiteDashboard_My.Show()
                            Else
                                ObjectForm.objfrmLiteDashboard_My.Focus()
                            End If

                        Else
                            If IsNothing(ObjectForm.objfrmMyDashboard) Then
                                ObjectForm.objfrmMyDashboard = New frmMyDashboard
                                ObjectForm.objfrmMyDashboard.MdiParent = ow_Main
                                ObjectForm.objfrmMyDashboard.Show()
                            Else
                                ObjectForm.objfrmMyDashboard.Focus()
                            End If
                        End If

                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try
                    Me.Cursor = Cursors.Arrow

                    '' Project Manager
                Case "mnuPMTimesheetDetails"
                    ' Project manager views use their own forms and fields, apart from the
                    ' personal ones, so personal and manager windows of the same kind can be open
                    ' together.
                    Me.Cursor = Cursors.WaitCursor
                    Try
                        If IsNothing(ObjectForm.objfrmPMTimesheetDetail) Then
                            ObjectForm.objfrmPMTimesheetDetail = New frmPMTimesheetDetails
                            ObjectForm.objfrmPMTimesheetDetail.MdiParent = ow_Main
                            ObjectForm.objfrmPMTimesheetDetail.Show()
                        Else
                            ObjectForm.objfrmPMTimesheetDetail.Focus()
                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try
                    Me.Cursor = Cursors.Arrow

                ' The project manager month view is a separate single instance from the personal
                ' month view.
                Case "mnuPMTimesheetMonthview"
                    Me.Cursor = Cursors.WaitCursor
                    Try
                        If IsNothing(ObjectForm.objfrmPMMonthview) Then
                            ObjectForm.objfrmPMMonthview = New frmPMMonthview
                            ObjectForm.objfrmPMMonthview.MdiParent = ow_Main
                            ObjectForm.objfrmPMMonthview.Show()
                        Else
                            ObjectForm.objfrmPMMonthview.Focus()
                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try
                    Me.Cursor = Cursors.Arrow

                ' Creates a new frmExpense with LoadExpDetail 37 on every click.
                Case "mnuPMExpenseDetails"
                    Me.Cursor = Cursors.WaitCursor
                    Try
                        Dim objfrm As New frmExpense
                        objfrm.MdiParent = Me
                        objfrm.LoadExpDetail = 37
                        objfrm.Show()
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try
                    Me.Cursor = Cursors.Arrow

                ' Creates a new frmRequestLeave with LoadRequestLeave 38 on every click.
                Case "mnuPMLeaveDetails"
                    Me.Cursor = Cursors.WaitCursor
                    Try
                        Dim objfrm As New frmRequestLeave
                        objfrm.MdiParent = Me
                        objfrm.LoadRequestLeave = 38
                        objfrm.Show()
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try
                    Me.Cursor = Cursors.Arrow


                ' The project manager master entries build new forms on every click, parented to
                ' Me, with project 9, work 10 and employee 11 as their Load values.
                Case "mnuPMMasterProject"
                    Me.Cursor = Cursors.WaitCursor
                    Try
                        Dim objfrm As New frmProject
                        objfrm.MdiParent = Me
                        objfrm.LoadProject = 9
                        objfrm.Show()
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try
                    Me.Cursor = Cursors.Arrow

                Case "mnuPMMasterWork"
                    Me.Cursor = Cursors.WaitCursor
                    Try
                        Dim objfrm As New frmWork
                        objfrm.MdiParent = Me
                        objfrm.LoadWork = 10
                        objfrm.Show()
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try
                    Me.Cursor = Cursors.Arrow

                ' Uses the same frmEmployee class as the master and resource manager menus; only
                ' the LoadEmployee value of 11 differs.
                Case "mnuPMMasterEmployee"
                    Me.Cursor = Cursors.WaitCursor
                    Try
                        Dim objfrm As New frmEmployee
                        objfrm.MdiParent = Me
                        objfrm.LoadEmployee = 11
                        objfrm.Show()
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try
                    Me.Cursor = Cursors.Arrow

                ' The project manager report is single-instance under ow_Main.
                Case "mnuPMReportsReport"
                    Me.Cursor = Cursors.WaitCursor
                    Try
                        If IsNothing(ObjectForm.objfrmPMReport) Then
                            ObjectForm.objfrmPMReport = New frmPMReport
                            ObjectForm.objfrmPMReport.MdiParent = ow_Main
                            ObjectForm.objfrmPMReport.Show()
                        Else
                            ObjectForm.objfrmPMReport.Focus()
                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try
                    Me.Cursor = Cursors.Arrow

                ' The project manager MIS is single-instance under ow_Main.
                Case "mnuPMReportsMIS"
                    Me.Cursor = Cursors.WaitCursor
                    Try
                        If IsNothing(ObjectForm.objfrmPMMIS) Then
                            ObjectForm.objfrmPMMIS = New frmPMMIS
                            ObjectForm.objfrmPMMIS.MdiParent = ow_Main
                            ObjectForm.objfrmPMMIS.Show()
                        Else
                            ObjectForm.objfrmPMMIS.Focus()
                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try
                    Me.Cursor = Cursors.Arrow

                    ''Resource manager 
                Case "mnuRMTimesheetDetails"
                    ' The resource manager timesheet detail, approval and month view windows each
                    ' keep one instance in their own ObjectForm field.
                    Me.Cursor = Cursors.WaitCursor
                    Try
                        If IsNothing(ObjectForm.objfrmRMTimesheetDetail) Then
                            ObjectForm.objfrmRMTimesheetDetail = New frmRMTimesheetDetails
                            ObjectForm.objfrmRMTimesheetDetail.MdiParent = ow_Main
                            ObjectForm.objfrmRMTimesheetDetail.Show()
                        Else
                            ObjectForm.objfrmRMTimesheetDetail.Focus()
                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try
                    Me.Cursor = Cursors.Arrow

                ' The approval window has its own field, so approving and viewing timesheets can
                ' happen in two windows at once.
                Case "mnuRMTimesheetApprove"
                    Me.Cursor = Cursors.WaitCursor
                    Try
                        If IsNothing(ObjectForm.objfrmApproveTimesheet) Then
                            ObjectForm.objfrmApproveTimesheet = New frmApproveTimesheet
                            ObjectForm.objfrmApproveTimesheet.MdiParent = ow_Main
                            ObjectForm.objfrmApproveTimesheet.Show()
                        Else
                            ObjectForm.objfrmApproveTimesheet.Focus()
                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try
                    Me.Cursor = Cursors.Arrow

                Case "mnuRMTimesheetMonthview"
                    Me.Cursor = Cursors.WaitCursor
                    Try
                        If IsNothing(ObjectForm.objfrmRMMonthview) Then
                            ObjectForm.objfrmRMMonthview = New frmRMMonthview
                            ObjectForm.objfrmRMMonthview.MdiParent = ow_Main
                            ObjectForm.objfrmRMMonthview.Show()
                        Else
                            ObjectForm.objfrmRMMonthview.Focus()
                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try
                    Me.Cursor = Cursors.Arrow

                ' Approving forgotten timesheets uses its own single instance, apart from the
                ' request form on the personal menu.
                Case "mnuRMTimesheetApproveForgotTimesheet"
                    Me.Cursor = Cursors.WaitCursor
                    Try
                        If IsNothing(ObjectForm.objfrmApproveForgotTimesheet) Then
                            ObjectForm.objfrmApproveForgotTimesheet = New frmApproveForgotTimesheet
                            ObjectForm.objfrmApproveForgotTimesheet.MdiParent = ow_Main
                            ObjectForm.objfrmApproveForgotTimesheet.Show()
                        Else
                            ObjectForm.objfrmApproveForgotTimesheet.Focus()
                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try
                    Me.Cursor = Cursors.Arrow

                ' Creates a new frmExpense with LoadExpDetail 47 on every click.
                Case "mnuRMExpenseDetails"
                    Me.Cursor = Cursors.WaitCursor
                    Try
                        Dim objfrm As New frmExpense
                        objfrm.MdiParent = Me
                        objfrm.LoadExpDetail = 47
                        objfrm.Show()
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try
                    Me.Cursor = Cursors.Arrow

                ' Expense approval is single-instance under ow_Main.
                Case "mnuRMExpenseApprove"
                    Me.Cursor = Cursors.WaitCursor
                    Try
                        If IsNothing(ObjectForm.objfrmApproveExpense) Then
                            ObjectForm.objfrmApproveExpense = New frmApproveExpense
                            ObjectForm.objfrmApproveExpense.MdiParent = ow_Main
                            ObjectForm.objfrmApproveExpense.Show()
                        Else
                            ObjectForm.objfrmApproveExpense.Focus()
                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try
                    Me.Cursor = Cursors.Arrow

                ' Creates a new frmRequestLeave with LoadRequestLeave 48 on every click.
                Case "mnuRMLeaveDetails"
                    Me.Cursor = Cursors.WaitCursor
                    Try
                        Dim objfrm As New frmRequestLeave
                        objfrm.MdiParent = Me
                        objfrm.LoadRequestLeave = 48
                        objfrm.Show()
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try
                    Me.Cursor = Cursors.Arrow

                ' Leave approval is single-instance under ow_Main.
                Case "mnuRMLeaveApprove"
                    Me.Cursor = Cursors.WaitCursor
                    Try
                        If IsNothing(ObjectForm.objfrmApproveLeave) Then
                            ObjectForm.objfrmApproveLeave = New frmApproveLeave
                            ObjectForm.objfrmApproveLeave.MdiParent = ow_Main
                            ObjectForm.objfrmApproveLeave.Show()
                        Else
                            ObjectForm.objfrmApproveLeave.Focus()
                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try
                    Me.Cursor = Cursors.Arrow

                ' Creates a new frmEmployee with LoadEmployee 49 on every click.
                Case "mnuRMMAsterEmployee"
                    Me.Cursor = Cursors.WaitCursor
                    Try
                        Dim objfrm As New frmEmployee
                        objfrm.MdiParent = Me
                        objfrm.LoadEmployee = 49
                        objfrm.Show()
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try
                    Me.Cursor = Cursors.Arrow

                ' The resource manager report and MIS below each keep one instance.
                Case "mnuRMReportsReport"
                    Me.Cursor = Cursors.WaitCursor
                    Try
                        If IsNothing(ObjectForm.objfrmRMReport) Then
                            ObjectForm.objfrmRMReport = New frmRMReport
                            ObjectForm.objfrmRMReport.MdiParent = ow_Main
                            ObjectForm.objfrmRMReport.Show()
                        Else
                            ObjectForm.objfrmRMReport.Focus()
                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try
                    Me.Cursor = Cursors.Arrow

                Case "mnuRMReportsMIS"
                    Me.Cursor = Cursors.WaitCursor
                    Try
                        If IsNothing(ObjectForm.objfrmRMMIS) Then
                            ObjectForm.objfrmRMMIS = New frmRMMIS
                            ObjectForm.objfrmRMMIS.MdiParent = ow_Main
                            ObjectForm.objfrmRMMIS.Show()
                        Else
                            ObjectForm.objfrmRMMIS.Focus()
                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try
                    Me.Cursor = Cursors.Arrow

                    '''''Admin
                Case "mnuOrgTimesheetDetails"
                    ' Organisation views follow the same single-instance pattern with their own
                    ' fields, distinct from the personal and manager views.
                    Me.Cursor = Cursors.WaitCursor
                    Try
                        If IsNothing(ObjectForm.objfrmOrgTimesheet) Then
                            ObjectForm.objfrmOrgTimesheet = New frmOrganizationTimesheet
                            ObjectForm.objfrmOrgTimesheet.MdiParent = ow_Main
                            ObjectForm.objfrmOrgTimesheet.Show()
                        Else
                            ObjectForm.objfrmOrgTimesheet.Focus()
                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try
                    Me.Cursor = Cursors.Arrow

                Case "mnuOrgTimesheetMonthview"
                    Me.Cursor = Cursors.WaitCursor
                    Try
                        If IsNothing(ObjectForm.objfrmOrgMonthview) Then
                            ObjectForm.objfrmOrgMonthview = New frmOrganizationMonthview
                            ObjectForm.objfrmOrgMonthview.MdiParent = ow_Main
                            ObjectForm.objfrmOrgMonthview.Show()
                        Else
                            ObjectForm.objfrmOrgMonthview.Focus()
                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try
                    Me.Cursor = Cursors.Arrow

                ' Creates a new frmExpense with LoadExpDetail 20 on every click.
                Case "mnuOrgExpenseDetails"
                    Me.Cursor = Cursors.WaitCursor
                    Try
                        Dim objfrm As New frmExpense
                        objfrm.MdiParent = Me
                        objfrm.LoadExpDetail = 20
                        objfrm.Show()
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try
                    Me.Cursor = Cursors.Arrow

                ' Creates a new frmRequestLeave with LoadRequestLeave 21 on every click.
                Case "mnuOrgLeaveDetails"
                    Me.Cursor = Cursors.WaitCursor
                    Try
                        Dim objfrm As New frmRequestLeave
                        objfrm.MdiParent = Me
                        objfrm.LoadRequestLeave = 21
                        objfrm.Show()
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try
                    Me.Cursor = Cursors.Arrow

                ' The organisation report and MIS open without changing the cursor.
                Case "mnuOrgReportsReport"
                    Try
                        If IsNothing(ObjectForm.objfrmOrgReports) Then
                            ObjectForm.objfrmOrgReports = New frmOrganizationReport
                            ObjectForm.objfrmOrgReports.MdiParent = ow_Main
                            ObjectForm.objfrmOrgReports.Show()
                        Else
                            ObjectForm.objfrmOrgReports.Focus()
                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try

                Case "mnuOrgReportsMIS"
                    Try
                        If IsNothing(ObjectForm.objfrmOrgMIS) Then
                            ObjectForm.objfrmOrgMIS = New frmOrganizationMIS
                            ObjectForm.objfrmOrgMIS.MdiParent = ow_Main
                            ObjectForm.objfrmOrgMIS.Show()
                        Else
                            ObjectForm.objfrmOrgMIS.Focus()
                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try

                ' Uses the same edition test as the personal dashboard. Values 1, 8 or 2 pick
                ' frmLiteDashboard, and any other value picks frmOrganizationDashboard. Each path
                ' has its own Try and its own field, and neither changes the cursor.
                Case "mnuOrgReportsDashboard"
                    'Admin
                    If lg_Edition = 1 Or lg_Edition = 8 Or lg_Edition = 2 Then

                        Try
                            If IsNothing(ObjectForm.objfrmLiteDashboard) Then
                                ObjectForm.objfrmLiteDashboard = New frmLiteDashboard
                                ObjectForm.objfrmLiteDashboard.MdiParent = ow_Main
                                ObjectForm.objfrmLiteDashboard.Show()

                            Else
                                ObjectForm.objfrmLiteDashboard.Focus()
                            End If

                        Catch ex As Exception
                            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                        End Try

                    Else
                        Try
                            If IsNothing(ObjectForm.objfrmOrgDashboard) Then
                                ObjectForm.objfrmOrgDashboard = New frmOrganizationDashboard
                                ObjectForm.objfrmOrgDashboard.MdiParent = ow_Main
                                ObjectForm.objfrmOrgDashboard.Show()
                            Else
                                ObjectForm.objfrmOrgDashboard.Focus()
                            End If
                        Catch ex As Exception
                            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                        End Try
                    End If

                ' Acts on ObjectForm.objFrmMain. When it is Nothing, gp_EditionINISettings runs
                ' first, and then go_ObjFrmAdmin is shown with ShowDialog, which blocks this
                ' handler until the dialog closes. When objFrmMain holds a form, go_ObjFrmAdmin is
                ' focused instead. Errors here use the caption "tsmINISettings_Click()" instead of
                ' the usual title.
                Case "mnuAdminSettingsDbSettings"
                    Me.Cursor = Cursors.WaitCursor
                    Try
                        If IsNothing(ObjectForm.objFrmMain) Then
                            BasCommon.gp_EditionINISettings()
                            BasCommon.go_ObjFrmAdmin.ShowDialog()
                        Else
                            BasCommon.go_ObjFrmAdmin.Focus()
                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "tsmINISettings_Click()")
                    End Try
                    Me.Cursor = Cursors.Arrow

                Case "mnuAdminSettingsRegisteredTo"
                    Me.Cursor = Cursors.WaitCursor
                    Try
                        ' frmRegister is reached through its default form instance, so repeat
                        ' clicks show the same window again.
                        frmRegister.MdiParent = ow_Main
                        frmRegister.Show()
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try
                    Me.Cursor = Cursors.Arrow

                ' The control panel window is single-instance under ow_Main.
                Case "mnuAdminSettingsControlPanel"
                    Me.Cursor = Cursors.WaitCursor
                    Try
                        If IsNothing(ObjectForm.go_frmCpNew) Then
                            ObjectForm.go_frmCpNew = New frmCpNew
                            ObjectForm.go_frmCpNew.MdiParent = ow_Main
                            ObjectForm.go_frmCpNew.Show()
                        Else
                            ObjectForm.go_frmCpNew.Focus()
                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try
                    Me.Cursor = Cursors.Arrow


                ' A data backup runs only when BackupEnable is True; otherwise the user is told to
                ' set a backup path first. wp_BackUp does the actual work.
                Case "mnuAdminDataBackup"
                    Me.Cursor = Cursors.WaitCursor
                    Try
                        If BackupEnable = True Then
                            wp_BackUp()
                        Else
                            MsgBox("Please set the Backup path", MsgBoxStyle.Critical, "TimeTracker")
                        End If

                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try
                    Me.Cursor = Cursors.Arrow


                ' Restore has no BackupEnable check, so it is offered even when no backup path is
                ' set. wp_Restore carries out the restore.
                Case "mnuAdminDataRestore"
                    Me.Cursor = Cursors.WaitCursor
                    Try
                        wp_Restore()
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try
                    Me.Cursor = Cursors.Arrow


                ' Attachment backup uses the same BackupEnable gate as the data backup, calling
                ' wp_DMSBackup when the gate is open.
                Case "mnuAdminAttachmentBackup"
                    Me.Cursor = Cursors.WaitCursor
                    Try
                        If BackupEnable = True Then
                            wp_DMSBackup()
                        Else
                            MsgBox("Please set the Backup path", MsgBoxStyle.Critical, "TimeTracker")
                        End If
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try
                    Me.Cursor = Cursors.Arrow


                ' Attachment restore, like data restore, is not gated by BackupEnable and hands
                ' off to wp_DMS_Restore.
                Case "mnuAdminAttachmentRestore"
                    Me.Cursor = Cursors.WaitCursor
                    Try
                        wp_DMS_Restore()
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
                    End Try
                    Me.Cursor = Cursors.Arrow

            End Select
        Catch ex As Exception
            ' Catches anything a branch did not handle itself, such as failures in the help-page
            ' branches. The cursor is not reset on this path.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region

End Class
