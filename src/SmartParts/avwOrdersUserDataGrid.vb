' Wraps an orders grid control in a smart part that a Composite UI workspace can host. Title and
' Description come from fields that implement ISmartPartInfo. The paging and data-provider
' parameter properties pass straight through to the inner grid, so they only work once that grid
' exists. Loading or calling Fill first sets the combo-box column properties and then asks the
' grid to fetch its data. CreateValueList builds a named drop-down list on an UltraGrid from a
' DataView. CurrentDataRow maps the grid's current index back to its row in the view.
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports System.ComponentModel

Namespace SmartParts

    Public Class avwOrdersUserDataGrid
        Implements ISmartPartInfo


        ''' <summary>
        ''' Read by the Load handler; when False, data arrives only through an explicit Fill call.
        ''' </summary>
        Private m_FillAtStartup As Boolean = True
        Private m_Description As String = "Work with avwOrders"
        Private m_Title As String = "Work with avwOrders"

        Public Sub New()
            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()

        End Sub

#Region "Data Grid Reference"
        ''' <summary>
        ''' Every pass-through property below reads this on each access, so assigning a different
        ''' grid redirects them all at once.
        ''' </summary>
        <System.ComponentModel.Browsable(False)> _
        Public Overridable Property DataGrid() As NetAdvantage.Controls.avwOrdersDataGrid
            Get
                Return userControlDataGridavwOrders
            End Get
            Set(ByVal Value As NetAdvantage.Controls.avwOrdersDataGrid)
                userControlDataGridavwOrders = Value
            End Set
        End Property

        <Category("Deklarit Work With "), _
        Description("True= Fill at Startup. False= Not Fill"), _
        DefaultValue(True)> _
        Public Overridable Property FillAtStartup() As Boolean
            Get
                Return m_FillAtStartup
            End Get
            Set(ByVal Value As Boolean)
                m_FillAtStartup = Value
            End Set
        End Property

#End Region

#Region "DataGrid Properties"

        <Category("Deklarit Work With "), _
            Browsable(False)> _
        Public Overridable ReadOnly Property DataView() As System.Data.DataView
            Get
                ' CurrentDataRow indexes into this view using the grid's row index.
                Return DataGrid.DataView
            End Get
        End Property

        <Category("Deklarit Work With "), _
                    DefaultValue(True)> _
        Public Overridable Property FillByPage() As Boolean
            Get
                ' No local copy is kept, so the value lives only on the grid.
                Return DataGrid.FillByPage
            End Get
            Set(ByVal Value As Boolean)
                DataGrid.FillByPage = Value
            End Set
        End Property

        <Category("Deklarit Work With "), _
        DefaultValue(60)> _
        Public Overridable Property PageSize() As Integer
            Get
                Return DataGrid.PageSize
            End Get
            Set(ByVal Value As Integer)
                DataGrid.PageSize = Value
            End Set
        End Property

        ''' <summary>
        ''' The Parameter properties forward query arguments to the grid, which uses them when it
        ''' next fills.
        ''' </summary>
        <Category("DeKlarit Data Provider Parameters")> _
        Public Overridable Property ParameterstrNumber() As String
            Get
                Return DataGrid.ParameterstrNumber
            End Get
            Set(ByVal Value As String)
                DataGrid.ParameterstrNumber = Value
            End Set
        End Property

        <Category("DeKlarit Data Provider Parameters")> _
        Public Overridable Property ParameterstrDescription() As String
            Get
                Return DataGrid.ParameterstrDescription
            End Get
            Set(ByVal Value As String)
                DataGrid.ParameterstrDescription = Value
            End Set
        End Property

        <Category("DeKlarit Data Provider Parameters")> _
        Public Overridable Property ParameterblnComplete() As Boolean
            Get
                Return DataGrid.ParameterblnComplete
            End Get
            Set(ByVal Value As Boolean)
                DataGrid.ParameterblnComplete = Value
            End Set
        End Property

#End Region


        ''' <summary>
        ''' The DesignMode check keeps the designer from querying data. This passes True for
        ''' setColumnsWidth, while the public Fill passes False.
        ''' </summary>
        Private Sub avwOrdersUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
            If Not DesignMode Then
                SetComboBoxColumnProperties(True)
                If FillAtStartup Then
                    DataGrid.Fill()
                End If
            End If

        End Sub


        ''' <summary>
        ''' Refreshes column settings and then reloads the grid, whatever FillAtStartup is set to.
        ''' </summary>
        Public Sub Fill()
            SetComboBoxColumnProperties(False)
            DataGrid.Fill()
        End Sub


        Private Sub SetComboBoxColumnProperties(ByVal setColumnsWidth As Boolean)

        End Sub

        ''' <summary>
        ''' Creates or rebuilds the list named valueListName, with Id column values as stored data
        ''' and Name column values as shown text. The view is kept in Tag.
        ''' </summary>
        Private Shared Sub CreateValueList(ByVal dataGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal valueListName As String, ByVal dataList As System.Data.DataView, ByVal Id As String, ByVal Name As String)
            Dim vlist As Infragistics.Win.ValueList = Nothing

            ' A list counts as stale only when its item count differs from the view's row count.
            ' For example, a list of 5 items and a view of 7 rows is dropped, recreated and
            ' refilled with 7. With equal counts vlist stays Nothing and nothing is refilled, even
            ' if the contents differ.
            If dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) AndAlso dataGrid1.DisplayLayout.ValueLists(valueListName).ValueListItems.Count <> dataList.Count Then
                dataGrid1.DisplayLayout.ValueLists.Remove(valueListName)
                vlist = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
            End If
            ' Also reached after the rebuild above, but Exists is then True, so only a brand-new
            ' name is added here.
            If Not dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) Then
                vlist = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
            End If

            If Not vlist Is Nothing Then

                For Each aSupplierGeneralView As Data.DataRowView In dataList
                    Dim aRow As Data.DataRow = aSupplierGeneralView.Row
                    Dim aValueListItem As New Infragistics.Win.ValueListItem
                    aValueListItem.DataValue = aRow.Item(Id)
                    aValueListItem.DisplayText = aRow.Item(Name).ToString()
                    vlist.ValueListItems.Add(aValueListItem)
                Next
                ' Keeping the source view on the list lets later code find where its items came
                ' from.
                vlist.Tag = dataList
            End If
        End Sub

        Private Sub avwOrdersUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

        End Sub

        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                ' An index of -1 means no row is current; callers must handle Nothing.
                If DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                End If
                Return DataView(DataGrid.CurrentRowIndex).Row
            End Get
        End Property


#Region " ISmartPartInfo Members "

        ''' <summary>
        ''' Description and Title start as "Work with avwOrders" and can be changed before the part
        ''' is shown.
        ''' </summary>
        Public Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
            Get
                Return m_Description
            End Get
            Set(ByVal Value As String)
                m_Description = Value
            End Set
        End Property

        Public Property Title() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Title
            Get
                Return m_Title
            End Get
            Set(ByVal Value As String)
                m_Title = Value
            End Set
        End Property

#End Region

    End Class


End Namespace
