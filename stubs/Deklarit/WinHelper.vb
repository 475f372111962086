' Stands in for the Deklarit run-time library: the helpers of the form user controls (editor
' states by mode, set-null menu, tool tips, ending edits) and the error provider check.
Imports System.Collections
Imports System.ComponentModel
Imports System.Data
Imports System.Globalization
Imports System.Reflection
Imports System.Windows.Forms
Imports Deklarit.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI

Namespace Deklarit.Win.Helper

    ''' <summary>
    ''' The mode rules of a form user control: which editors of its record's columns are read-only,
    ''' found by their Tag (the column name) or their binding; labels by Tag "label" + column.
    ''' </summary>
    Public Class GenericFormClass

        Private m_Mode As DeklaritMode
        Private ReadOnly m_Columns As DataColumnCollection
        Private ReadOnly m_Controls As Control.ControlCollection
        Private ReadOnly m_DataGrids As ArrayList
        Private ReadOnly m_AutoNumber As Boolean

        Public Sub New(ByVal description As String, ByVal firstLevelName As String, ByVal levelName As String, ByVal mode As DeklaritMode, ByVal dataSet As DataSet, ByVal columns As DataColumnCollection, ByVal controls As Control.ControlCollection, ByVal dataGrids As ArrayList, ByVal autoNumber As Boolean)
            m_Mode = mode
            m_Columns = columns
            m_Controls = controls
            m_DataGrids = dataGrids
            m_AutoNumber = autoNumber
            Dim bound As Control = Find(m_Controls, Function(c) c.DataBindings.Count > 0 AndAlso TypeOf c.DataBindings(0).DataSource Is BindingSource)
            If bound Is Nothing Then Return
            BindUnboundEditors(CType(bound.DataBindings(0).DataSource, BindingSource))
            ShowCurrentItemChanges(CType(bound.DataBindings(0).DataSource, BindingSource))
        End Sub

        ''' <summary>
        ''' The editors of the record's columns that the designer left without a binding (check
        ''' boxes, dates ...), found by their Tag, are bound to the binding source of the others, so
        ''' that every field shows and saves its column.
        ''' </summary>
        Private Sub BindUnboundEditors(ByVal source As BindingSource)
            For Each column As DataColumn In m_Columns
                Dim name As String = column.ColumnName
                Dim editor As Control = Find(m_Controls, Function(c) String.Equals(TryCast(c.Tag, String), name, StringComparison.OrdinalIgnoreCase))
                If editor Is Nothing OrElse editor.DataBindings.Count > 0 Then Continue For
                If TypeOf editor Is CheckBox Then
                    editor.DataBindings.Add("Checked", source, name, True, DataSourceUpdateMode.OnPropertyChanged, False)
                ElseIf editor.GetType().GetProperties().Any(Function(p) p.Name = "Value") Then
                    editor.DataBindings.Add("Value", source, name, True, DataSourceUpdateMode.OnPropertyChanged)
                Else
                    editor.DataBindings.Add("Text", source, name, True, DataSourceUpdateMode.OnPropertyChanged)
                End If
            Next
        End Sub

        ''' <summary>
        ''' A value the form puts into the record itself (a record chosen in a selection list, then
        ''' ResetCurrentItem) shows in the editors: Mono's binding source tells that its current item
        ''' changed, but its bindings don't read it again. The editor being typed in keeps its text,
        ''' and the changes the editors write back while they read are not read again.
        ''' </summary>
        Private Shared Sub ShowCurrentItemChanges(ByVal source As BindingSource)
            Dim reading As Boolean = False
            AddHandler source.ListChanged, _
                Sub(sender As Object, e As ListChangedEventArgs)
                    If reading OrElse e.ListChangedType <> ListChangedType.ItemChanged OrElse e.NewIndex <> source.Position Then Return
                    reading = True
                    Try
                        For Each binding As Binding In source.CurrencyManager.Bindings
                            If Not binding.Control.Focused Then binding.ReadValue()
                        Next
                    Finally
                        reading = False
                    End Try
                End Sub
        End Sub

        Public Property Mode() As DeklaritMode
            Get
                Return m_Mode
            End Get
            Set(ByVal value As DeklaritMode)
                m_Mode = value
            End Set
        End Property

        Public Function IsInsert() As Boolean
            Return FormModes.IsInsert(m_Mode)
        End Function

        Public Function IsUpdate() As Boolean
            Return m_Mode = DeklaritMode.Update
        End Function

        Public Function IsDelete() As Boolean
            Return m_Mode = DeklaritMode.Delete
        End Function

        Public Function IsSelect() As Boolean
            Return FormModes.IsView(m_Mode)
        End Function

        ''' <summary>
        ''' Everything read-only when deleting or viewing; otherwise auto-numbered columns, and the
        ''' key when updating, are read-only.
        ''' </summary>
        Public Sub FormLoadStyle()
            Dim locked As Boolean = IsDelete() OrElse IsSelect()
            For Each column As DataColumn In m_Columns
                Dim isKey As Boolean = Array.IndexOf(column.Table.PrimaryKey, column) >= 0
                SetReadOnly(column.ColumnName, locked OrElse (column.AutoIncrement AndAlso m_AutoNumber) OrElse (isKey AndAlso IsUpdate()))
            Next
            If m_DataGrids IsNot Nothing Then
                For Each grid As Control In m_DataGrids
                    SetEditorReadOnly(grid, locked)
                Next
            End If
        End Sub

        Public Sub SetReadOnly(ByVal columnName As String, ByVal value As Boolean)
            Dim editor As Control = GetControl(columnName)
            If editor IsNot Nothing Then SetEditorReadOnly(editor, value)
        End Sub

        ''' <summary>The editor of a column (Tag or binding field = column name), or Nothing.</summary>
        Public Function GetControl(ByVal columnName As String) As Control
            Return Find(m_Controls, Function(c) String.Equals(TryCast(c.Tag, String), columnName, StringComparison.OrdinalIgnoreCase) OrElse String.Equals(BoundColumn(c), columnName, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Function GetLabelControl(ByVal columnName As String) As Control
            Return Find(m_Controls, Function(c) String.Equals(TryCast(c.Tag, String), "label" & columnName, StringComparison.OrdinalIgnoreCase))
        End Function

        ''' <summary>The set-null menu item: empties the column of the editor the menu was opened on.</summary>
        Public Sub SetNullItemClickBase(ByVal sender As Object, ByVal row As DataRow)
            Dim column As String = ColumnOf(SourceControl(sender))
            If row Is Nothing OrElse column Is Nothing Then Return
            row(column) = DBNull.Value
        End Sub

        ''' <summary>Set null is offered only for an editable column that may be empty.</summary>
        Public Sub ContextMenu1PopupBase(ByVal contextMenu As ContextMenu, ByVal row As DataRow)
            Dim editor As Control = contextMenu.SourceControl
            Dim column As String = ColumnOf(editor)
            Dim allowed As Boolean = row IsNot Nothing AndAlso column IsNot Nothing AndAlso row.Table.Columns(column).AllowDBNull AndAlso Not IsEditorReadOnly(editor)
            For Each item As MenuItem In contextMenu.MenuItems
                item.Enabled = allowed
            Next
        End Sub

        ''' <summary>The tool tip of an editor shows its column's whole value (none once the row is deleted).</summary>
        Public Sub MouseEnterTextBase(ByVal toolTip As ToolTip, ByVal row As DataRow, ByVal sender As Object)
            Dim editor As Control = TryCast(sender, Control)
            Dim column As String = ColumnOf(editor)
            If row Is Nothing OrElse column Is Nothing OrElse row.RowState = DataRowState.Deleted OrElse row.RowState = DataRowState.Detached Then Return
            toolTip.SetToolTip(editor, If(row.IsNull(column), "", row(column).ToString()))
        End Sub

        ''' <summary>Ends the edits of bindingSource and of the work item's binding sources; a bad value is shown and gives False.</summary>
        Public Shared Function EndEditBindingSource(ByVal bindingSource As BindingSource, ByVal workItem As WorkItem, ByVal control As Control) As Boolean
            Try
                bindingSource.EndEdit()
                If workItem IsNot Nothing Then
                    For Each item As Object In workItem.Items
                        If TypeOf item Is BindingSource Then CType(item, BindingSource).EndEdit()
                    Next
                End If
                Return True
            Catch ex As System.Exception When TypeOf ex Is DataException OrElse TypeOf ex Is ArgumentException OrElse TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException
                MessageBox.Show(ex.Message, If(control Is Nothing, "", control.Text), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End Try
        End Function

        Private Function ColumnOf(ByVal editor As Control) As String
            If editor Is Nothing Then Return Nothing
            For Each column As DataColumn In m_Columns
                If String.Equals(TryCast(editor.Tag, String), column.ColumnName, StringComparison.OrdinalIgnoreCase) OrElse String.Equals(BoundColumn(editor), column.ColumnName, StringComparison.OrdinalIgnoreCase) Then Return column.ColumnName
            Next
            Return Nothing
        End Function

        Private Shared Function SourceControl(ByVal menuItem As Object) As Control
            Dim item As MenuItem = TryCast(menuItem, MenuItem)
            If item Is Nothing OrElse item.GetContextMenu() Is Nothing Then Return Nothing
            Return item.GetContextMenu().SourceControl
        End Function

        Private Shared Function BoundColumn(ByVal control As Control) As String
            If control.DataBindings.Count = 0 Then Return Nothing
            Return control.DataBindings(0).BindingMemberInfo.BindingField
        End Function

        Private Shared Function Find(ByVal controls As Control.ControlCollection, ByVal match As Func(Of Control, Boolean)) As Control
            For Each control As Control In controls
                If match(control) Then Return control
                Dim found As Control = Find(control.Controls, match)
                If found IsNot Nothing Then Return found
            Next
            Return Nothing
        End Function

        Private Shared Function ReadOnlyProperty(ByVal editor As Control) As PropertyInfo
            Dim found As PropertyInfo = editor.GetType().GetProperty("ReadOnly", BindingFlags.Public Or BindingFlags.Instance)
            If found IsNot Nothing AndAlso found.PropertyType Is GetType(Boolean) AndAlso found.CanWrite Then Return found
            Return Nothing
        End Function

        ''' <summary>ReadOnly where the editor has it (text, numeric, grid); Enabled otherwise (check box, date).</summary>
        Private Shared Sub SetEditorReadOnly(ByVal editor As Control, ByVal value As Boolean)
            Dim readOnlyProperty As PropertyInfo = GenericFormClass.ReadOnlyProperty(editor)
            If readOnlyProperty IsNot Nothing Then
                readOnlyProperty.SetValue(editor, value, Nothing)
            Else
                editor.Enabled = Not value
            End If
        End Sub

        Private Shared Function IsEditorReadOnly(ByVal editor As Control) As Boolean
            Dim readOnlyProperty As PropertyInfo = GenericFormClass.ReadOnlyProperty(editor)
            If readOnlyProperty IsNot Nothing Then Return CBool(readOnlyProperty.GetValue(editor, Nothing))
            Return Not editor.Enabled
        End Function

    End Class

    Public NotInheritable Class VariableClass

        Private Sub New()
        End Sub

        ''' <summary>DeklaritDataGrid.BindingStrategy: suspend the grid's layout while it binds a fill.</summary>
        Public Const BidingStrategyForOptimizedBinding As Integer = 1

    End Class

    Public NotInheritable Class FormHelperClass

        Private Sub New()
        End Sub

        ''' <summary>Puts value (text) into an editor as a value of dataType.</summary>
        Public Shared Sub SetValue(ByVal editor As Control, ByVal value As String, ByVal dataType As Type)
            Dim typed As Object = value
            If String.IsNullOrEmpty(value) Then
                typed = If(dataType Is GetType(String), CObj(""), DBNull.Value)
            ElseIf dataType IsNot GetType(String) Then
                typed = Convert.ChangeType(value, dataType, CultureInfo.CurrentCulture)
            End If
            If TypeOf editor Is CheckBox Then
                CType(editor, CheckBox).Checked = typed IsNot DBNull.Value AndAlso CBool(typed)
                Return
            End If
            Dim valueProperty As PropertyInfo = editor.GetType().GetProperty("Value", BindingFlags.Public Or BindingFlags.Instance)
            If valueProperty IsNot Nothing AndAlso valueProperty.CanWrite Then
                valueProperty.SetValue(editor, typed, Nothing)
            Else
                editor.Text = value
            End If
        End Sub

        ''' <summary>The row's first text value outside its key ("" when it has none).</summary>
        Public Shared Function GetDescription(ByVal row As DataRow) As String
            If row Is Nothing Then Return ""
            For Each column As DataColumn In row.Table.Columns
                If column.DataType Is GetType(String) AndAlso Array.IndexOf(row.Table.PrimaryKey, column) < 0 AndAlso Not row.IsNull(column) Then
                    Dim text As String = CStr(row(column)).Trim()
                    If text.Length > 0 Then Return text
                End If
            Next
            Return ""
        End Function

    End Class

End Namespace

Namespace Deklarit.Win

    ''' <summary>Tells whether an ErrorProvider shows an error: a row of its data source with errors.</summary>
    Public Class ErrorProviderValidator
        Inherits Component

        Private m_ErrorProvider As ErrorProvider

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property ErrorProvider() As ErrorProvider
            Get
                Return m_ErrorProvider
            End Get
            Set(ByVal value As ErrorProvider)
                m_ErrorProvider = value
            End Set
        End Property

        Public ReadOnly Property HasErrors() As Boolean
            Get
                If m_ErrorProvider Is Nothing OrElse m_ErrorProvider.DataSource Is Nothing Then Return False
                Dim rows As IList = ListBindingHelper.GetList(m_ErrorProvider.DataSource, m_ErrorProvider.DataMember)
                If rows Is Nothing Then Return False
                For Each item As Object In rows
                    If TypeOf item Is DataRowView AndAlso CType(item, DataRowView).Row.HasErrors Then Return True
                Next
                Return False
            End Get
        End Property

    End Class

End Namespace
