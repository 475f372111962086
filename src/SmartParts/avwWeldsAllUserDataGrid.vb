' Wraps a weld-listing grid control in a user control that a CompositeUI workspace can host, and
' reports its title and description through ISmartPartInfo. Paging, page size, the spool ID
' parameter and the data view all pass straight through to the inner grid, so that grid holds the
' state and this wrapper keeps only the startup flag, title and description. The load handler
' fills the grid once unless FillAtStartup is cleared, and Fill refills it later on request. A
' shared helper builds named value lists for a grid from the id and name columns of a data view.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace SmartParts

    Public Class avwWeldsAllUserDataGrid
        Inherits System.Windows.Forms.UserControl
        Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

        ''' <summary>
        ''' Read only by the load handler, so changing it after loading has no effect until the next
        ''' load.
        ''' </summary>
        Private m_FillAtStartup As Boolean = True

        Public Sub New()
            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()

        End Sub

#Region " Controls "


        ''' <summary>
        ''' Hidden from the property browser because the designer supplies the inner grid, and every
        ''' pass-through property below dereferences it, so it must not be Nothing when they are
        ''' used.
        ''' </summary>
        <Browsable(False)> _
        Public Overridable Property DataGrid() As NetAdvantage.Controls.avwWeldsAllDataGrid
            Get
                Return userControlDataGridavwWeldsAll
            End Get
            Set(ByVal Value As NetAdvantage.Controls.avwWeldsAllDataGrid)
                userControlDataGridavwWeldsAll = Value
            End Set
        End Property


        <Category("Deklarit Work With "), _
        System.ComponentModel.Description("True= Fill at Startup. False= Not Fill"), _
        DefaultValue(True)> _
        Public Overridable Property FillAtStartup() As Boolean
            Get
                Return m_FillAtStartup
            End Get
            Set(ByVal Value As Boolean)
                m_FillAtStartup = Value
            End Set
        End Property


        <Category("Deklarit Work With "), _
        Browsable(False)> _
        Public Overridable ReadOnly Property DataView() As System.Data.DataView
            Get
                Return DataGrid.DataView
            End Get
        End Property


        <Category("Deklarit Work With "), _
        DefaultValue(True)> _
        Public Overridable Property FillByPage() As Boolean
            Get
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
        ''' Forwarded unchanged to the grid, which uses it as the spool filter on its next Fill.
        ''' </summary>
        <Category("DeKlarit Data Provider Parameters")> _
        Public Overridable Property ParameterlngSpoolID() As Long
            Get
                Return DataGrid.ParameterlngSpoolID
            End Get
            Set(ByVal Value As Long)
                DataGrid.ParameterlngSpoolID = Value
            End Set
        End Property
#End Region

#Region " Form Basic Operations "

#Region " Load Methods "

        Private Sub avwWeldsAllUserDataGrid_Load( _
                    ByVal sender As Object, _
                    ByVal e As System.EventArgs)
            ' Skipped in design mode so that opening the control in the designer does not query
            ' data.
            If Not (Me.DesignMode) Then
                Me.SetComboBoxColumnProperties(True)
                If Me.FillAtStartup Then
                    Me.DataGrid.Fill()
                End If
            End If
        End Sub

#End Region

        Public Sub Fill()
            Me.SetComboBoxColumnProperties(False)
            Me.DataGrid.Fill()
        End Sub

#End Region

        Private Sub SetComboBoxColumnProperties(ByVal setColumnsWidth As Boolean)

        End Sub

        ''' <summary>
        ''' A list that already exists is rebuilt only when its item count differs from the row
        ''' count of the view. For example, a list of 3 items with a view of 5 rows is removed and
        ''' refilled with 5 items, while a list of 5 items with 5 rows is left untouched.
        ''' </summary>
        Private Shared Sub CreateValueList(ByVal dataGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid, _
                       ByVal valueListName As String, ByVal dataList As System.Data.DataView, _
                       ByVal Id As String, ByVal Name As String)

            Dim valueList As Infragistics.Win.ValueList = Nothing
            If dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) AndAlso _
               dataGrid1.DisplayLayout.ValueLists(valueListName).ValueListItems.Count <> dataList.Count Then
                dataGrid1.DisplayLayout.ValueLists.Remove(valueListName)
                valueList = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
            End If
            If Not dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) Then
                valueList = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
            End If

            ' valueList stays Nothing when the existing list's count already matches, which is
            ' what skips the refill.
            If Not valueList Is Nothing Then

                Dim dataRowView As System.Data.DataRowView
                Dim dataRow As System.Data.DataRow
                Dim valueListItem As Infragistics.Win.ValueListItem

                For Each dataRowView In dataList
                    dataRow = dataRowView.Row
                    valueListItem = New Infragistics.Win.ValueListItem
                    ' The Id column supplies the stored cell value and the Name column supplies
                    ' the text shown, so both must exist in the view's table.
                    valueListItem.DataValue = dataRow.Item(Id)
                    valueListItem.DisplayText = dataRow.Item(Name).ToString
                    valueList.ValueListItems.Add(valueListItem)
                Next

                ' Keeps the source view on the list so that code reading the list can reach the
                ' rows behind it.
                valueList.Tag = dataList
            End If

        End Sub

        Private Sub avwWeldsAllUserDataGrid_InitializeRow( _
                    ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

        End Sub

        Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
            Get
                ' An index of -1 means no row is current, so callers must handle a Nothing result.
                If Me.DataGrid.CurrentRowIndex = -1 Then Return Nothing
                ' The grid's row index is used as a position in DataView, which assumes the grid
                ' shows rows in the same order as the view.
                Return Me.DataView(Me.DataGrid.CurrentRowIndex).Row
            End Get
        End Property
#Region "ISmartPartInfo Members"

        ''' <summary>
        ''' Both default to the same text and are what a CompositeUI workspace reads to label this
        ''' part.
        ''' </summary>
        Private m_Description As String = "Work with avwWeldsAll"
        Private m_Title As String = "Work with avwWeldsAll"

        Public Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
            Get
                Return Me.m_Description
            End Get
            Set(ByVal Value As String)
                Me.m_Description = Value
            End Set
        End Property

        Public Property Title() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Title
            Get
                Return Me.m_Title
            End Get
            Set(ByVal Value As String)
                Me.m_Title = Value
            End Set
        End Property

#End Region

    End Class

End Namespace
