' Hosts an aVariationMaterialsDataGrid in a user control and offers it to the CompositeUI shell as
' a smart part with a title and description. Its paging, fill and filter properties hold no state
' of their own: each reads or writes the inner grid. The Load handler calls Fill on the grid only
' outside the designer and only when FillAtStartup is True. Fill reloads on demand.
' CreateValueList builds a named Infragistics value list from a DataView.
Imports DeKlarit.Controls
Imports Infragistics.Win

Namespace SmartParts
    Partial Public Class aVariationMaterialsUserDataGrid
        Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

        ''' <summary>
        ''' Read only by the Load handler. When False, the grid stays unfilled until Fill is called.
        ''' </summary>
        Private m_FillAtStartup As Boolean = True
        Private m_Description As String = "Work with aVariationMaterials"
        Private m_Title As String = "Work with aVariationMaterials"

        Public Sub New()
            InitializeComponent()
        End Sub

        ''' <summary>
        ''' The pass-through properties below all go through this property. Assigning a new grid
        ''' redirects all of them to it, so it must be set before any of them is used.
        ''' </summary>
        <System.ComponentModel.Browsable(False)> Public Overridable Property DataGrid() As Controls.aVariationMaterialsDataGrid
            Get
                Return Me.userControlDataGridaVariationMaterials
            End Get
            Set(ByVal Value As Controls.aVariationMaterialsDataGrid)
                Me.userControlDataGridaVariationMaterials = Value
            End Set
        End Property
        <System.ComponentModel.Category("Deklarit Work With "), System.ComponentModel.DefaultValue(True), _
            System.ComponentModel.Description("True= Fill at Startup. False= Not Fill")> Public Overridable Property FillAtStartup() As Boolean
            Get
                Return Me.m_FillAtStartup
            End Get
            Set(ByVal value As Boolean)
                Me.m_FillAtStartup = value
            End Set
        End Property
        ''' <summary>
        ''' Returns the inner grid's view. CurrentDataRow indexes into this view.
        ''' </summary>
        <System.ComponentModel.Browsable(False), System.ComponentModel.Category("Deklarit Work With ")> Public Overridable ReadOnly Property DataView() As System.Data.DataView
            Get
                Return DataGrid.DataView
            End Get
        End Property
        <System.ComponentModel.Category("Deklarit Work With "), System.ComponentModel.DefaultValue(True)> Public Overridable Property FillByPage() As Boolean
            Get
                Return DataGrid.FillByPage
            End Get
            Set(ByVal Value As Boolean)
                DataGrid.FillByPage = Value
            End Set
        End Property
        <System.ComponentModel.Category("Deklarit Work With "), System.ComponentModel.DefaultValue(60)> Public Overridable Property PageSize() As Integer
            Get
                Return DataGrid.PageSize
            End Get
            Set(ByVal Value As Integer)
                DataGrid.PageSize = Value
            End Set
        End Property
        <System.ComponentModel.Category("Deklarit Work With "), System.ComponentModel.DefaultValue("Fill"), _
         System.ComponentModel.TypeConverter(GetType(DeKlarit.Controls.DeklaritDataGrid.FillMethodsConverter))> Public Overridable Property FillMethod() As String
            Get
                Return DataGrid.FillMethod
            End Get
            Set(ByVal Value As String)
                DataGrid.FillMethod = Value
            End Set

        End Property

        ''' <summary>
        ''' The value is stored on the inner grid, so it holds across calls to Fill.
        ''' </summary>
        <System.ComponentModel.Category("Deklarit Work With ")> Public Overridable Property FillByJobIDJobID() As Long
            Get
                Return DataGrid.FillByJobIDJobID
            End Get
            Set(ByVal Value As Long)
                DataGrid.FillByJobIDJobID = Value
            End Set
        End Property

#Region "Work Item Methods"
        ''' <summary>
        ''' The DesignMode check stops the designer from filling the grid. This handler passes True
        ''' to SetComboBoxColumnProperties, while Fill passes False.
        ''' </summary>
        Private Sub aVariationMaterialsUserDataGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
            If Not Me.DesignMode Then

                SetComboBoxColumnProperties(True)

                If Me.FillAtStartup Then
                    DataGrid.Fill()
                End If
            End If
        End Sub
        ''' <summary>
        ''' Calls Fill on the grid regardless of FillAtStartup.
        ''' </summary>
        Public Sub Fill()
            SetComboBoxColumnProperties(False)
            DataGrid.Fill()
        End Sub
        Private Sub SetComboBoxColumnProperties(ByVal setColumnsWidth As Boolean)
        End Sub
        ''' <summary>
        ''' Keeps an existing list only when its item count equals dataList.Count. For example, a
        ''' 5-item list with a 7-row view is removed, re-added and refilled. A 5-item list with a
        ''' 5-row view is left untouched, even if its values differ.
        ''' </summary>
        Private Shared Sub CreateValueList(ByVal dataGrid1 As UltraWinGrid.UltraGrid, ByVal valueListName As String, ByVal dataList As System.Data.DataView, ByVal Id As String, ByVal Name As String)
            Dim dr As DataRowView
            Dim oDataRow As DataRow
            Dim item As ValueListItem
            Dim vl As ValueList = Nothing
            If dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) AndAlso dataGrid1.DisplayLayout.ValueLists(valueListName).ValueListItems.Count <> dataList.Count Then
                dataGrid1.DisplayLayout.ValueLists.Remove(valueListName)
                vl = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
            End If
            ' Covers both the never-created case and the case where the list was just removed and
            ' re-added above.
            If Not dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) Then
                vl = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
            End If
            ' vl is Nothing only when an existing list matched the row count, so its items are not
            ' added again.
            If Not vl Is Nothing Then


                For Each dr In dataList
                    oDataRow = dr.Row
                    item = New ValueListItem
                    item.DataValue = oDataRow.Item(Id)
                    item.DisplayText = oDataRow.Item(Name).ToString
                    vl.ValueListItems.Add(item)
                Next
                ' The Tag keeps the source view with the list.
                vl.Tag = dataList
            End If
        End Sub

        Private Sub aVariationMaterialsUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

        End Sub
#End Region 'Work Item Methods

#Region "Properties"

        ''' <summary>
        ''' Returns Nothing when the grid has no current row (index -1). Otherwise it uses the
        ''' grid's row index as a position in DataView.
        ''' </summary>
        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                If Me.DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                End If
                Return Me.DataView(Me.DataGrid.CurrentRowIndex).Row
            End Get
        End Property

        ''' <summary>
        ''' Part of ISmartPartInfo. It starts from m_Description.
        ''' </summary>
        Public Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
            Get
                Return Me.m_Description
            End Get
            Set(ByVal Value As String)
                Me.m_Description = Value
            End Set
        End Property

        ''' <summary>
        ''' Part of ISmartPartInfo. It starts from m_Title.
        ''' </summary>
        Public Property Title() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Title
            Get
                Return Me.m_Title
            End Get
            Set(ByVal Value As String)
                Me.m_Title = Value
            End Set
        End Property
#End Region 'Properties

    End Class
End Namespace
