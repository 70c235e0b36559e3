' Exposes a Long property on the project form that reads and writes wl_ModID directly.
Imports TimeTracker.modCommonModule
Imports TimeTracker.modApplicationMain
Imports TimeTracker.AccessControl

Imports Microsoft.Office.Interop
Imports System.Data.SqlClient

Partial Public Class frmProject
    Inherits System.Windows.Forms.Form
    Implements ITransaction

#Region "Declaration"

    ''' <summary>
    ''' Both accessors pass values straight through, so any Long, including zero or negatives, is
    ''' stored and returned unchanged.
    ''' </summary>
    Public Property LoadProject() As Long
        Get
            Return wl_ModID
        End Get
        Set(ByVal value As Long)
            wl_ModID = value
        End Set
    End Property

#End Region

End Class
