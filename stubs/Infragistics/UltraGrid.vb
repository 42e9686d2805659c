' Stands in for the Infragistics controls: UltraGrid is a DataGridView on the first table of the
' DataSet given as DataSource, with the layout/band/column/row/cell objects the program uses.
' Layout, override and group-by settings are plain properties; only column Hidden/Width/Caption,
' row selectors and a few colours are shown. The DataGridView itself stays read-only: a click on
' a cell raises ClickCell, and only when nothing handles ClickCell does a click on an editable
' tick cell toggle it (so one click is always exactly one toggle).
Namespace Infragistics.Win.UltraWinGrid

#Region "Enums and event args"
    ' Value 0 of each enum below means "not set" unless it is named.
    Public Enum Activation
        AllowEdit = 0
        NoEdit = 1
    End Enum

    Public Enum AllowAddNew
        No = 1
    End Enum

    Public Enum CellClickAction
        EditAndSelectText = 1
    End Enum

    Public Enum HeaderClickAction
        SortMulti = 1
        SortSingle = 2
    End Enum

    Public Enum ScrollBounds
        ScrollToFill = 1
    End Enum

    Public Enum ScrollStyle
        Immediate = 1
    End Enum

    Public Enum SelectType
        [Single] = 1
        None = 2
    End Enum

    Public Enum ViewStyleBand
        OutlookGroupBy = 1
    End Enum

    ''' <summary>
    ''' The event args carry no Layout property, unlike Infragistics, whose
    ''' InitializeLayoutEventArgs exposes e.Layout; a handler here has to reach the layout through
    ''' the grid's DisplayLayout instead.
    ''' </summary>
    Public Class InitializeLayoutEventArgs
        Inherits EventArgs
    End Class

    Public Class InitializeRowEventArgs
        Inherits EventArgs
        Public Sub New(row As UltraGridRow)
            Me.Row = row
        End Sub
        Public ReadOnly Property Row As UltraGridRow
    End Class

    Public Class ClickCellEventArgs
        Inherits EventArgs
        Public Sub New(cell As UltraGridCell)
            Me.Cell = cell
        End Sub
        Public ReadOnly Property Cell As UltraGridCell
    End Class

    Public Class DoubleClickRowEventArgs
        Inherits EventArgs
        Public Sub New(row As UltraGridRow)
            Me.Row = row
        End Sub
        Public ReadOnly Property Row As UltraGridRow
    End Class
#End Region

#Region "Layout object model (grid and combo)"
    Public Class UltraGridLayout
        Friend ReadOnly Grid As UltraGrid ' Nothing for a combo

        Friend Sub New(grid As UltraGrid)
            Me.Grid = grid
            Bands = New BandsCollection(Me)
        End Sub

        Public Property Appearance As New Infragistics.Win.Appearance()
        Public Property BorderStyle As UIElementBorderStyle
        Public Property CaptionVisible As DefaultableBoolean
        Public ReadOnly Property GroupByBox As New GroupByBox()
        Public Property MaxColScrollRegions As Integer
        Public Property MaxRowScrollRegions As Integer
        Public ReadOnly Property Override As New UltraGridOverride()
        Public Property ScrollBounds As ScrollBounds
        Public Property ScrollStyle As ScrollStyle
        Public Property ViewStyleBand As ViewStyleBand
        Public ReadOnly Property Bands As BandsCollection
    End Class

    Public Class GroupByBox
        Public Property Appearance As New Infragistics.Win.Appearance()
        Public Property BandLabelAppearance As New Infragistics.Win.Appearance()
        Public Property BorderStyle As UIElementBorderStyle
        Public Property PromptAppearance As New Infragistics.Win.Appearance()
    End Class

    Public Class UltraGridOverride
        Public Property ActiveCellAppearance As New Infragistics.Win.Appearance()
        Public Property ActiveRowAppearance As New Infragistics.Win.Appearance()
        Public Property AllowAddNew As AllowAddNew
        Public Property AllowDelete As DefaultableBoolean
        Public Property AllowUpdate As DefaultableBoolean
        Public Property BorderStyleCell As UIElementBorderStyle
        Public Property BorderStyleRow As UIElementBorderStyle
        Public Property CardAreaAppearance As New Infragistics.Win.Appearance()
        Public Property CellAppearance As New Infragistics.Win.Appearance()
        Public Property CellClickAction As CellClickAction
        Public Property CellPadding As Integer
        Public Property GroupByRowAppearance As New Infragistics.Win.Appearance()
        Public Property HeaderAppearance As New Infragistics.Win.Appearance()
        Public Property HeaderClickAction As HeaderClickAction
        Public Property HeaderStyle As Infragistics.Win.HeaderStyle
        Public Property RowAppearance As New Infragistics.Win.Appearance()
        Public Property RowSelectors As DefaultableBoolean
        Public Property SelectTypeCol As SelectType
        Public Property SelectTypeRow As SelectType
        Public Property TemplateAddRowAppearance As New Infragistics.Win.Appearance()
    End Class

    Public Class BandsCollection
        Private ReadOnly m_band As UltraGridBand

        Friend Sub New(layout As UltraGridLayout)
            m_band = New UltraGridBand(layout)
        End Sub

        ''' <summary>Only band 0 exists (a DataSet's first table).</summary>
        Default Public ReadOnly Property Item(index As Integer) As UltraGridBand
            Get
                If index <> 0 Then Throw New ArgumentOutOfRangeException(NameOf(index))
                Return m_band
            End Get
        End Property
    End Class

    Public Class UltraGridBand
        Friend Sub New(layout As UltraGridLayout)
            Columns = New ColumnsCollection(layout)
        End Sub
        Public ReadOnly Property Columns As ColumnsCollection
    End Class

    ''' <summary>Columns by key. Settings are kept per key and applied to the real column whenever it
    ''' exists (also after a rebind or when a hidden grid is shown); a key with no column is harmless.</summary>
    Public Class ColumnsCollection
        Private ReadOnly m_layout As UltraGridLayout
        Private ReadOnly m_columns As New Dictionary(Of String, UltraGridColumn)(StringComparer.OrdinalIgnoreCase)

        Friend Sub New(layout As UltraGridLayout)
            m_layout = layout
        End Sub

        ''' <summary>
        ''' A key that is not held yet creates and stores a new settings entry instead of failing;
        ''' Infragistics' column collection throws for a key it does not contain.
        ''' </summary>
        Default Public ReadOnly Property Item(key As String) As UltraGridColumn
            Get
                Dim col As UltraGridColumn = Nothing
                If Not m_columns.TryGetValue(key, col) Then
                    col = New UltraGridColumn(m_layout.Grid, key)
                    m_columns.Add(key, col)
                End If
                Return col
            End Get
        End Property

        Friend Function Find(key As String) As UltraGridColumn
            Dim col As UltraGridColumn = Nothing
            If key IsNot Nothing Then m_columns.TryGetValue(key, col)
            Return col
        End Function

        Friend ReadOnly Property All As IEnumerable(Of UltraGridColumn)
            Get
                Return m_columns.Values
            End Get
        End Property
    End Class

    Public Class UltraGridColumn
        Private ReadOnly m_grid As UltraGrid
        Private m_hidden As Boolean
        Private m_width As Integer

        Friend Sub New(grid As UltraGrid, key As String)
            m_grid = grid
            Me.Key = key
            Header = New ColumnHeader(Me)
        End Sub

        Friend ReadOnly Property Key As String
        Public ReadOnly Property Header As ColumnHeader
        Public Property CellActivation As Activation

        Public Property Hidden As Boolean
            Get
                Return m_hidden
            End Get
            Set(value As Boolean)
                m_hidden = value
                Apply()
            End Set
        End Property

        ''' <summary>
        ''' Width reads back only the value last set, 0 until then, not the column's displayed width
        ''' as Infragistics reports it.
        ''' </summary>
        Public Property Width As Integer
            Get
                Return m_width
            End Get
            Set(value As Integer)
                m_width = value
                Apply()
            End Set
        End Property

        Friend Sub Apply()
            If m_grid IsNot Nothing Then m_grid.ApplyColumn(Me)
        End Sub
    End Class

    Public Class ColumnHeader
        Private ReadOnly m_column As UltraGridColumn
        Private m_caption As String

        Friend Sub New(column As UltraGridColumn)
            m_column = column
        End Sub

        Public Property Caption As String
            Get
                Return m_caption
            End Get
            Set(value As String)
                m_caption = value
                m_column.Apply()
            End Set
        End Property
    End Class
#End Region

#Region "Rows and cells"
    ''' <summary>The data rows in display order (no add-row).</summary>
    Public Class RowsCollection
        Private ReadOnly m_grid As UltraGrid

        Friend Sub New(grid As UltraGrid)
            m_grid = grid
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return If(m_grid.View Is Nothing, 0, m_grid.View.Count)
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As UltraGridRow
            Get
                If index < 0 OrElse index >= Count Then Throw New ArgumentOutOfRangeException(NameOf(index))
                ' Each read builds a new UltraGridRow object, so two reads of the same index are
                ' not the same reference, unlike Infragistics, which hands back the same row
                ' object; comparing rows with Is does not work here.
                Return New UltraGridRow(m_grid, m_grid.View(index).Row)
            End Get
        End Property
    End Class

    Public Class UltraGridRow
        Friend ReadOnly Grid As UltraGrid
        Friend ReadOnly DataRow As DataRow

        Friend Sub New(grid As UltraGrid, row As DataRow)
            Me.Grid = grid
            Me.DataRow = row
            Cells = New CellsCollection(Me)
        End Sub

        Public ReadOnly Property Cells As CellsCollection

        ''' <summary>Colours this row's cells (e.g. ForeColor = Red); kept for the row's lifetime in this binding.</summary>
        Public ReadOnly Property CellAppearance As Infragistics.Win.Appearance
            Get
                Return Grid.RowLook(DataRow, True)
            End Get
        End Property
    End Class

    ''' <summary>Cells by column name or by the table's column index (hidden columns count).</summary>
    Public Class CellsCollection
        Private ReadOnly m_row As UltraGridRow

        Friend Sub New(row As UltraGridRow)
            m_row = row
        End Sub

        Default Public ReadOnly Property Item(key As String) As UltraGridCell
            Get
                Dim col As DataColumn = m_row.DataRow.Table.Columns(key)
                If col Is Nothing Then Throw New ArgumentException("No column '" & key & "'.", NameOf(key))
                Return New UltraGridCell(m_row, col)
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As UltraGridCell
            Get
                Return New UltraGridCell(m_row, m_row.DataRow.Table.Columns(index))
            End Get
        End Property
    End Class

    Public Class UltraGridCell
        Private ReadOnly m_row As UltraGridRow
        Friend ReadOnly Column As DataColumn

        Friend Sub New(row As UltraGridRow, column As DataColumn)
            m_row = row
            Me.Column = column
        End Sub

        Friend ReadOnly Property Row As UltraGridRow
            Get
                Return m_row
            End Get
        End Property

        ''' <summary>The row's value (DBNull for null, never Nothing); a write goes straight to the DataRow.</summary>
        Public Property Value As Object
            Get
                Return m_row.DataRow(Column)
            End Get
            Set(value As Object)
                m_row.DataRow(Column) = If(value, DBNull.Value)
            End Set
        End Property

        ''' <summary>False ends any edit and leaves no current cell if this was it.</summary>
        Public Property Activated As Boolean
            Get
                Return m_row.Grid.IsCurrentCell(m_row.DataRow, Column.ColumnName)
            End Get
            Set(value As Boolean)
                m_row.Grid.ActivateCell(m_row.DataRow, Column.ColumnName, value)
            End Set
        End Property
    End Class
#End Region

    Public Class UltraGrid
        Inherits DataGridView

        Private m_source As Object
        Private m_view As DataView
        Private m_noActiveRow As Boolean
        Private ReadOnly m_rowLooks As New Dictionary(Of DataRow, Infragistics.Win.Appearance)

        Public Event InitializeLayout As EventHandler(Of InitializeLayoutEventArgs)
        Public Event InitializeRow As EventHandler(Of InitializeRowEventArgs)
        Public Event ClickCell As EventHandler(Of ClickCellEventArgs)
        Public Event DoubleClickRow As EventHandler(Of DoubleClickRowEventArgs)

        Public Sub New()
            DisplayLayout = New UltraGridLayout(Me)
            Rows = New RowsCollection(Me)
            Me.ReadOnly = True
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            AllowUserToResizeRows = False
            MultiSelect = False
            SelectionMode = DataGridViewSelectionMode.FullRowSelect
        End Sub

        Public ReadOnly Property DisplayLayout As UltraGridLayout
        Public Shadows ReadOnly Property Rows As RowsCollection

        Friend ReadOnly Property View As DataView
            Get
                Return m_view
            End Get
        End Property

        ''' <summary>A DataSet (its first table), DataTable or DataView. Raises InitializeLayout, then
        ''' InitializeRow for every row; an exception in a handler reaches the caller.</summary>
        Public Shadows Property DataSource As Object
            Get
                Return m_source
            End Get
            Set(value As Object)
                m_source = value
                m_view = ResolveView(value)
                m_rowLooks.Clear()
                MyBase.DataSource = m_view
                ApplyLooks()
                ApplyAllColumns()
                If m_view Is Nothing Then Return
                RaiseEvent InitializeLayout(Me, New InitializeLayoutEventArgs())
                ApplyAllColumns()
                For i As Integer = 0 To m_view.Count - 1
                    RaiseEvent InitializeRow(Me, New InitializeRowEventArgs(New UltraGridRow(Me, m_view(i).Row)))
                Next
                Invalidate()
            End Set
        End Property

        Friend Shared Function ResolveView(source As Object) As DataView
            If TypeOf source Is DataSet Then
                Dim ds As DataSet = DirectCast(source, DataSet)
                Return If(ds.Tables.Count > 0, ds.Tables(0).DefaultView, Nothing)
            ElseIf TypeOf source Is DataTable Then
                Return DirectCast(source, DataTable).DefaultView
            ElseIf TypeOf source Is DataView Then
                Return DirectCast(source, DataView)
            End If
            Return Nothing
        End Function

        ''' <summary>The current data row, or Nothing. Setting Nothing leaves no current row.</summary>
        Public Property ActiveRow As UltraGridRow
            Get
                Dim r As DataGridViewRow = CurrentRow
                Dim drv As DataRowView = If(r Is Nothing, Nothing, TryCast(r.DataBoundItem, DataRowView))
                Return If(drv Is Nothing, Nothing, New UltraGridRow(Me, drv.Row))
            End Get
            Set(value As UltraGridRow)
                If value Is Nothing Then
                    m_noActiveRow = True
                    ClearCurrent()
                Else
                    m_noActiveRow = False
                    Dim i As Integer = GridRowIndex(value.DataRow)
                    If i >= 0 Then CurrentCell = FirstVisibleCell(i)
                End If
            End Set
        End Property

        Private Sub ClearCurrent()
            Try
                EndEdit()
                CurrentCell = Nothing
                ClearSelection()
            Catch ex As InvalidOperationException
                ' the grid refuses while it is busy; nothing to undo
            End Try
        End Sub

        Private Function FirstVisibleCell(rowIndex As Integer) As DataGridViewCell
            For Each c As DataGridViewColumn In Columns
                If c.Visible Then Return MyBase.Rows(rowIndex).Cells(c.Index)
            Next
            Return Nothing
        End Function

        Friend Function GridRowIndex(row As DataRow) As Integer
            For i As Integer = 0 To MyBase.Rows.Count - 1
                Dim drv As DataRowView = TryCast(MyBase.Rows(i).DataBoundItem, DataRowView)
                If drv IsNot Nothing AndAlso drv.Row Is row Then Return i
            Next
            Return -1
        End Function

        Private Function GridColumn(key As String) As DataGridViewColumn
            For Each c As DataGridViewColumn In Columns
                If String.Equals(c.DataPropertyName, key, StringComparison.OrdinalIgnoreCase) Then Return c
            Next
            Return Nothing
        End Function

        Friend Function IsCurrentCell(row As DataRow, key As String) As Boolean
            Dim c As DataGridViewCell = CurrentCell
            If c Is Nothing Then Return False
            Dim drv As DataRowView = TryCast(c.OwningRow.DataBoundItem, DataRowView)
            Return drv IsNot Nothing AndAlso drv.Row Is row AndAlso
                String.Equals(c.OwningColumn.DataPropertyName, key, StringComparison.OrdinalIgnoreCase)
        End Function

        Friend Sub ActivateCell(row As DataRow, key As String, activate As Boolean)
            If activate Then
                Dim i As Integer = GridRowIndex(row)
                Dim col As DataGridViewColumn = GridColumn(key)
                If i >= 0 AndAlso col IsNot Nothing AndAlso col.Visible Then CurrentCell = MyBase.Rows(i).Cells(col.Index)
            ElseIf IsCurrentCell(row, key) Then
                ClearCurrent()
            End If
        End Sub

        Friend Function RowLook(row As DataRow, create As Boolean) As Infragistics.Win.Appearance
            Dim ap As Infragistics.Win.Appearance = Nothing
            If Not m_rowLooks.TryGetValue(row, ap) AndAlso create Then
                ap = New Infragistics.Win.Appearance()
                m_rowLooks.Add(row, ap)
            End If
            Return ap
        End Function

        Friend Sub ApplyColumn(col As UltraGridColumn)
            Dim c As DataGridViewColumn = GridColumn(col.Key)
            If c Is Nothing Then Return
            c.Visible = Not col.Hidden
            If col.Width > 0 Then c.Width = col.Width
            If col.Header.Caption IsNot Nothing Then c.HeaderText = col.Header.Caption
        End Sub

        Private Sub ApplyAllColumns()
            For Each col As UltraGridColumn In DisplayLayout.Bands(0).Columns.All
                ApplyColumn(col)
            Next
        End Sub

        Private Shared Function Pick(ParamArray colors As Color()) As Color
            For Each c As Color In colors
                If Not c.IsEmpty Then Return c
            Next
            Return Color.Empty
        End Function

        ''' <summary>Shows the layout's colours and row selectors; everything else in the layout is only kept.</summary>
        Private Sub ApplyLooks()
            Dim lay As UltraGridLayout = DisplayLayout
            Dim baseAp As Infragistics.Win.Appearance = If(lay.Appearance, New Infragistics.Win.Appearance())
            Dim rowAp As Infragistics.Win.Appearance = If(lay.Override.RowAppearance, New Infragistics.Win.Appearance())
            Dim hdrAp As Infragistics.Win.Appearance = If(lay.Override.HeaderAppearance, New Infragistics.Win.Appearance())
            Dim selAp As Infragistics.Win.Appearance = If(lay.Override.ActiveRowAppearance, New Infragistics.Win.Appearance())
            BackgroundColor = Pick(baseAp.BackColor, SystemColors.AppWorkspace)
            DefaultCellStyle.BackColor = Pick(rowAp.BackColor, baseAp.BackColor, SystemColors.Window)
            DefaultCellStyle.ForeColor = Pick(rowAp.ForeColor, baseAp.ForeColor, SystemColors.ControlText)
            DefaultCellStyle.SelectionBackColor = Pick(selAp.BackColor, SystemColors.Highlight)
            DefaultCellStyle.SelectionForeColor = Pick(selAp.ForeColor, SystemColors.HighlightText)
            EnableHeadersVisualStyles = False
            For Each st As DataGridViewCellStyle In {ColumnHeadersDefaultCellStyle, RowHeadersDefaultCellStyle}
                st.BackColor = Pick(hdrAp.BackColor, baseAp.BackColor, SystemColors.Control)
                st.ForeColor = Pick(hdrAp.ForeColor, baseAp.ForeColor, SystemColors.ControlText)
            Next
            RowHeadersVisible = lay.Override.RowSelectors <> DefaultableBoolean.False
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            ApplyLooks()
            ApplyAllColumns()
        End Sub

        Protected Overrides Sub OnVisibleChanged(e As EventArgs)
            MyBase.OnVisibleChanged(e)
            If Visible Then
                ApplyAllColumns()
                If m_noActiveRow Then ClearCurrent()
            End If
        End Sub

        Protected Overrides Sub OnDataBindingComplete(e As DataGridViewBindingCompleteEventArgs)
            MyBase.OnDataBindingComplete(e)
            ApplyAllColumns()
            If m_noActiveRow Then ClearCurrent()
        End Sub

        Protected Overrides Sub OnCellFormatting(e As DataGridViewCellFormattingEventArgs)
            MyBase.OnCellFormatting(e)
            If e.RowIndex < 0 OrElse m_rowLooks.Count = 0 Then Return
            Dim drv As DataRowView = TryCast(MyBase.Rows(e.RowIndex).DataBoundItem, DataRowView)
            Dim ap As Infragistics.Win.Appearance = If(drv Is Nothing, Nothing, RowLook(drv.Row, False))
            If ap Is Nothing Then Return
            If Not ap.ForeColor.IsEmpty Then
                e.CellStyle.ForeColor = ap.ForeColor
                e.CellStyle.SelectionForeColor = ap.ForeColor
            End If
            If Not ap.BackColor.IsEmpty Then e.CellStyle.BackColor = ap.BackColor
        End Sub

        ' Text with "&" is drawn here with NoPrefix: Mono's DataGridView would take "&" as a mnemonic.
        Protected Overrides Sub OnCellPainting(e As DataGridViewCellPaintingEventArgs)
            MyBase.OnCellPainting(e)
            Dim s As String = TryCast(e.FormattedValue, String)
            If e.Handled OrElse e.RowIndex < 0 OrElse e.ColumnIndex < 0 OrElse s Is Nothing OrElse s.IndexOf("&"c) < 0 Then Return
            e.Paint(e.ClipBounds, e.PaintParts And Not DataGridViewPaintParts.ContentForeground)
            Dim selected As Boolean = (e.State And DataGridViewElementStates.Selected) <> 0
            TextRenderer.DrawText(e.Graphics, s, e.CellStyle.Font, Rectangle.Inflate(e.CellBounds, -2, 0),
                If(selected, e.CellStyle.SelectionForeColor, e.CellStyle.ForeColor),
                TextFormatFlags.NoPrefix Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or TextFormatFlags.SingleLine)
            e.Handled = True
        End Sub

        Private Function CellAt(rowIndex As Integer, columnIndex As Integer) As UltraGridCell
            If rowIndex < 0 OrElse columnIndex < 0 OrElse m_view Is Nothing Then Return Nothing
            Dim drv As DataRowView = TryCast(MyBase.Rows(rowIndex).DataBoundItem, DataRowView)
            If drv Is Nothing Then Return Nothing
            Dim col As DataColumn = drv.Row.Table.Columns(Columns(columnIndex).DataPropertyName)
            If col Is Nothing Then Return Nothing
            Return New UltraGridCell(New UltraGridRow(Me, drv.Row), col)
        End Function

        Protected Overrides Sub OnCellMouseDown(e As DataGridViewCellMouseEventArgs)
            m_noActiveRow = False
            MyBase.OnCellMouseDown(e)
        End Sub

        Protected Overrides Sub OnCellClick(e As DataGridViewCellEventArgs)
            MyBase.OnCellClick(e)
            Dim cell As UltraGridCell = CellAt(e.RowIndex, e.ColumnIndex)
            If cell Is Nothing Then Return
            If ClickCellEvent IsNot Nothing Then
                RaiseEvent ClickCell(Me, New ClickCellEventArgs(cell))
            ElseIf CanToggle(cell) Then
                ' in-place editing of a tick cell, for grids whose code does not handle ClickCell
                cell.Value = Not (TypeOf cell.Value Is Boolean AndAlso CBool(cell.Value))
            End If
        End Sub

        Private Function CanToggle(cell As UltraGridCell) As Boolean
            If cell.Column.DataType IsNot GetType(Boolean) Then Return False
            If DisplayLayout.Override.AllowUpdate = DefaultableBoolean.False Then Return False
            Dim col As UltraGridColumn = DisplayLayout.Bands(0).Columns.Find(cell.Column.ColumnName)
            Return col Is Nothing OrElse col.CellActivation = Activation.AllowEdit
        End Function

        Protected Overrides Sub OnCellDoubleClick(e As DataGridViewCellEventArgs)
            MyBase.OnCellDoubleClick(e)
            If e.RowIndex < 0 OrElse e.RowIndex >= MyBase.Rows.Count Then Return
            Dim drv As DataRowView = TryCast(MyBase.Rows(e.RowIndex).DataBoundItem, DataRowView)
            If drv IsNot Nothing Then RaiseEvent DoubleClickRow(Me, New DoubleClickRowEventArgs(New UltraGridRow(Me, drv.Row)))
        End Sub
    End Class

End Namespace
