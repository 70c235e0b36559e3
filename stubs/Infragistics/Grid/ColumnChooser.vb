' Stand-in for the Infragistics grid's column chooser: a tool window with a check box per column of a band;
' ticking a box shows that column in the grid, clearing it hides the column.

Namespace Infragistics.Win.UltraWinGrid

    Public Class ColumnChooserDialog
        Inherits Form

        Public Sub New()
            Text = "Column Chooser"
            FormBorderStyle = FormBorderStyle.SizableToolWindow
            ShowInTaskbar = False
            StartPosition = FormStartPosition.CenterParent
            ClientSize = New Size(220, 300)
            Controls.Add(ColumnChooserControl)
        End Sub

        Public ReadOnly Property ColumnChooserControl As New UltraGridColumnChooser With {.Dock = DockStyle.Fill}
    End Class

    Public Class UltraGridColumnChooser
        Inherits CheckedListBox

        Private grid As UltraGrid, band As UltraGridBand, filling As Boolean, watched As ColumnsCollection

        Public Sub New()
            CheckOnClick = True
            IntegralHeight = False
        End Sub

        Public Property Style As ColumnChooserStyle
        Public Property MultipleBandSupport As MultipleBandSupport

        Public Property SourceGrid As UltraGrid
            Get
                Return grid
            End Get
            Set(value As UltraGrid)
                grid = value
                Fill()
            End Set
        End Property

        Public Property CurrentBand As UltraGridBand
            Get
                Return band
            End Get
            Set(value As UltraGridBand)
                band = value
                Fill()
            End Set
        End Property

        ' Lists the columns of the current band (band 0 of the source grid when none is given), ticked when shown,
        ' and lists them anew when the grid is given another table.
        Private Sub Fill()
            Dim shown = If(band, grid?.DisplayLayout.Bands(0))
            If watched IsNot Nothing Then RemoveHandler watched.Rebound, AddressOf Fill
            watched = shown?.Columns
            If watched IsNot Nothing Then AddHandler watched.Rebound, AddressOf Fill
            filling = True
            Items.Clear()
            If shown IsNot Nothing Then
                For Each column In shown.Columns.Bound
                    Items.Add(column.Key, Not column.Hidden)
                Next
            End If
            filling = False
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If watched IsNot Nothing Then RemoveHandler watched.Rebound, AddressOf Fill
            MyBase.Dispose(disposing)
        End Sub

        Protected Overrides Sub OnItemCheck(e As ItemCheckEventArgs)
            MyBase.OnItemCheck(e)
            If filling Then Return
            Dim column = watched.Bound.FirstOrDefault(Function(c) c.Key = CStr(Items(e.Index)))
            If column IsNot Nothing Then column.Hidden = e.NewValue = CheckState.Unchecked
        End Sub
    End Class

End Namespace
