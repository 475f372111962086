' A smart-part user control that wraps an avwSpoolsDataGrid and re-exposes its data view, paging
' settings and three provider parameters as its own designer properties. Each of these forwards
' its get and set straight to the inner grid. When the Load handler runs outside design mode, it
' fills the grid once if FillAtStartup allows. Fill lets callers reload on demand. Title and
' Description supply the ISmartPartInfo text for the hosting shell, and a shared helper builds
' grid value lists from a DataView.
Option Strict On
Imports DeKlarit.Win.Helper
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Namespace SmartParts

    Partial Public Class avwSpoolsUserDataGrid
        Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

        Public Sub New()
            'This call is required by the Windows Form Designer.
            InitializeComponent()

            'Add any initialization after the InitializeComponent() call

        End Sub

        ''' <summary>
        ''' Read only by the Load handler, so changing it afterwards neither starts nor cancels a
        ''' fill.
        ''' </summary>
        Private m_FillAtStartup As Boolean = True
        ''' <summary>
        ''' This and m_Title are the defaults reported through ISmartPartInfo until a caller
        ''' overwrites them.
        ''' </summary>
        Private m_Description As String = "Work with avwSpools"
        Private m_Title As String = "Work with avwSpools"

#Region " Data Grid Property "
        ''' <summary>
        ''' Every forwarding property below reads through this reference, so assigning Nothing makes
        ''' them throw NullReferenceException on the next access.
        ''' </summary>
        <System.ComponentModel.Browsable(False)> _
        Public Overridable Property DataGrid() As Controls.avwSpoolsDataGrid
            Get
                Return Me.userControlDataGridavwSpools
            End Get
            Set(ByVal Value As Controls.avwSpoolsDataGrid)
                Me.userControlDataGridavwSpools = Value
            End Set
        End Property
#End Region

#Region " Fill StartUp "
        <ComponentModel.Description("True= Fill at Startup. False= Not Fill"), _
        ComponentModel.DefaultValue(True), ComponentModel.Category("Deklarit Work With ")> _
        Public Overridable Property FillAtStartup() As Boolean
            Get
                Return Me.m_FillAtStartup
            End Get
            Set(ByVal Value As Boolean)
                Me.m_FillAtStartup = Value
            End Set
        End Property
#End Region

