' Wraps an avwTraceabilityDataGrid in a user control, passes its data view, paging settings and
' job id parameter straight through to the grid, and fills it either on load or through Fill. Both
' fill paths call SetComboBoxColumnProperties before DataGrid.Fill, with the load path asking for
' column widths and Fill not. CreateValueList builds a named grid value list from a DataView so a
' column can show names for stored ids. Title and Description serve ISmartPartInfo for the hosting
' workspace.
Imports System.ComponentModel
Imports NetAdvantage.Controls
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Shared
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.ObjectBuilder
Namespace SmartParts

''' -----------------------------------------------------------------------------
''' <summary>
'''     This class is the User SmartPart for avwTraceability
''' </summary>
''' -----------------------------------------------------------------------------
Partial Public Class avwTraceabilityUserDataGrid
    Inherits System.Windows.Forms.UserControl
    Implements ISmartPartInfo

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

#End Region

#Region " Public Properties "
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    '''     Expose the datagrid as property.
    ''' </summary>
    ''' -----------------------------------------------------------------------------
	<Browsable(False)> Public Overridable Property DataGrid() As avwTraceabilityDataGrid
		Get
			' Every pass-through property below reads DataGrid, so setting this to Nothing makes
			' DataView, FillByPage, PageSize and ParameterlngJobID fail.
			Return userControlDataGridavwTraceability
		End Get
		Set(ByVal Value As avwTraceabilityDataGrid)
			userControlDataGridavwTraceability = Value
		End Set
	End Property

	''' <summary>
	''' Starts True to agree with the DefaultValue attribute on FillAtStartup.
	''' </summary>
	Private m_FillAtStartup As Boolean = True

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    '''     FillAtStartup. if true the dataGrid will populate on load
    '''     useful when want to fill programatically
    ''' </summary>
    ''' -----------------------------------------------------------------------------
	<System.ComponentModel.Description("True= Fill at Startup. False= Not Fill")> _
	<Category("Deklarit Work With ")> <DefaultValue(True)> Public Overridable Property FillAtStartup() As Boolean
		Get
			Return m_FillAtStartup
		End Get
		Set(ByVal Value As Boolean)
			m_FillAtStartup = Value
		End Set
	End Property

	<Browsable(False), Category("Deklarit Work With ")> Public Overridable ReadOnly Property DataView() As DataView
		Get
			' Read from the grid on each call, so it reflects the latest fill, and CurrentDataRow
			' indexes into it.
			Return DataGrid.DataView
		End Get
	End Property

	<Category("Deklarit Work With "), DefaultValue(True)> Public Overridable Property FillByPage() As Boolean
		Get
			Return DataGrid.FillByPage
		End Get
		Set(ByVal Value As Boolean)
			DataGrid.FillByPage = Value
		End Set
	End Property

	<Category("Deklarit Work With "), DefaultValue(60)> Public Overridable Property PageSize() As Integer
		Get
			Return DataGrid.PageSize
		End Get
		Set(ByVal Value As Integer)
			DataGrid.PageSize = Value
		End Set
	End Property

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    '''     Set the navavwTraceability DataProvider parameters
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    <Category("DeKlarit Data Provider Parameters")> Public Overridable Property ParameterlngJobID() As Long
        Get
            Return DataGrid.ParameterlngJobID
        End Get
        Set(ByVal Value As Long)
            ' Stored on the grid rather than in this control, so reading it back returns whatever
            ' the grid currently holds.
            DataGrid.ParameterlngJobID = Value
        End Set
    End Property
#End Region

#Region "ISmartInfo"
    ''' <summary>
    ''' Default text reported through ISmartPartInfo until a caller assigns Description or Title.
    ''' </summary>
    Private m_Description As String = "Work with avwTraceability"
    Private m_Title As String = "Work with avwTraceability"

    Public Property Description() As String Implements ISmartPartInfo.Description
        Get
            Return Me.m_Description
        End Get
        Set(ByVal Value As String)
            Me.m_Description = Value
        End Set
    End Property

    Public Property Title() As String Implements ISmartPartInfo.Title
        Get
            Return Me.m_Title
        End Get
        Set(ByVal Value As String)
            Me.m_Title = Value
        End Set
    End Property
#End Region

	#Region " Events Handlers "
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    '''     On load event. 
    '''     <para>Populate the data grid if "FillAtStartup" property equals true</para>
    ''' </summary>
    ''' <param name="sender">Sender object who rise the event.</param>
    ''' <param name="e">Event Arguments.</param>
    ''' -----------------------------------------------------------------------------
	Private Sub avwTraceabilityUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Skips column setup and filling while the control is hosted in the designer.
        If Not Me.DesignMode Then
            Me.SetComboBoxColumnProperties(True)
            ' With FillAtStartup False nothing is loaded here, so a caller can set
            ' ParameterlngJobID and then call Fill itself.
            If Me.FillAtStartup Then
                Me.DataGrid.Fill()
            End If
        End If
    End Sub
#End Region ' Events Handlers

#Region " Command Methods "
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    '''     Set Combobox ColumnProperties and fill Data with combo infomation.
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Public Sub Fill()
        ' Passes False, unlike the load handler, so setColumnsWidth is not requested on a
        ' programmatic refill.
        Me.SetComboBoxColumnProperties(False)
        Me.DataGrid.Fill()
    End Sub
#End Region ' Command Methods

#Region " Private Methods "
    Private Sub SetComboBoxColumnProperties(ByVal setColumnsWidth As Boolean)
    End Sub

    Private Shared Sub CreateValueList(ByVal dataGrid1 As UltraGrid, ByVal valueListName As String, ByVal dataList As DataView, ByVal Id As String, ByVal Name As String)
        Dim valueList1 As ValueList = Nothing
        ' An existing list whose item count differs from the view is dropped and recreated empty;
        ' for example 5 items against a 7-row view leads to a fresh list filled with 7. With equal
        ' counts valueList1 stays Nothing and the old items are kept, even if their values differ.
        If dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) AndAlso dataGrid1.DisplayLayout.ValueLists(valueListName).ValueListItems.Count <> dataList.Count Then
            dataGrid1.DisplayLayout.ValueLists.Remove(valueListName)
            valueList1 = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
        End If
        ' Creates the list only when it is absent, which after the rebuild above is no longer the
        ' case.
        If Not dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) Then
            valueList1 = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
        End If
        ' Nothing here means an existing list was kept, so no items are added twice.
        If Not valueList1 Is Nothing Then
            For Each itemRowView As DataRowView In dataList
                Dim itemDataRow As DataRow = itemRowView.Row
                Dim valueLstItem As New ValueListItem
                ' Id and Name are column names in the view's rows; the raw id is the stored value
                ' and the name string is what the grid shows.
                valueLstItem.DataValue = itemDataRow(Id)
                valueLstItem.DisplayText = itemDataRow(Name).ToString
                valueList1.ValueListItems.Add(valueLstItem)
            Next
            ' Tag is reached through the SubObjectBase base type and keeps the source view
            ' attached to the list.
            CType(valueList1, SubObjectBase).Tag = dataList
        End If
    End Sub
#End Region

    Private Sub avwTraceabilityUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

    End Sub

    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' A CurrentRowIndex of -1 means no row is current, so callers get Nothing.
            If DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            End If
            ' The grid's index is used as a position in DataView, so index 3 gives
            ' DataView(3).Row.
            Return DataView(DataGrid.CurrentRowIndex).Row
        End Get
    End Property

End Class

End Namespace
