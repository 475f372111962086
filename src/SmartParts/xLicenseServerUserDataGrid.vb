' Wraps an xLicenseServer grid control and exposes its paging, page-size and fill-method settings
' as designer properties, passing each straight through to the inner grid. On Load outside design
' mode, it fills the grid unless FillAtStartup is False. Callers can refill the grid later through
' Fill. It also supplies a settable title and description for the composite UI shell through
' ISmartPartInfo.
Option Strict Off
Option Explicit On 

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports System.ComponentModel
Imports DeKlarit.Windows.Controls
Imports Deklarit.Controls.DeklaritDataGrid
Imports NetAdvantage.Controls

Namespace SmartParts

Partial Public Class xLicenseServerUserDataGrid
    Inherits System.Windows.Forms.UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Only Load reads this flag, so changing it after the control has loaded has no effect. Its
    ''' True default matches the DefaultValue attribute on FillAtStartup.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True

#Region " Public Members "

    ''' <summary>
    ''' Every pass-through property below goes through this getter, so they all follow whichever
    ''' grid is assigned here. Assigning Nothing makes them fail with a NullReferenceException.
    ''' </summary>
    <Browsable(False)> _
    Overridable Property DataGrid() As xLicenseServerDataGrid
        Get
            Return userControlDataGridxLicenseServer
        End Get
        Set(ByVal Value As xLicenseServerDataGrid)
            userControlDataGridxLicenseServer = Value
        End Set
    End Property

    <Description("True= Fill at Startup. False= Not Fill"), DefaultValue(True), CategoryAttribute("Deklarit Work With ")> Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property

    ''' <summary>
    ''' CurrentDataRow indexes this view by the grid's CurrentRowIndex, so the two must list rows in
    ''' the same order.
    ''' </summary>
    <Browsable(False), Category("Deklarit Work With ")> Overridable ReadOnly Property DataView() As DataView
        Get
            Return DataGrid.DataView
        End Get
    End Property

    ''' <summary>
    ''' Nothing is stored locally. The DefaultValue attribute only guides designer serialization and
    ''' does not set the grid's value.
    ''' </summary>
    <DefaultValue(True), CategoryAttribute("Deklarit Work With ")> Overridable Property FillByPage() As Boolean
        Get
            Return DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            DataGrid.FillByPage = Value
        End Set
    End Property

    <DefaultValue(60), CategoryAttribute("Deklarit Work With ")> Overridable Property PageSize() As Integer
        Get
            Return DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            DataGrid.PageSize = Value
        End Set
    End Property

    ''' <summary>
    ''' FillMethodsConverter supplies the choices offered in the property browser. The chosen string
    ''' is handed to the grid unchanged.
    ''' </summary>
    <DefaultValue("Fill"), CategoryAttribute("Deklarit Work With "), TypeConverter(GetType(FillMethodsConverter))> Overridable Property FillMethod() As String
        Get
            Return DataGrid.FillMethod
        End Get
        Set(ByVal Value As String)
            DataGrid.FillMethod = Value
        End Set
    End Property

#End Region

#Region " Private Members "

    Private Sub xLicenseServerUserDataGrid_Load(ByVal sender As Object, ByVal e As EventArgs)

        ' Skipping this in the designer keeps the grid from filling while the form is being
        ' designed.
        If Not Me.DesignMode Then

            ' Load passes True for the column-width flag, while Fill passes False, so only the
            ' first load asks for widths.
            SetComboBoxColumnProperties(True)

            If Me.FillAtStartup Then
                Me.DataGrid.Fill()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Public refill entry that the work-with view calls after it sets FillMethod.
    ''' </summary>
    Sub Fill()
        SetComboBoxColumnProperties(False)
        DataGrid.Fill()
    End Sub

    Private Sub SetComboBoxColumnProperties(ByVal setColumnsWidth As Boolean)


    End Sub

    ''' <summary>
    ''' Builds or refreshes a named value list on the grid layout that maps each row's Id column to
    ''' DataValue and its Name column's text to DisplayText. The list is only rebuilt when its item
    ''' count differs from the view's row count. For example, an existing 3-item list and a 5-row
    ''' view give a new list with 5 items. An existing 5-item list with 5 rows is left untouched,
    ''' even if the rows themselves changed.
    ''' </summary>
    Private Shared Sub CreateValueList(ByVal dataGrid1 As UltraGrid, ByVal valueListName As String, ByVal dataList As DataView, ByVal Id As String, ByVal Name As String)
        Dim v As ValueList = Nothing
        If dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) AndAlso _
            dataGrid1.DisplayLayout.ValueLists(valueListName).ValueListItems.Count <> dataList.Count Then
            dataGrid1.DisplayLayout.ValueLists.Remove(valueListName)
            v = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
        End If
        ' This branch runs only when no list exists yet. After the removal above, the list exists
        ' again, so it is not added twice.
        If Not dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) Then
            v = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
        End If
        ' v stays Nothing when an existing list was kept, so no items are appended to it.
        If Not v Is Nothing Then
            For Each dataView As DataRowView In dataList
                Dim row As DataRow = dataView.Row
                Dim vlItem As ValueListItem = New ValueListItem
                vlItem.DataValue = row.Item(Id)
                vlItem.DisplayText = row.Item(Name).ToString
                v.ValueListItems.Add(vlItem)
            Next
            ' The source view is kept on the list for later lookups.
            v.Tag = dataList
        End If
    End Sub

    Private Sub xLicenseServerUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

    End Sub

    ''' <summary>
    ''' A row index of -1 means the grid has no current row, and the property then returns Nothing.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            If DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return Me.DataView.Item(Me.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property

#End Region

#Region " ISmartPartInfo Members "

    ''' <summary>
    ''' Title and description start out equal but are stored separately, so each can be changed on
    ''' its own.
    ''' </summary>
    Private m_Description As String = "Work with xLicenseServer"
    Private m_Title As String = "Work with xLicenseServer"

    Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
        Get
            Return m_Description
        End Get
        Set(ByVal Value As String)
            m_Description = Value
        End Set
    End Property

    Property Title() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Title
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
