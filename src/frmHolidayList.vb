''' <summary>
''' Edits one holiday entry held in a DataTable that the caller supplies; the form itself never
''' reads or writes a database. Before showing the form, the caller sets odt_HolidayList and, for an
''' existing entry, StaticID and IsEdit. On Load, a positive ID fills the controls from the matching
''' row. Save validates the input, then either adds a new row (ID zero) or updates the found row,
''' and closes the form so the caller sees the change in its own table. Errors are shown in a
''' message box titled "TimeTracker".
''' </summary>
Public Class frmHolidayList
    Inherits System.Windows.Forms.Form
    Implements ITransaction

#Region "Variable declaration"
    ''' <summary>
    ''' The caller's table is used directly. Rows.Find needs it to have a primary key that matches
    ''' the hllID values.
    ''' </summary>
    Private odt_HldList As DataTable
    ''' <summary>
    ''' Zero means a new entry. Save adds when the ID equals zero, while Load retrieves only when it
    ''' is above zero, so a negative ID loads nothing but is still saved as an edit.
    ''' </summary>
    Private wl_hllID As Long
    Private wb_IsEdit As Boolean
#End Region

#Region "Property Declaration"
    Public Property StaticID() As Long
        Get
            Return Me.wl_hllID
        End Get
        Set(ByVal Value As Long)
            wl_hllID = Value
        End Set
    End Property

    Public Property odt_HolidayList() As DataTable
        Get
            Return Me.odt_HldList
        End Get
        Set(ByVal Value As DataTable)
            odt_HldList = Value
        End Set
    End Property

    Public Property IsEdit() As Boolean
        Get
            Return Me.wb_IsEdit
        End Get
        Set(ByVal Value As Boolean)
            wb_IsEdit = Value
        End Set
    End Property

#End Region

#Region "Transaction Operations"

    Private Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid
        Dim dr_HolidayList As DataRow
        Try
            ' Starts true, and each failed check sets it false, so the name error and the date
            ' error can both show at once.
            wf_Isvalid = True
            'validation for Holiday List name
            If Trim(Me.txtHLName.Text) = "" Then
                wf_Isvalid = False
                epHolidayList.SetError(txtHLName, "Please enter the Name")
                Me.txtHLName.Focus()
            Else
                ' An empty message removes the error icon left over from an earlier failed save.
                epHolidayList.SetError(txtHLName, "")
            End If
            'validation for holiday already added or not
            For Each dr_HolidayList In odt_HolidayList.Rows
                ' Only new entries are checked for a duplicate date, and the flag used is IsEdit,
                ' not StaticID, so a caller editing an entry must set both. The first match exits,
                ' so that date error stays set. A row without a date matches no date.
                If Not IsDBNull(dr_HolidayList("hllDate")) AndAlso dr_HolidayList("hllDate") = Me.dtpHolidayDate.Value.Date And wb_IsEdit = False Then
                    wf_Isvalid = False
                    epHolidayList.SetError(Me.dtpHolidayDate, "Holiday already added of this date")
                    Exit For
                Else
                    epHolidayList.SetError(Me.dtpHolidayDate, "")
                End If
            Next
            If wf_Isvalid = True Then
                wf_Isvalid = True
            Else
                wf_Isvalid = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
            wf_Isvalid = False
        End Try
    End Function

    Private Sub wp_Add() Implements ITransaction.wp_Add
        'to add new entry in Holiday List
        Dim dr_NewEntry As DataRow
        ' NewRow gives a detached row with the table's columns. The table changes only when
        ' Rows.Add succeeds; if Add throws, the form stays open with the input intact.
        dr_NewEntry = odt_HolidayList.NewRow
        Try
            dr_NewEntry("hllDate") = Me.dtpHolidayDate.Value.Date
            dr_NewEntry("hllName") = Trim(Me.txtHLName.Text)
            dr_NewEntry("hllNotes") = Trim(Me.txtDescription.Text)
            odt_HolidayList.Rows.Add(dr_NewEntry)
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            dr_NewEntry = Nothing
        End Try
    End Sub

    Private Sub wp_Clear() Implements ITransaction.wp_Clear

    End Sub

    Private Sub wp_Delete() Implements ITransaction.wp_Delete

    End Sub

    Private Sub wp_Edit() Implements ITransaction.wp_Edit
        Dim dr_Edit As DataRow
        Dim wl_Index As Long
        ' Find runs outside the Try. If no row has this ID, dr_Edit is Nothing and IndexOf returns
        ' -1, so Rows(-1) throws inside the Try and a message is shown. A table without a primary
        ' key throws here instead, and the handler in btnSave_Click catches it.
        dr_Edit = odt_HolidayList.Rows.Find(wl_hllID)
        Try
            wl_Index = odt_HolidayList.Rows.IndexOf(dr_Edit)
            With odt_HolidayList
                ' Only the date part is stored, so a saved row compares equal in the duplicate
                ' check in wf_Isvalid.
                .Rows(wl_Index).Item("hllDate") = Me.dtpHolidayDate.Value.Date
                .Rows(wl_Index).Item("hllName") = Trim(Me.txtHLName.Text)
                .Rows(wl_Index).Item("hllNotes") = Trim(Me.txtDescription.Text)
            End With
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            wl_Index = 0
            dr_Edit = Nothing
        End Try
    End Sub

    Private Sub wp_Fill() Implements ITransaction.wp_Fill

    End Sub

    Private Sub wp_Retrieve() Implements ITransaction.wp_Retrieve
        Dim dr_RetrieveDetails As DataRow
        ' If no row matches, reading an item of Nothing throws inside the Try, and the controls
        ' keep their designer values.
        dr_RetrieveDetails = odt_HolidayList.Rows.Find(wl_hllID)
        Try
            ' A null date shows today's date, so saving without changing it stores today.
            Me.dtpHolidayDate.Value = IIf(IsDBNull(dr_RetrieveDetails("hllDate")), Today, dr_RetrieveDetails("hllDate"))
            Me.txtHLName.Text = CStr(IIf(IsDBNull(dr_RetrieveDetails("hllName")), "", dr_RetrieveDetails("hllName")))
            Me.txtDescription.Text = CStr(IIf(IsDBNull(dr_RetrieveDetails("hllNotes")), "", dr_RetrieveDetails("hllNotes")))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            dr_RetrieveDetails = Nothing
        End Try
    End Sub

#End Region

#Region "Form Operations"

    Private Sub frmHolidayList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            If wl_hllID > 0 Then
                wp_Retrieve()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            If wf_Isvalid() Then
                ' The mode depends on the ID, not on IsEdit. For example, ID 0 with IsEdit True
                ' adds a row while skipping the duplicate-date check.
                If wl_hllID = 0 Then
                    wp_Add()
                Else
                    wp_Edit()
                End If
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

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' Set after InitializeComponent, because tsHoliday exists only from that point.
        Me.tsHoliday.Renderer = New ClsToolbarRenderer
    End Sub

#End Region

End Class
