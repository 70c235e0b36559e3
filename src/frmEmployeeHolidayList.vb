' A dialog for choosing one holiday list from the Holiday table and appending it to a DataTable
' that the caller supplies through the Holiday property. Loading the form calls wp_Fill to bind
' the combo. Save first runs wf_Isvalid, and only on success does wp_Add add a row and close the
' dialog. The caller must set Holiday, with hlID and hlName columns, before Save is clicked. Only
' the fill, validate and add members of IMaster have bodies here.
#Region "Imports"
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports TimeTracker.clsSharedFunctions
#End Region
Public Class frmEmployeeHolidayList
    Implements IMaster

    Public Property StaticID() As Long
        Get
            Return wl_HlID
        End Get
        Set(ByVal Value As Long)
            wl_HlID = Value
        End Set
    End Property

    ''' <summary>
    ''' Holds the caller's table by reference, so a row added by wp_Add is visible to the caller
    ''' after the dialog closes.
    ''' </summary>
    Public Property Holiday() As DataTable
        Get
            Return odt_Holiday
        End Get
        Set(ByVal Value As DataTable)
            odt_Holiday = Value
        End Set
    End Property

#Region "Enumerated types"

    Dim wl_HlID As Long
    Dim odt_Holiday As DataTable


#End Region

#Region "Functions"
    Private Function wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid
        Try
            wf_Isvalid = True
            ' wp_Fill leaves nothing selected, so SelectedValue stays Nothing until the user picks
            ' an item.
            If cboEmpHld.SelectedValue = Nothing Then
                wf_Isvalid = False
                epHldEmp.SetError(cboEmpHld, "Please select a holiday list")
                cboEmpHld.Focus()
            Else
                ' An empty message removes the error icon left by an earlier failed attempt.
                epHldEmp.SetError(cboEmpHld, "")
            End If
            If wf_Isvalid = False Then
                wf_Isvalid = False
                Exit Function
            End If
            wf_Isvalid = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")

        End Try
    End Function
#End Region

#Region "Procedures"
    Private Sub wp_Add() Implements IMaster.wp_Add
        Dim odr_Holiday As DataRow
        ' NewRow runs outside the Try, so an unset Holiday table raises the error to
        ' btnSave_Click's handler.
        odr_Holiday = odt_Holiday.NewRow
        Try
            odr_Holiday("hlID") = cboEmpHld.SelectedValue
            odr_Holiday("hlName") = cboEmpHld.Text
            ' The row is added before Close, so a failed add keeps the dialog open and shows the
            ' message.
            odt_Holiday.Rows.Add(odr_Holiday)
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            odr_Holiday = Nothing
        End Try
    End Sub

    Private Sub wp_Clear() Implements IMaster.wp_Clear
    End Sub

    Private Sub wp_Delete() Implements IMaster.wp_Delete
    End Sub

    Private Sub wp_Edit() Implements IMaster.wp_Edit
    End Sub

    Private Sub wp_Fill() Implements IMaster.wp_Fill

        Try
            Dim sQuery As String = "SELECT hlID,hlName FROM Holiday"
            ' DisplayMember and ValueMember below must match the column names this query returns.
            cboEmpHld.DataSource = clsDataStore.Access.FillStatement(sQuery)
            cboEmpHld.DisplayMember = "hlName"
            cboEmpHld.ValueMember = "hlID"
            If cboEmpHld.Items.Count > 0 Then
                ' Binding selects the first item automatically; clearing it makes the user choose
                ' explicitly, so wf_Isvalid catches a Save with no choice.
                cboEmpHld.SelectedIndex = -1
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_Retrieve() Implements IMaster.wp_Retrieve

    End Sub

#End Region

#Region "Events"
    Private Sub frmEmployeeHolidayList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            wp_Fill()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            If wf_Isvalid() = True Then
                wp_Add()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#End Region

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' The renderer can only be set after InitializeComponent has created the tool strip.
        tsEmpHldList.Renderer = New ClsToolbarRenderer

        ' Add any initialization after the InitializeComponent() call.

    End Sub


End Class
