' Resets the shared ws_Query and ws_Selection strings, then builds the filter query via wp_Query
' only when the report tree's selected node carries one of a fixed set of tags.
Partial Public Class frmPMReport
    Inherits System.Windows.Forms.Form
    Implements IMaster

#Region "user defined variables"
#End Region

#Region "user defined functions"

    Private Sub wp_SetFilterQuery()
        Dim ls_NodeID As String

        Try
            ws_Query = ""
            ws_Selection = ""

            ls_NodeID = CStr(tvMyReports.SelectedNode.Tag)

            ' Any other tag leaves both strings empty.
            Select Case (ls_NodeID)
                Case "1001", "2", "3", "4", "5", "6", "7", "8", "9", "7000", "21", "22", "31", "41", "42", "43", "51", "52", "61", "62", "63"
                    wp_Query()
            End Select

        Catch ex As Exception
            ' Errors, including reading the tag when no node is selected, are shown to the user
            ' instead of being passed up.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")

        End Try
    End Sub

#End Region

End Class
