' A user control that hosts an aTraceabilityDataGrid and shows it as a smart part, with a title
' and description supplied through ISmartPartInfo. Its paging and fill settings read and write
' straight through to the inner grid, so that grid holds their values. On load, outside the
' designer, the grid fills itself when FillAtStartup is True, and callers can refill it later
' through Fill. CreateValueList builds Infragistics lookup lists from a DataView, and
' CurrentDataRow maps the grid's current row back to its DataRow.
Imports System.ComponentModel
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports DeKlarit.Win.Helper
Imports NetAdvantage.Controls

Namespace SmartParts
Public Partial Class aTraceabilityUserDataGrid
   Inherits UserControl
   Implements ISmartPartInfo

   Public Sub New()

      InitializeComponent()
   End Sub

    'ISmartPartInfo members
#Region "ISmartPartInfo"

   Private m_Description As String = "Work with aTraceability"
   Private m_Title As String = "Work with aTraceability"

    Public Property Description() As String Implements ISmartPartInfo.Description
        Get
            Return m_Description
        End Get
        Set(ByVal Value As String)
            m_Description = Value
        End Set
    End Property

    Public Property Title() As String Implements ISmartPartInfo.Title
        Get
            Return m_Title
        End Get
        Set(ByVal Value As String)
            m_Title = Value
        End Set
    End Property

#End Region
  
   ''' <summary>
   ''' Hidden from the property browser, so the designer does not offer to replace the inner grid,
   ''' which every forwarding property below reads through.
   ''' </summary>
   <Browsable(False)> _
   Public Overridable Property DataGrid() As aTraceabilityDataGrid
      Get
         Return userControlDataGridaTraceability
      End Get
      Set(ByVal Value As aTraceabilityDataGrid)
         userControlDataGridaTraceability = Value
      End Set
   End Property


   ''' <summary>
   ''' Read only by the Load handler, so changing it after the control has loaded has no effect
   ''' until the next load.
   ''' </summary>
   Private m_FillAtStartup As Boolean = True
   <DefaultValue(True), Category("Deklarit Work With "), _
   Description("True= Fill at Startup. False= Not Fill")> _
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
         Return Me.DataGrid.DataView
      End Get
   End Property

   <DefaultValue(True), Category("Deklarit Work With ")> _
Public Overridable Property FillByPage() As Boolean
      Get
         Return Me.DataGrid.FillByPage
      End Get
      Set(ByVal Value As Boolean)
         Me.DataGrid.FillByPage = Value
      End Set
   End Property

   <DefaultValue(60), Category("Deklarit Work With ")> _
Public Overridable Property PageSize() As Integer
      Get
         Return Me.DataGrid.PageSize
      End Get
      Set(ByVal Value As Integer)
         Me.DataGrid.PageSize = Value
      End Set
   End Property


   <DefaultValue("Fill"), Category("Deklarit Work With "), TypeConverter(GetType(DeKlarit.Controls.DeklaritDataGrid.FillMethodsConverter))> _
     Public Overridable Property FillMethod() As String
      Get
         Return Me.DataGrid.FillMethod
      End Get
      Set(ByVal Value As String)
         Me.DataGrid.FillMethod = Value
      End Set
   End Property

   <Category("Deklarit Work With ")> _
Public Overridable Property FillByJobIDJobID() As Long
      Get
         Return Me.DataGrid.FillByJobIDJobID
      End Get
      Set(ByVal Value As Long)
         Me.DataGrid.FillByJobIDJobID = Value
      End Set
   End Property


   ''' <summary>
   ''' The DesignMode check keeps the designer from filling the grid when the control is shown on a
   ''' design surface.
   ''' </summary>
   Private Sub aTraceabilityUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
      If Not Me.DesignMode() Then
         ' Passes setColumnsWidth as True here, while the public Fill passes False.
         SetComboBoxColumnProperties(True)
         If FillAtStartup Then
            Me.DataGrid.Fill()
         End If
      End If

   End Sub

   Public Sub Fill()
      SetComboBoxColumnProperties(False)
      Me.DataGrid.Fill()
   End Sub

   Private Sub SetComboBoxColumnProperties(ByVal setColumnsWidth As Boolean)

   End Sub

   ''' <summary>
   ''' Reuses an existing list whose item count equals the row count of dataList and leaves it
   ''' unchanged. For example, a list with 3 items and a view with 5 rows is dropped and rebuilt
   ''' with 5 items. A list that does not exist yet is created and filled.
   ''' </summary>
   Private Shared Sub CreateValueList(ByVal dataGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal valueListName As String, ByVal dataList As DataView, ByVal Id As String, ByVal Name As String)
      Dim vlist As Infragistics.Win.ValueList = Nothing

      If dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) AndAlso dataGrid1.DisplayLayout.ValueLists(valueListName).ValueListItems.Count <> dataList.Count Then
         dataGrid1.DisplayLayout.ValueLists.Remove(valueListName)
         vlist = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
      End If

      If Not dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) Then
         vlist = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
      End If

      ' vlist stays Nothing when an existing list already has a matching count, so no duplicate
      ' items are added.
      If Not vlist Is Nothing Then
         For Each dv As DataRowView In dataList
            Dim record As DataRow = dv.Row
            Dim vlitem As New Infragistics.Win.ValueListItem
            vlitem.DataValue = record(Id)
            vlitem.DisplayText = record(Name).ToString
            vlist.ValueListItems.Add(vlitem)
         Next
         ' Keeps the source view on the list so code that reads the value list can reach the rows
         ' behind it.
         vlist.Tag = dataList
      End If
   End Sub

#Region "Dependences"

   Private Sub aTraceabilityUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)


   End Sub

   Private ReadOnly Property CurrentDataRow() As DataRow
      Get
         ' A CurrentRowIndex of -1 means the grid has no current row, so the property returns
         ' Nothing rather than indexing the view.
         If DataGrid.CurrentRowIndex = -1 Then
            Return Nothing
         Else
            ' Treats the grid's row index as a position in DataView, so the result is right only
            ' while the two list rows in the same order.
            Return Me.DataView(DataGrid.CurrentRowIndex).Row
         End If
      End Get
   End Property


#End Region

End Class
End Namespace
