' Stands in for the Infragistics controls: the UltraGrid of Infragistics.Win.UltraWinGrid, here a
' DataGridView that shows the DataView it is bound to with the captions, hidden columns, order,
' widths and formats of the layout's first band. With AllowRowFiltering a right click on a column
' header offers the column's values to narrow the rows to.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace Infragistics.Win.UltraWinGrid

    ''' <summary>
    ''' UltraGrid keeps one UltraGridLayout, and several of its setters (some Override settings,
    ''' BorderStyle, Appearance changes) call back into ApplyLayout, so those settings reach the
    ''' columns both when set and when the data changes. A new DataSource rebuilds the columns from
    ''' the bound list's fields in BuildColumns, which ends in ApplyLayout. After a reset bind,
    ''' InitializeRow is raised once per data row. SyncActiveRow raises AfterRowActivate only when
    ''' the current row's position differs from the last one it saw. RowsCollection wraps the
    ''' DataGridView rows, caching one UltraGridRow in each row's Tag, and UltraGridRow.Activate
    ''' picks its cell from VisibleColumns.
    ''' </summary>
    Public Delegate Sub InitializeRowEventHandler(ByVal sender As Object, ByVal e As InitializeRowEventArgs)
    Public Delegate Sub DoubleClickRowEventHandler(ByVal sender As Object, ByVal e As DoubleClickRowEventArgs)

    Public Class InitializeRowEventArgs
        Inherits EventArgs
        Private ReadOnly m_Row As UltraGridRow

        Public Sub New(ByVal row As UltraGridRow)
            m_Row = row
        End Sub

        Public ReadOnly Property Row() As UltraGridRow
            Get
                Return m_Row
            End Get
        End Property
    End Class

    Public Class DoubleClickRowEventArgs
        Inherits EventArgs
        Private ReadOnly m_Row As UltraGridRow

        Public Sub New(ByVal row As UltraGridRow)
            m_Row = row
        End Sub

        Public ReadOnly Property Row() As UltraGridRow
            Get
                Return m_Row
            End Get
        End Property
    End Class

    Public Class UltraGrid
        Inherits DataGridView

        Private ReadOnly m_DisplayLayout As UltraGridLayout
        Private ReadOnly m_Rows As RowsCollection
        ' Position of the row AfterRowActivate was last raised for; -1 after a rebind.
        Private m_ActiveIndex As Integer = -1
        Private m_UseTextBoxControlAsEditor As Boolean = True

        Public Event InitializeRow As InitializeRowEventHandler
        Public Event AfterRowActivate As EventHandler
        Public Event DoubleClickRow As DoubleClickRowEventHandler

        Public Sub New()
            m_DisplayLayout = New UltraGridLayout(Me)
            m_Rows = New RowsCollection(Me)
            AutoGenerateColumns = False
            AllowUserToAddRows = False
            AllowUserToResizeRows = False
            RowHeadersVisible = False
            MultiSelect = False
            SelectionMode = DataGridViewSelectionMode.FullRowSelect
            BackgroundColor = SystemColors.Window
        End Sub

        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        Public ReadOnly Property DisplayLayout() As UltraGridLayout
            Get
                Return m_DisplayLayout
            End Get
        End Property

        ''' <summary>The data rows in display order; Index is the row's position in the bound view.</summary>
        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        Public Shadows ReadOnly Property Rows() As RowsCollection
            Get
                Return m_Rows
            End Get
        End Property

        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        Public ReadOnly Property ActiveRow() As UltraGridRow
            Get
                Dim row As DataGridViewRow = CurrentRow
                If row Is Nothing OrElse row.IsNewRow Then Return Nothing
                Return m_Rows(row.Index)
            End Get
        End Property

        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
        Public ReadOnly Property ActiveCell() As UltraGridCell
            Get
                Dim row As UltraGridRow = ActiveRow
                If row Is Nothing OrElse CurrentCell Is Nothing Then Return Nothing
                ' Each read builds a new, memberless UltraGridCell, so two reads never give the
                ' same object; in Infragistics ActiveCell is the grid's own cell object, with its
                ' Value, Column and Row.
                Return New UltraGridCell()
            End Get
        End Property

        ''' <summary>How the cells are edited; the grid's own text box edits them here either way.</summary>
        Public Property UseTextBoxControlAsEditor() As Boolean
            Get
                Return m_UseTextBoxControlAsEditor
            End Get
            Set(ByVal value As Boolean)
                m_UseTextBoxControlAsEditor = value
            End Set
        End Property

        Friend ReadOnly Property BaseRows() As DataGridViewRowCollection
            Get
                Return MyBase.Rows
            End Get
        End Property

        ''' <summary>The shown columns in their order (what printing and export write).</summary>
        Friend Function VisibleColumns() As List(Of DataGridViewColumn)
            Dim list As New List(Of DataGridViewColumn)
            For Each column As DataGridViewColumn In Columns
                If column.Visible Then list.Add(column)
            Next
            Return list
        End Function

        ''' <summary>A cell's value as the grid shows it: empty for DBNull, else with the column's Format.</summary>
        Friend Function CellText(ByVal rowIndex As Integer, ByVal column As DataGridViewColumn) As String
            Dim value As Object = MyBase.Rows(rowIndex).Cells(column.Index).Value
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            Dim format As String = column.DefaultCellStyle.Format
            If TypeOf value Is IFormattable AndAlso Not String.IsNullOrEmpty(format) Then
                Return CType(value, IFormattable).ToString(format, Globalization.CultureInfo.CurrentCulture)
            End If
            Return Convert.ToString(value, Globalization.CultureInfo.CurrentCulture)
        End Function

        Friend Shared Function KeyOf(ByVal column As DataGridViewColumn) As String
            If String.IsNullOrEmpty(column.DataPropertyName) Then Return column.Name
            Return column.DataPropertyName
        End Function

        ''' <summary>
        ''' Makes one column per field of the bound view or table: the first band's columns by
        ''' VisiblePosition, then the fields the band does not name, in their own order.
        ''' </summary>
        Private Sub BuildColumns()
            Columns.Clear()
            If DataSource Is Nothing Then Return
            Dim band As UltraGridBand = FirstBand()
            Dim fields As New List(Of KeyValuePair(Of Integer, PropertyDescriptor))
            Dim list As Object = DataSource
            If TypeOf list Is IListSource Then list = CType(list, IListSource).GetList()
            If TypeOf list IsNot ITypedList Then Return
            For Each field As PropertyDescriptor In CType(list, ITypedList).GetItemProperties(Nothing)
                Dim position As Integer = Integer.MaxValue
                Dim layout As UltraGridColumn = Nothing
                If band IsNot Nothing Then layout = band.Columns.Find(field.Name)
                If layout IsNot Nothing Then
                    position = layout.Header.VisiblePosition
                    If position < 0 Then position = band.Columns.IndexOf(layout)
                End If
                fields.Add(New KeyValuePair(Of Integer, PropertyDescriptor)(position, field))
            Next
            ' OrderBy is stable, so fields with the same position keep the list's order.
            For Each pair As KeyValuePair(Of Integer, PropertyDescriptor) In fields.OrderBy(Function(p) p.Key)
                Dim column As DataGridViewColumn
                If pair.Value.PropertyType Is GetType(Boolean) Then
                    column = New DataGridViewCheckBoxColumn
                Else
                    column = New DataGridViewTextBoxColumn
                End If
                column.Name = pair.Value.Name
                column.DataPropertyName = pair.Value.Name
                column.HeaderText = pair.Value.Name
                column.ValueType = pair.Value.PropertyType
                ' A header click sorts the bound view, so row positions stay those of the view.
                column.SortMode = DataGridViewColumnSortMode.Automatic
                Columns.Add(column)
            Next
            ApplyLayout()
        End Sub

        Private Function FirstBand() As UltraGridBand
            If m_DisplayLayout.Bands.Count = 0 Then Return Nothing
            Return m_DisplayLayout.Bands(0)
        End Function

        ''' <summary>Copies the layout (override, appearance and the first band's columns) onto the grid.</summary>
        Friend Sub ApplyLayout()
            Dim settings As UltraGridOverride = m_DisplayLayout.Override
            AllowUserToAddRows = settings.AllowAddNew = AllowAddNew.Yes
            AllowUserToDeleteRows = settings.AllowDelete <> DefaultableBoolean.False
            If m_DisplayLayout.BorderStyle = UIElementBorderStyle.None Then
                MyBase.BorderStyle = Windows.Forms.BorderStyle.None
            Else
                MyBase.BorderStyle = Windows.Forms.BorderStyle.FixedSingle
            End If
            m_DisplayLayout.Appearance.ApplyTo(DefaultCellStyle)

            Dim band As UltraGridBand = FirstBand()
            For Each column As DataGridViewColumn In Columns
                Dim layout As UltraGridColumn = Nothing
                If band IsNot Nothing Then layout = band.Columns.Find(KeyOf(column))
                column.ReadOnly = settings.AllowUpdate = DefaultableBoolean.False OrElse _
                    (layout IsNot Nothing AndAlso layout.CellActivation <> Activation.AllowEdit)
                If layout IsNot Nothing Then
                    If Not String.IsNullOrEmpty(layout.Header.Caption) Then column.HeaderText = layout.Header.Caption
                    column.Visible = Not layout.Hidden
                    If layout.Width > 0 Then column.Width = layout.Width
                    If Not String.IsNullOrEmpty(layout.Format) Then column.DefaultCellStyle.Format = layout.Format
                    If layout.CellAppearance IsNot Nothing Then layout.CellAppearance.ApplyTo(column.DefaultCellStyle)
                End If
                If settings.AllowRowFiltering = DefaultableBoolean.True AndAlso column.HeaderCell.ContextMenuStrip Is Nothing Then column.HeaderCell.ContextMenuStrip = FilterMenu(column)
            Next
        End Sub

        ''' <summary>
        ''' The header menu of a column: "(All)", then each value the column shows, which narrows the
        ''' shown rows to those holding it through the bound view's RowFilter (so row positions stay
        ''' those of the view, as with sorting). The filter belongs to the view, as the sort does: a
        ''' refill binds a new view and shows all its rows.
        ''' </summary>
        Private Function FilterMenu(ByVal column As DataGridViewColumn) As ContextMenuStrip
            Dim menu As New ContextMenuStrip
            AddHandler menu.Opening,
                Sub(sender, e)
                    Dim view As DataView = CType(DataSource, DataView)
                    Dim name As String = "[" & KeyOf(column).Replace("\", "\\").Replace("]", "\]") & "]"
                    menu.Items.Clear()
                    menu.Items.Add("(All)", Nothing, Sub() view.RowFilter = "")
                    For Each value As IGrouping(Of Object, Integer) In Enumerable.Range(0, m_Rows.Count).GroupBy(Function(i) BaseRows(i).Cells(column.Index).Value)
                        Dim text As String = CellText(value.First(), column)
                        Dim condition As String = If(IsDBNull(value.Key), name & " IS NULL", name & " = " & FilterLiteral(value.Key))
                        If view.RowFilter <> "" Then condition = "(" & view.RowFilter & ") AND " & condition
                        menu.Items.Add(If(text = "", "(Empty)", text), Nothing, Sub() view.RowFilter = condition)
                    Next
                    ' WinForms cancels the opening of a menu that had no items when Show was called.
                    e.Cancel = False
                End Sub
            Return menu
        End Function

        ''' <summary>A value as a literal of the DataView expression syntax.</summary>
        Private Shared Function FilterLiteral(ByVal value As Object) As String
            If TypeOf value Is String Then Return "'" & CStr(value).Replace("'", "''") & "'"
            If TypeOf value Is Date Then Return "#" & CDate(value).ToString("yyyy-MM-dd HH:mm:ss.fffffff", Globalization.CultureInfo.InvariantCulture) & "#"
            Return Convert.ToString(value, Globalization.CultureInfo.InvariantCulture)
        End Function

        ''' <summary>Raises AfterRowActivate when the current row is another one than last time.</summary>
        Friend Sub SyncActiveRow()
            Dim row As UltraGridRow = ActiveRow
            Dim index As Integer = -1
            If row IsNot Nothing Then index = row.Index
            If index = m_ActiveIndex Then Return
            m_ActiveIndex = index
            If index >= 0 Then RaiseEvent AfterRowActivate(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnDataSourceChanged(ByVal e As EventArgs)
            BuildColumns()
            MyBase.OnDataSourceChanged(e)
        End Sub

        Protected Overrides Sub OnDataBindingComplete(ByVal e As DataGridViewBindingCompleteEventArgs)
            MyBase.OnDataBindingComplete(e)
            If e.ListChangedType = ListChangedType.Reset Then
                m_ActiveIndex = -1
                For i As Integer = 0 To m_Rows.Count - 1
                    RaiseEvent InitializeRow(Me, New InitializeRowEventArgs(m_Rows(i)))
                Next
            End If
            SyncActiveRow()
        End Sub

        Protected Overrides Sub OnCurrentCellChanged(ByVal e As EventArgs)
            MyBase.OnCurrentCellChanged(e)
            SyncActiveRow()
        End Sub

        ''' <summary>
        ''' A right click on a column header shows the header's menu (Mono's grid shows none) instead
        ''' of sorting as Mono's grid does on any button.
        ''' </summary>
        Protected Overrides Sub OnColumnHeaderMouseClick(ByVal e As DataGridViewCellMouseEventArgs)
            Dim menu As ContextMenuStrip = Columns(e.ColumnIndex).HeaderCell.ContextMenuStrip
            If e.Button = MouseButtons.Right AndAlso menu IsNot Nothing Then
                menu.Show(Me, PointToClient(MousePosition))
            Else
                MyBase.OnColumnHeaderMouseClick(e)
            End If
        End Sub

        Protected Overrides Sub OnCellDoubleClick(ByVal e As DataGridViewCellEventArgs)
            MyBase.OnCellDoubleClick(e)
            If e.RowIndex >= 0 AndAlso e.RowIndex < m_Rows.Count Then
                RaiseEvent DoubleClickRow(Me, New DoubleClickRowEventArgs(m_Rows(e.RowIndex)))
            End If
        End Sub
    End Class

    Public Class UltraGridLayout
        Private ReadOnly m_Grid As UltraGrid
        Private ReadOnly m_Bands As New BandsCollection
        Private ReadOnly m_Override As UltraGridOverride
        Private ReadOnly m_Appearance As New Appearance
        Private ReadOnly m_ValueLists As New ValueListsCollection
        Private ReadOnly m_GroupByBox As New GroupByBox
        Private m_BorderStyle As UIElementBorderStyle = UIElementBorderStyle.Default
        Private m_ViewStyleBand As ViewStyleBand = ViewStyleBand.Vertical

        Friend Sub New(ByVal grid As UltraGrid)
            m_Grid = grid
            m_Override = New UltraGridOverride(Me)
            AddHandler m_Appearance.Changed, Sub(sender, e) Apply()
        End Sub

        Friend Sub Apply()
            m_Grid.ApplyLayout()
        End Sub

        Public ReadOnly Property Bands() As BandsCollection
            Get
                Return m_Bands
            End Get
        End Property

        ''' <summary>What the designer fills: the same bands as Bands.</summary>
        Public ReadOnly Property BandsSerializer() As BandsCollection
            Get
                Return m_Bands
            End Get
        End Property

        Public ReadOnly Property Override() As UltraGridOverride
            Get
                Return m_Override
            End Get
        End Property

        Public ReadOnly Property Appearance() As Appearance
            Get
                Return m_Appearance
            End Get
        End Property

        Public ReadOnly Property ValueLists() As ValueListsCollection
            Get
                Return m_ValueLists
            End Get
        End Property

        Public ReadOnly Property GroupByBox() As GroupByBox
            Get
                Return m_GroupByBox
            End Get
        End Property

        Public Property BorderStyle() As UIElementBorderStyle
            Get
                Return m_BorderStyle
            End Get
            Set(ByVal value As UIElementBorderStyle)
                m_BorderStyle = value
                Apply()
            End Set
        End Property

        ''' <summary>
        ''' Only stored: nothing here reads it, while in Infragistics it sets how the bands are laid
        ''' out.
        ''' </summary>
        Public Property ViewStyleBand() As ViewStyleBand
            Get
                Return m_ViewStyleBand
            End Get
            Set(ByVal value As ViewStyleBand)
                m_ViewStyleBand = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Hidden is only stored, since this grid has no group-by box; in Infragistics the GroupByBox
    ''' is the area above the grid that Hidden hides.
    ''' </summary>
    Public Class GroupByBox
        Private m_Hidden As Boolean

        Public Property Hidden() As Boolean
            Get
                Return m_Hidden
            End Get
            Set(ByVal value As Boolean)
                m_Hidden = value
            End Set
        End Property
    End Class

    Public Class UltraGridOverride
        Private ReadOnly m_Layout As UltraGridLayout
        Private m_AllowAddNew As AllowAddNew = AllowAddNew.Default
        Private m_AllowDelete As DefaultableBoolean = DefaultableBoolean.Default
        Private m_AllowUpdate As DefaultableBoolean = DefaultableBoolean.Default
        Private m_AllowRowFiltering As DefaultableBoolean = DefaultableBoolean.Default
        Private m_HeaderClickAction As HeaderClickAction = HeaderClickAction.Default
        Private m_SelectTypeRow As SelectType = SelectType.Default
        Private m_SelectTypeCol As SelectType = SelectType.Default
        Private m_SelectTypeCell As SelectType = SelectType.Default
        Private m_AllowRowLayoutCellSizing As RowLayoutSizing = RowLayoutSizing.Default
        Private m_AllowMultiCellOperations As AllowMultiCellOperation = AllowMultiCellOperation.Default

        Friend Sub New(ByVal layout As UltraGridLayout)
            m_Layout = layout
        End Sub

        Public Property AllowAddNew() As AllowAddNew
            Get
                Return m_AllowAddNew
            End Get
            Set(ByVal value As AllowAddNew)
                m_AllowAddNew = value
                m_Layout.Apply()
            End Set
        End Property

        Public Property AllowDelete() As DefaultableBoolean
            Get
                Return m_AllowDelete
            End Get
            Set(ByVal value As DefaultableBoolean)
                m_AllowDelete = value
                m_Layout.Apply()
            End Set
        End Property

        Public Property AllowUpdate() As DefaultableBoolean
            Get
                Return m_AllowUpdate
            End Get
            Set(ByVal value As DefaultableBoolean)
                m_AllowUpdate = value
                m_Layout.Apply()
            End Set
        End Property

        ''' <summary>
        ''' Only stored: header clicks here always sort, through the Automatic SortMode that
        ''' BuildColumns gives each column, while in Infragistics this setting decides what a header
        ''' click does.
        ''' </summary>
        Public Property HeaderClickAction() As HeaderClickAction
            Get
                Return m_HeaderClickAction
            End Get
            Set(ByVal value As HeaderClickAction)
                m_HeaderClickAction = value
            End Set
        End Property

        Public Property AllowRowFiltering() As DefaultableBoolean
            Get
                Return m_AllowRowFiltering
            End Get
            Set(ByVal value As DefaultableBoolean)
                m_AllowRowFiltering = value
                m_Layout.Apply()
            End Set
        End Property

        ''' <summary>
        ''' This and the other SelectType settings are only stored, so the grid keeps the single
        ''' full-row selection set in its constructor; in Infragistics they govern how rows, columns
        ''' and cells are selected.
        ''' </summary>
        Public Property SelectTypeRow() As SelectType
            Get
                Return m_SelectTypeRow
            End Get
            Set(ByVal value As SelectType)
                m_SelectTypeRow = value
            End Set
        End Property

        Public Property SelectTypeCol() As SelectType
            Get
                Return m_SelectTypeCol
            End Get
            Set(ByVal value As SelectType)
                m_SelectTypeCol = value
            End Set
        End Property

        Public Property SelectTypeCell() As SelectType
            Get
                Return m_SelectTypeCell
            End Get
            Set(ByVal value As SelectType)
                m_SelectTypeCell = value
            End Set
        End Property

        ''' <summary>
        ''' This and AllowMultiCellOperations are only stored; in Infragistics they enable cell
        ''' sizing in row layouts and copy or paste across several cells.
        ''' </summary>
        Public Property AllowRowLayoutCellSizing() As RowLayoutSizing
            Get
                Return m_AllowRowLayoutCellSizing
            End Get
            Set(ByVal value As RowLayoutSizing)
                m_AllowRowLayoutCellSizing = value
            End Set
        End Property

        Public Property AllowMultiCellOperations() As AllowMultiCellOperation
            Get
                Return m_AllowMultiCellOperations
            End Get
            Set(ByVal value As AllowMultiCellOperation)
                m_AllowMultiCellOperations = value
            End Set
        End Property
    End Class

    Public Class BandsCollection
        Private ReadOnly m_Bands As New List(Of UltraGridBand)

        Public Sub Add(ByVal band As UltraGridBand)
            m_Bands.Add(band)
        End Sub

        Public Sub AddRange(ByVal bands As Object())
            For Each band As UltraGridBand In bands
                m_Bands.Add(band)
            Next
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return m_Bands.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As UltraGridBand
            Get
                Return m_Bands(index)
            End Get
        End Property
    End Class

    Public Class UltraGridBand
        Private ReadOnly m_Key As String
        Private ReadOnly m_Columns As New ColumnsCollection

        ''' <summary>
        ''' parentIndex, and parentColumn in the other constructor, are ignored in this stub, unlike
        ''' Infragistics, where they place the band under its parent band.
        ''' </summary>
        Public Sub New(ByVal key As String, ByVal parentIndex As Integer)
            m_Key = key
        End Sub

        Public Sub New(ByVal key As String, ByVal parentIndex As Integer, ByVal parentColumn As UltraGridColumn)
            Me.New(key, parentIndex)
        End Sub

        Public ReadOnly Property Key() As String
            Get
                Return m_Key
            End Get
        End Property

        Public ReadOnly Property Columns() As ColumnsCollection
            Get
                Return m_Columns
            End Get
        End Property
    End Class

    Public Class ColumnsCollection
        Private ReadOnly m_Columns As New List(Of UltraGridColumn)

        Public Sub Add(ByVal column As UltraGridColumn)
            m_Columns.Add(column)
        End Sub

        Public Function Add(ByVal key As String) As UltraGridColumn
            Dim column As New UltraGridColumn(key)
            m_Columns.Add(column)
            Return column
        End Function

        Public Sub AddRange(ByVal columns As Object())
            For Each column As UltraGridColumn In columns
                m_Columns.Add(column)
            Next
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As UltraGridColumn
            Get
                Return m_Columns(index)
            End Get
        End Property

        ''' <summary>
        ''' A key that no column has gives Nothing in this stub, unlike Infragistics, which throws.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal key As String) As UltraGridColumn
            Get
                Return Find(key)
            End Get
        End Property

        Public Function IndexOf(ByVal column As UltraGridColumn) As Integer
            Return m_Columns.IndexOf(column)
        End Function

        ''' <summary>The column with that key (without case), or Nothing.</summary>
        Friend Function Find(ByVal key As String) As UltraGridColumn
            Return m_Columns.Find(Function(c) String.Equals(c.Key, key, StringComparison.OrdinalIgnoreCase))
        End Function
    End Class

    Public Class HeaderBase
        Private m_Caption As String
        Private m_VisiblePosition As Integer = -1
        Private m_Fixed As Boolean

        Public Property Caption() As String
            Get
                Return m_Caption
            End Get
            Set(ByVal value As String)
                m_Caption = value
            End Set
        End Property

        Public Property VisiblePosition() As Integer
            Get
                Return m_VisiblePosition
            End Get
            Set(ByVal value As Integer)
                m_VisiblePosition = value
            End Set
        End Property

        ''' <summary>
        ''' Only stored; in Infragistics a fixed header can keep its column in view while the grid
        ''' scrolls sideways.
        ''' </summary>
        Public Property Fixed() As Boolean
            Get
                Return m_Fixed
            End Get
            Set(ByVal value As Boolean)
                m_Fixed = value
            End Set
        End Property
    End Class

    Public Class ColumnHeader
        Inherits HeaderBase
    End Class

    ''' <summary>How one column of the bound data is shown; matched to it by Key.</summary>
    Public Class UltraGridColumn
        Private ReadOnly m_Key As String
        Private ReadOnly m_Header As New ColumnHeader
        Private m_Hidden As Boolean
        Private m_Width As Integer
        Private m_Format As String
        Private m_MaskInput As String
        Private m_PromptChar As Char = "_"c
        Private m_CellActivation As Activation = Activation.AllowEdit
        Private m_CellAppearance As AppearanceBase
        Private m_ButtonDisplayStyle As ButtonDisplayStyle = ButtonDisplayStyle.Default
        Private m_MinValue As Object
        Private m_MaxValue As Object

        Public Sub New(ByVal key As String)
            m_Key = key
        End Sub

        Public ReadOnly Property Key() As String
            Get
                Return m_Key
            End Get
        End Property

        Public ReadOnly Property Header() As ColumnHeader
            Get
                Return m_Header
            End Get
        End Property

        ''' <summary>
        ''' Unlike the Override setters, this and the Width and Format setters do not call Apply, so
        ''' a change reaches the grid only when ApplyLayout runs again; Infragistics applies such a
        ''' change at once.
        ''' </summary>
        Public Property Hidden() As Boolean
            Get
                Return m_Hidden
            End Get
            Set(ByVal value As Boolean)
                m_Hidden = value
            End Set
        End Property

        Public Property Width() As Integer
            Get
                Return m_Width
            End Get
            Set(ByVal value As Integer)
                m_Width = value
            End Set
        End Property

        Public Property Format() As String
            Get
                Return m_Format
            End Get
            Set(ByVal value As String)
                m_Format = value
            End Set
        End Property

        ''' <summary>
        ''' ApplyLayout reads none of MaskInput, PromptChar, ButtonDisplayStyle, MinValue or
        ''' MaxValue, so the grid's cells accept any text; in Infragistics they drive the cell
        ''' editor's mask, buttons and limits.
        ''' </summary>
        Public Property MaskInput() As String
            Get
                Return m_MaskInput
            End Get
            Set(ByVal value As String)
                m_MaskInput = value
            End Set
        End Property

        Public Property PromptChar() As Char
            Get
                Return m_PromptChar
            End Get
            Set(ByVal value As Char)
                m_PromptChar = value
            End Set
        End Property

        Public Property CellActivation() As Activation
            Get
                Return m_CellActivation
            End Get
            Set(ByVal value As Activation)
                m_CellActivation = value
            End Set
        End Property

        Public Property CellAppearance() As AppearanceBase
            Get
                Return m_CellAppearance
            End Get
            Set(ByVal value As AppearanceBase)
                m_CellAppearance = value
            End Set
        End Property

        Public Property ButtonDisplayStyle() As ButtonDisplayStyle
            Get
                Return m_ButtonDisplayStyle
            End Get
            Set(ByVal value As ButtonDisplayStyle)
                m_ButtonDisplayStyle = value
            End Set
        End Property

        Public Property MinValue() As Object
            Get
                Return m_MinValue
            End Get
            Set(ByVal value As Object)
                m_MinValue = value
            End Set
        End Property

        Public Property MaxValue() As Object
            Get
                Return m_MaxValue
            End Get
            Set(ByVal value As Object)
                m_MaxValue = value
            End Set
        End Property
    End Class

    ''' <summary>The grid's data rows (the add-new row left out).</summary>
    Public Class RowsCollection

        Private ReadOnly m_Grid As UltraGrid

        Friend Sub New(ByVal grid As UltraGrid)
            m_Grid = grid
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Dim rows As Integer = m_Grid.BaseRows.Count
                If m_Grid.AllowUserToAddRows AndAlso m_Grid.NewRowIndex >= 0 Then rows -= 1
                Return rows
            End Get
        End Property

        ''' <summary>One UltraGridRow per grid row, kept in the row's Tag so callers can compare them.</summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As UltraGridRow
            Get
                Dim row As DataGridViewRow = m_Grid.BaseRows(index)
                If TypeOf row.Tag IsNot UltraGridRow Then row.Tag = New UltraGridRow(m_Grid, row)
                Return CType(row.Tag, UltraGridRow)
            End Get
        End Property
    End Class

    Public Class UltraGridRow
        Private ReadOnly m_Grid As UltraGrid
        Private ReadOnly m_Row As DataGridViewRow

        Friend Sub New(ByVal grid As UltraGrid, ByVal row As DataGridViewRow)
            m_Grid = grid
            m_Row = row
        End Sub

        ''' <summary>The row's position in the bound DataView (the grid sorts through the view).</summary>
        Public ReadOnly Property Index() As Integer
            Get
                Return m_Row.Index
            End Get
        End Property

        ''' <summary>Makes this the grid's current row (its first shown cell the current cell).</summary>
        Public Sub Activate()
            Dim columns As List(Of DataGridViewColumn) = m_Grid.VisibleColumns()
            If columns.Count > 0 Then m_Grid.CurrentCell = m_Row.Cells(columns(0).Index)
            m_Grid.SyncActiveRow()
        End Sub
    End Class

    ''' <summary>The grid's current cell; callers only ask whether there is one.</summary>
    Public Class UltraGridCell
    End Class

End Namespace
