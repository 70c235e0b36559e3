' Exports the report grid to an Excel workbook and reports where it was written, with access gated
' by the edition value lg_Edition. The save-as routine builds a suggested file name from the
' selected tree node and the current date and time, asks the user for a path, and writes
' grdReports there. The button handler acts only for editions 1, 2 and 8, calling
' wp_ExportToExcel_Open. Both routines show any exception in a message box instead of passing it
' on.
Imports System
Imports System.IO
Imports System.Xml.XPath
Imports System.Math
Imports System.Management
Imports System.Data.OleDb
Imports GalbetiaKey.KeyVerification
Imports Microsoft.Win32
Imports System.Security.Cryptography
Imports Infragistics.Documents.Excel
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win
Imports System.Drawing.Printing
Imports System.Drawing
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinToolbars
Partial Public Class frmOrganizationReport
    Inherits System.Windows.Forms.Form
    Implements IMaster

#Region " exprort Excel "
    Private Sub wp_ExportToExcel_SaveAs()
        ' The wait cursor is reset at the end; Exit Try paths reach that reset, while the
        ' empty-grid exit resets it itself.
        Me.Cursor = Cursors.WaitCursor
        Try
            If lg_Edition = 1 Then
                MsgBox("This Option is available in higher editions." & vbCrLf & "Contact sales@vendor.example for more details.", MsgBoxStyle.Information, "TimeTracker")
                Exit Try
            End If
            If grdReports.Rows.Count = 0 Then
                Me.Cursor = Cursors.Arrow
                Exit Sub
            End If

            Dim projectName As String
            Dim folderPath As String
            Dim selectedFilePath As String
            Dim fileName As String
            Dim creatingDate As String
            Dim creatingTime As String

            creatingDate = Date.Now.ToShortDateString
            creatingTime = Date.Now.ToLongTimeString
            ' A missing selected node throws here, and the Catch below reports it.
            projectName = tvOrgReports.SelectedNode.Text

            ' Separators are replaced so the date and time fit in a file name, e.g. "10:05:30"
            ' becomes "10_05_30"; only "/" is replaced in the date, so other date separators stay
            ' as they are.
            creatingDate = creatingDate.Replace("/", "_")
            creatingTime = creatingTime.Replace(":", "_")
            sfdExcelFile.Filter = "Excel Workbook(*.xls*)|*.xls*"
            sfdExcelFile.DefaultExt = "xls"
            sfdExcelFile.FileName = "TT_" + projectName + "_" + creatingDate + "_" + creatingTime + ".xls"
            sfdExcelFile.Title = "Save Your File"
            If sfdExcelFile.ShowDialog = Windows.Forms.DialogResult.OK Then
                selectedFilePath = sfdExcelFile.FileName
            Else
                Exit Try
            End If
            ExportExcel.Export(grdReports, selectedFilePath)
            folderPath = Path.GetDirectoryName(selectedFilePath)
            fileName = Path.GetFileName(selectedFilePath)
            ' Short folder paths, such as a drive root like "C:\" (3 characters), are shown as the
            ' full selected path instead of folder and name on separate lines.
            If folderPath.Length > 5 Then
                MsgBox("Data has been successfully exported to Excel." & vbCrLf & "File location:" & vbCrLf & folderPath & vbCrLf & fileName, MsgBoxStyle.Information, "Export Report")
            Else
                MsgBox("Data has been successfully exported to Excel." & vbCrLf & "File location:" & vbCrLf & selectedFilePath, MsgBoxStyle.Information, "Export Report")
            End If
            creatingDate = Nothing : creatingTime = Nothing : selectedFilePath = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnExportExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportExcel.Click
        Try
            ' Editions other than 1, 2 and 8 make the button do nothing.
            Select Case lg_Edition
                Case 1, 2, 8
                    wp_ExportToExcel_Open()
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region

End Class
