' Runs the query builder for the report chosen in the tree view, picked by edition and the
' selected node's tag; tags not listed for the edition run no builder.
Partial Public Class frmOrganizationReport
    Inherits System.Windows.Forms.Form
    Implements IMaster

#Region "Variables"

    Private Sub wp_SetFilterQuery()
        Try
            ' Cleared first, so an unmatched tag leaves both strings empty.
            ws_Query = ""
            ws_Selection = ""

            Dim li_Index As String = tvOrgReports.SelectedNode.Tag

            Select Case lg_Edition
                ' Editions 1 and 8 use the lite builder, which accepts fewer tags.
                Case 1, 8
                    Select Case li_Index
                        Case 1001, 2, 3, 4, 5, 6, 9, 51, 52, 54, 9000, 9001
                            Call wp_Query_Lite()
                    End Select
                Case Else
                    Select Case li_Index
                        Case 1001, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 7000, 21, 22, 31, 32, 41, 51,
                               52, 53, 54, 55, 56, 57, 58, 61, 62, 63, 8000, 8001, 8002, 9000, 9001
                            Call wp_Query()
                    End Select
            End Select

        Catch ex As Exception
            ' Any failure, such as no selected node, is shown here rather than raised.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region

End Class
