' A user control that hosts a typed hours grid and lets a composite UI shell configure and show
' it. Most of its properties forward straight to the wrapped grid, so they read and write the
' grid's own state instead of keeping copies. When loaded outside the designer, it prepares the
' combo columns and, if FillAtStartup is set, fills the grid once. Callers can refill it later
' through Fill. The Title and Description it supplies are what the shell displays for the part.
Option Strict On
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports System.ComponentModel
Namespace SmartParts
Partial Public Class aHydroHoursUserDataGrid
    Inherits System.Windows.Forms.UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Every forwarding property below goes through this one, so leaving it Nothing makes them fail
    ''' with a null reference when read or written.
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property DataGrid() As NetAdvantage.Controls.aHydroHoursDataGrid
        Get
            Return userControlDataGridaHydroHours
        End Get
        Set(ByVal Value As NetAdvantage.Controls.aHydroHoursDataGrid)
            userControlDataGridaHydroHours = Value
        End Set
    End Property
    ''' <summary>
    ''' Only the Load handler reads this; changing it after the control has loaded has no effect on
    ''' that first fill.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True
    <Category("Deklarit Work With "), DefaultValue(True), Description("True= Fill at Startup. False= Not Fill")> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property
    <Category("Deklarit Work With "), Browsable(False)> _
    Public Overridable ReadOnly Property DataView() As System.Data.DataView
        Get
            Return DataGrid.DataView
        End Get
    End Property
    <Category("Deklarit Work With "), DefaultValue(True)> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            DataGrid.FillByPage = Value
        End Set
    End Property
    <Category("Deklarit Work With "), DefaultValue(60)> _
    Public Overridable Property PageSize() As Integer
        Get
            Return DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            DataGrid.PageSize = Value
        End Set
    End Property
    ''' <summary>
    ''' The string selects the wrapped grid's fill routine, and the type converter gives the
    ''' designer a list of allowed names.
    ''' </summary>
    <Category("Deklarit Work With "), TypeConverter(GetType(Deklarit.Controls.DeklaritDataGrid.FillMethodsConverter)), DefaultValue("Fill")> _
    Public Overridable Property FillMethod() As String
        Get
            Return DataGrid.FillMethod
        End Get
        Set(ByVal Value As String)
            DataGrid.FillMethod = Value
        End Set
    End Property
    ''' <summary>
    ''' Stored on the wrapped grid rather than here, so a replaced DataGrid loses the value.
    ''' </summary>
    <Category("Deklarit Work With ")> _
    Public Overridable Property FillByJobIDJobID() As Long
        Get
            Return DataGrid.FillByJobIDJobID
        End Get
        Set(ByVal Value As Long)
            DataGrid.FillByJobIDJobID = Value
        End Set
    End Property
    <Category("Deklarit Work With ")> _
    Public Overridable Property FillByChargeTypeIDChargeTypeID() As Long
        Get
            Return DataGrid.FillByChargeTypeIDChargeTypeID
        End Get
        Set(ByVal Value As Long)
            DataGrid.FillByChargeTypeIDChargeTypeID = Value
        End Set
    End Property
    ''' <summary>
    ''' The DesignMode check stops the designer from running data fills. Passing True here is the
    ''' only call that asks for column widths to be set.
    ''' </summary>
    Private Sub aHydroHoursUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not Me.DesignMode Then
            SetComboBoxColumnProperties(True)
            If FillAtStartup Then
                DataGrid.Fill()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Passes False for setColumnsWidth, unlike Load, then refills from the database whatever
    ''' FillAtStartup says.
    ''' </summary>
    Public Sub Fill()
        SetComboBoxColumnProperties(False)
        DataGrid.Fill()
    End Sub
    Private Sub SetComboBoxColumnProperties(ByVal setColumnsWidth As Boolean)

    End Sub
    ''' <summary>
    ''' A list is rebuilt only when its item count differs from the view's. With 5 items and a 7-row
    ''' view, it is removed and re-added with 7 items. With 5 and 5 it is left as is, valueList
    ''' stays Nothing, and no items are added even if the rows changed.
    ''' </summary>
    Private Shared Sub CreateValueList(ByVal dataGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal valueListName As String, ByVal dataList As DataView, ByVal Id As String, ByVal Name As String)
        Dim valueList As ValueList = Nothing
        If dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) AndAlso dataGrid1.DisplayLayout.ValueLists(valueListName).ValueListItems.Count <> dataList.Count Then
            dataGrid1.DisplayLayout.ValueLists.Remove(valueListName)
            valueList = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
        End If
        ' This runs only for a list never created, because after the rebuild above the name exists
        ' again.
        If Not dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) Then
            valueList = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
        End If
        ' Let's add a ValueListItem to the retype combo ValueList
        If Not valueList Is Nothing Then
            For Each rowView As DataRowView In dataList
                Dim dataRow As DataRow = rowView.Row
                Dim valueListItem As New ValueListItem()
                valueListItem.DataValue = dataRow(Id)
                valueListItem.DisplayText = dataRow(Name).ToString()
                valueList.ValueListItems.Add(valueListItem)
            Next
            ' Tag keeps the source view next to the list, so code holding the list can reach the
            ' rows it came from.
            valueList.Tag = dataList
        End If
    End Sub

    Private Sub aHydroHoursUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

    End Sub

    ''' <summary>
    ''' Returns Nothing when the grid has no current row (index -1). Otherwise it takes the grid
    ''' index as a position in DataView, so grid order must match view order.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
        Get
            If DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            End If
            Return DataView.Item(DataGrid.CurrentRowIndex).Row
        End Get
    End Property
    ''' <summary>
    ''' The shell reads this default text and Title's through ISmartPartInfo until a caller
    ''' overrides them.
    ''' </summary>
    Private m_Description As String = "Work with aHydroHours"
    Public Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
        Get
            Return m_Description
        End Get
        Set(ByVal Value As String)
            m_Description = Value
        End Set
    End Property

    Private m_Title As String = "Work with aHydroHours"
    Public Property Title() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Title
        Get
            Return m_Title
        End Get
        Set(ByVal Value As String)
            m_Title = Value
        End Set
    End Property


End Class
End Namespace