#Region " DataView "
        ''' <summary>
        ''' Reflects whatever the inner grid last loaded; CurrentDataRow indexes into this view.
        ''' </summary>
        <System.ComponentModel.Browsable(False), ComponentModel.Category("Deklarit Work With ")> Public Overridable ReadOnly Property DataView() As DataView
            Get
                Return DataGrid.DataView
            End Get
        End Property
#End Region

#Region " Fill By Page "
        ''' <summary>
        ''' DefaultValue only guides designer serialization here; the stored value lives on the
        ''' inner grid.
        ''' </summary>
        <ComponentModel.DefaultValue(True), ComponentModel.Category("Deklarit Work With ")> _
        Public Overridable Property FillByPage() As Boolean
            Get
                Return DataGrid.FillByPage
            End Get
            Set(ByVal Value As Boolean)
                DataGrid.FillByPage = Value
            End Set
        End Property

        <ComponentModel.DefaultValue(60), ComponentModel.Category("Deklarit Work With ")> _
         Public Overridable Property PageSize() As Integer
            Get
                Return DataGrid.PageSize
            End Get
            Set(ByVal Value As Integer)
                DataGrid.PageSize = Value
            End Set
        End Property
#End Region

#Region " DataGrid Provider Parameters "
        ''' <summary>
        ''' These values are kept on the inner grid rather than in this control, so they belong to
        ''' whichever grid instance DataGrid currently holds.
        ''' </summary>
        <System.ComponentModel.Category("DeKlarit Data Provider Parameters")> Public Overridable Property ParameterlngJobID() As Long
            Get
                Return DataGrid.ParameterlngJobID
            End Get
            Set(ByVal Value As Long)
                DataGrid.ParameterlngJobID = Value
            End Set
        End Property
        <System.ComponentModel.Category("DeKlarit Data Provider Parameters")> Public Overridable Property ParameterstrNumber() As String
            Get
                Return DataGrid.ParameterstrNumber
            End Get
            Set(ByVal Value As String)
                DataGrid.ParameterstrNumber = Value
            End Set
        End Property
        <System.ComponentModel.Category("DeKlarit Data Provider Parameters")> Public Overridable Property ParameterstrDrawing() As String
            Get
                Return DataGrid.ParameterstrDrawing
            End Get
            Set(ByVal Value As String)
                DataGrid.ParameterstrDrawing = Value
            End Set
        End Property
#End Region

#Region " Load "
        ''' <summary>
        ''' The DesignMode check keeps the designer surface from running setup or a fill. It passes
        ''' True for setColumnsWidth, where Fill passes False.
        ''' </summary>
        Private Sub avwSpoolsUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
            If Not Me.DesignMode Then

                Call Me.SetComboBoxColumnProperties(True)

                If Me.FillAtStartup Then
                    Me.DataGrid.Fill()
                End If
            End If
        End Sub
#End Region

#Region " Fill "
        ''' <summary>
        ''' Reloads whatever FillAtStartup says, so callers can refresh after changing the provider
        ''' parameters.
        ''' </summary>
        Public Sub Fill()
            Call Me.SetComboBoxColumnProperties(False)
            Me.DataGrid.Fill()
        End Sub
#End Region

#Region " ComboBox Column Properties "
        Private Sub SetComboBoxColumnProperties(ByVal setColumnsWidth As Boolean)

        End Sub
#End Region

#Region " DataGrid Value List "
        ''' <summary>
        ''' Rebuilds a named value list only when its item count differs from the view's row count.
        ''' For example, an existing list of 5 items with a view of 5 rows is left untouched even if
        ''' the contents changed, while a view of 6 rows replaces it with 6 new items.
        ''' </summary>
        Private Shared Sub CreateValueList(ByVal dataGrid1 As UltraGrid, ByVal valueListName As String, ByVal dataList As DataView, ByVal Id As String, ByVal Name As String)

            Dim list As ValueList = Nothing

            If (dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) AndAlso dataGrid1.DisplayLayout.ValueLists(valueListName).ValueListItems.Count <> dataList.Count) Then

                'Remove and add the ValueList
                dataGrid1.DisplayLayout.ValueLists.Remove(valueListName)
                list = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
            End If

            ' Handles first-time creation. After the remove-and-add above, Exists is already True,
            ' so the list is never added twice.
            If Not dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) Then
                list = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
            End If

            ' list stays Nothing only when an existing list already matched the row count, which
            ' skips repopulation and the Tag assignment.
            If Not list Is Nothing Then
                For Each aux As DataRowView In dataList
                    Dim cd As DataRow = aux.Row
                    Dim li As New ValueListItem()

                    ' The Id column becomes the stored cell value and the Name column the text
                    ' shown in the dropdown.
                    li.DataValue = cd.Item(Id)
                    li.DisplayText = cd.Item(Name).ToString()
                    list.ValueListItems.Add(li)
                Next

                'Associate de DataView to the ValueList
                list.Tag = dataList
            End If
        End Sub
#End Region

#Region " Initialize Row "
        Private Sub avwSpoolsUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
        End Sub
#End Region

#Region " Current RowDataView "
        ''' <summary>
        ''' Returns Nothing when the grid reports -1 for no current row. Otherwise it assumes the
        ''' grid's row index lines up with the DataView's row order.
        ''' </summary>
        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                If DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                Else
                    Return CType(Me.DataView(Me.DataGrid.CurrentRowIndex).Row, DataRow)
                End If
            End Get
        End Property
#End Region

#Region " ISmartPartInfo "

#Region "Description"
        ''' <summary>
        ''' Plain backing-field accessors for the ISmartPartInfo text the host reads; Title below
        ''' works the same way.
        ''' </summary>
        Public Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
            Get
                Return m_Description
            End Get
            Set(ByVal Value As String)
                m_Description = Value
            End Set
        End Property
#End Region

#Region "Title"
        Public Property Title() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Title
            Get
                Return m_Title
            End Get
            Set(ByVal Value As String)
                m_Title = Value
            End Set
        End Property
#End Region

#End Region

    End Class

End Namespace
