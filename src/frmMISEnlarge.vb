''' <summary>
''' Displays a chart in its own window, bound to a DataTable the caller supplies, under a caller-set
''' title, and can save the chart as a PNG. The caller must set DataTable, pTitle and
''' pCanExportToPng before the form loads, because Load reads each of them once. Load sets the
''' export button's state, the title label and the chart's data source. Export saves a copy of the
''' current chart image with white made transparent, then opens the file in the program the shell
''' associates with it. Errors are shown in message boxes rather than passed to the caller.
''' </summary>
Public Class frmMISEnlarge

    Implements IMaster

    ''' <summary>
    ''' Starts as an empty table; the chart is bound to whatever this holds at Load, so assigning
    ''' the property afterwards does not change what the chart shows.
    ''' </summary>
    Private odt_MIS As New DataTable
    Private ws_Tag As String
    Private ws_Load As String
    Private wb_CanExportToPng As Boolean
    Private ws_Title As String

    Public Sub New()
        InitializeComponent()
        tsMIS.Renderer = New ClsToolbarRenderer
    End Sub

    Public Property DataTable() As DataTable
        Get
            Return odt_MIS
        End Get
        Set(ByVal Value As DataTable)
            odt_MIS = Value
        End Set
    End Property

    Public Property Tags() As String
        Get
            Return ws_Tag
        End Get
        Set(ByVal Value As String)
            ws_Tag = Value
        End Set
    End Property

    Public Property LoadType() As String
        Get
            Return ws_Load
        End Get
        Set(ByVal Value As String)
            ws_Load = Value
        End Set
    End Property

    ''' <summary>
    ''' Read only by wp_CheckViewRights during Load, so changing it after the form loads leaves the
    ''' export button as it was.
    ''' </summary>
    Public Property pCanExportToPng() As Boolean
        Get
            Return wb_CanExportToPng
        End Get
        Set(ByVal Value As Boolean)
            wb_CanExportToPng = Value
        End Set
    End Property

    Public Property pTitle() As String
        Get
            Return ws_Title
        End Get
        Set(ByVal Value As String)
            ws_Title = Value
        End Set
    End Property

    Private Function wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid
    End Function

    Private Sub wp_Add() Implements IMaster.wp_Add
    End Sub

    Private Sub wp_Clear() Implements IMaster.wp_Clear
    End Sub

    Private Sub wp_Delete() Implements IMaster.wp_Delete
    End Sub

    Private Sub wp_Edit() Implements IMaster.wp_Edit
    End Sub

    Private Sub wp_Fill() Implements IMaster.wp_Fill
    End Sub

    Private Sub wp_Retrieve() Implements IMaster.wp_Retrieve
    End Sub

    ''' <summary>
    ''' The Catch swallows any error, so the cursor is always set back to Arrow afterwards.
    ''' </summary>
    Private Sub wp_CheckViewRights()
        Me.Cursor = Cursors.WaitCursor
        Try
            tsbExport.Enabled = pCanExportToPng
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' The data source is bound last, after the title and button state are set, so the chart draws
    ''' from the table odt_MIS holds at this moment.
    ''' </summary>
    Private Sub frmMISEnlarge_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            Me.Icon = My.Resources.Resources.GalbetiaLogo
            wp_CheckViewRights()
            Me.lblTitle.Text = ws_Title
            ucMIS.DataSource = odt_MIS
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

    ''' <summary>
    ''' Runs when the chart rejects its data, and replaces its default message with a centred, bold,
    ''' dark-grey "No Data." label. FontSizeBestFit is turned off so the fixed 12-point size is
    ''' kept.
    ''' </summary>
    Private Sub ucMIS_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ucMIS.InvalidDataReceived
        Try
            e.Text = "No Data."
            e.LabelStyle.FontColor = Color.DarkGray
            e.LabelStyle.HorizontalAlign = StringAlignment.Center
            e.LabelStyle.VerticalAlign = StringAlignment.Center
            e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12.0!, FontStyle.Bold)
            e.LabelStyle.FontSizeBestFit = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub tsbExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbExport.Click
        Try
            wp_ExportToPng()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_ExportToPng()
        Try
            sfd_MIS.Filter = "PNG (*.png)|*.png"
            ' Choosing Cancel skips the save and leaves nothing open.
            If sfd_MIS.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                ' Cloning means MakeTransparent alters only the copy, not the chart's own image.
                ' Using disposes the copy once it is saved. Every pure-white pixel, including any
                ' white inside the plot, becomes transparent.
                Using MyBMP As Bitmap = CType(ucMIS.Image.Clone, Bitmap)
                    MyBMP.MakeTransparent(Color.White)
                    MyBMP.Save(sfd_MIS.FileName, Imaging.ImageFormat.Png)
                End Using
                MsgBox("MIS Save Sucessfully! FileName : - " & sfd_MIS.FileName, MsgBoxStyle.Information, "TimeTracker")
                wp_openimage(sfd_MIS.FileName)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' With UseShellExecute set, the file opens in the program Windows associates with .png, in a
    ''' window requested as maximized. Using releases the Process handle at once; the opened program
    ''' keeps running.
    ''' </summary>
    Private Sub wp_openimage(ByVal File As String)
        Try
            Dim newProcess As System.Diagnostics.Process
            Dim procStartInfo As System.Diagnostics.ProcessStartInfo
            newProcess = New System.Diagnostics.Process
            procStartInfo = New System.Diagnostics.ProcessStartInfo
            procStartInfo.FileName = File
            procStartInfo.UseShellExecute = True
            procStartInfo.WindowStyle = ProcessWindowStyle.Maximized
            newProcess.StartInfo = procStartInfo
            Using startedProcess As System.Diagnostics.Process = System.Diagnostics.Process.Start(procStartInfo)
            End Using
            newProcess.Dispose()
            procStartInfo = Nothing
            System.GC.Collect()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub


    Private Sub ucMIS_ChartDataClicked(ByVal sender As System.Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataEventArgs) Handles ucMIS.ChartDataClicked

    End Sub


End Class
