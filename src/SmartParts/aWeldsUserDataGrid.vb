' A user control that wraps an aWeldsDataGrid and offers it as a smart part with a title and a
' description. Most designer properties forward straight to the inner grid, so their values live
' in that grid. Only FillAtStartup, Title and Description are stored in this control. When it
' loads outside design mode, it prepares the combo columns and fills the grid if FillAtStartup is
' set, and Fill repeats that work on demand. A shared helper builds grid value lists from a
' DataView, keyed by one column and labelled by another.
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Infragistics.Win

Namespace SmartParts
Partial Public Class aWeldsUserDataGrid
   Implements ISmartPartInfo

   ''' <summary>
   ''' Read only by the load handler, so setting it after load does nothing, and the public Fill
   ''' method ignores it.
   ''' </summary>
   Private m_FillAtStartup As Boolean = True

   ' The description of this control that is shown in the View wizard
   Private m_Description As String = "Work with aWelds"

   ' This is the title that is shown on our tab and on our default window
   '   caption.
   Private m_Title As String = "Work with aWelds"

   Public Sub New()
      InitializeComponent()
   End Sub

#Region " Designer Properties "

   ''' <summary>
   ''' Hidden from the property grid. Each forwarding property below reads DataGrid on every call,
   ''' so replacing the inner grid moves all of them to the new grid.
   ''' </summary>
   <System.ComponentModel.Browsable(False)> _
   Public Overridable Property DataGrid() As NetAdvantage.Controls.aWeldsDataGrid
      Get
         Return userControlDataGridaWelds
      End Get
      Set(ByVal value As NetAdvantage.Controls.aWeldsDataGrid)
         userControlDataGridaWelds = value
      End Set
   End Property

   <System.ComponentModel.DefaultValue(True), _
    System.ComponentModel.Description("True= Fill at Startup. False= Not Fill"), _
    System.ComponentModel.Category("Deklarit Work With ")> _
   Public Overridable Property FillAtStartup() As Boolean
      Get
         Return m_FillAtStartup
      End Get
      Set(ByVal value As Boolean)
         m_FillAtStartup = value
      End Set
   End Property

   <System.ComponentModel.Browsable(False), _
    System.ComponentModel.Category("Deklarit Work With ")> _
   Public Overridable ReadOnly Property DataView() As System.Data.DataView
      Get
         ' Computed on each access from the current inner grid rather than cached here.
         Return DataGrid.DataView
      End Get
   End Property

   <System.ComponentModel.DefaultValue(True), _
    System.ComponentModel.Category("Deklarit Work With ")> _
   Public Overridable Property FillByPage() As Boolean
      Get
         Return DataGrid.FillByPage
      End Get
      Set(ByVal value As Boolean)
         DataGrid.FillByPage = value
      End Set
   End Property

   <System.ComponentModel.Category("Deklarit Work With "), _
    System.ComponentModel.DefaultValue(60)> _
   Public Overridable Property PageSize() As Integer
      Get
         Return DataGrid.PageSize
      End Get
      Set(ByVal value As Integer)
         DataGrid.PageSize = value
      End Set
   End Property

   ''' <summary>
   ''' The type converter drives design-time editing of this string, while the value itself is
   ''' stored on the inner grid.
   ''' </summary>
   <System.ComponentModel.DefaultValue("Fill"), _
    System.ComponentModel.TypeConverter(GetType(Deklarit.Controls.DeklaritDataGrid.FillMethodsConverter)), _
    System.ComponentModel.Category("Deklarit Work With ")> _
   Public Overridable Property FillMethod() As String
      Get
         Return DataGrid.FillMethod
      End Get
      Set(ByVal value As String)
         DataGrid.FillMethod = value
      End Set
   End Property

   ''' <summary>
   ''' Stored on the inner grid like the other fill settings; this control never reads it itself.
   ''' </summary>
   <System.ComponentModel.Category("Deklarit Work With ")> _
   Public Overridable Property FillByWeldTypeIDWeldTypeID() As Long
      Get
         Return DataGrid.FillByWeldTypeIDWeldTypeID
      End Get
      Set(ByVal value As Long)
         DataGrid.FillByWeldTypeIDWeldTypeID = value
      End Set
   End Property

   <System.ComponentModel.Category("Deklarit Work With ")> _
   Public Overridable Property FillBySpoolIDSpoolID() As Long
      Get
         Return DataGrid.FillBySpoolIDSpoolID
      End Get
      Set(ByVal value As Long)
         DataGrid.FillBySpoolIDSpoolID = value
      End Set
   End Property

#End Region

#Region " Loading "

   Private Sub aWeldsUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
      ' In the designer neither combo setup nor filling runs, so opening the designer does not
      ' query data.
      If Not Me.DesignMode Then
         SetComboBoxColumnProperties(True)
         If FillAtStartup Then
            DataGrid.Fill()
         End If
      End If
   End Sub

   ''' <summary>
   ''' Refills on request whatever FillAtStartup says, passing False where the load path passes
   ''' True.
   ''' </summary>
   Public Sub Fill()
      ' set the columns properties first
      SetComboBoxColumnProperties(False)
      DataGrid.Fill()
   End Sub

#End Region

#Region " Combobox Columns logic "

   ' Set column properties for Combo Box columns
   Private Sub SetComboBoxColumnProperties(ByVal setColumnsWidth As Boolean)
   End Sub

   Private Shared Sub CreateValueList(ByVal dataGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal valueListName As String, ByVal dataList As System.Data.DataView, ByVal Id As String, ByVal Name As String)
      Dim list As ValueList = Nothing
      ' An existing list is thrown away and recreated empty only when its item count differs from
      ' the view's row count. For example, 5 items against 7 rows means it is recreated and gets 7
      ' items, but 7 against 7 keeps the old items even if their values changed.
      If dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) AndAlso dataGrid1.DisplayLayout.ValueLists(valueListName).ValueListItems.Count <> dataList.Count Then
         dataGrid1.DisplayLayout.ValueLists.Remove(valueListName)
         list = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
      End If
      ' Covers the case where no list of this name exists at all.
      If Not dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) Then
         list = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
      End If
      ' Nothing here means an existing list of matching size was kept, so no items are added.
      If list IsNot Nothing Then
         For Each rowView As System.Data.DataRowView In dataList
            Dim row As System.Data.DataRow = rowView.Row
            Dim item As New ValueListItem()
            ' The key comes from the Id column and the text from the Name column; a DBNull name
            ' becomes an empty string.
            item.DataValue = row(Id)
            item.DisplayText = row(Name).ToString()
            list.ValueListItems.Add(item)
         Next
         ' The Tag keeps the source view alongside the list it produced.
         list.Tag = dataList
      End If
   End Sub

#End Region

#Region "Handle Control events"

   Private Sub aWeldsUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
   End Sub

#End Region

   ' Quick access to the viewing row.
   Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
      Get
         ' -1 means no current row. Any other index goes straight into DataView, so the grid's row
         ' order must match the view's.
         If DataGrid.CurrentRowIndex = -1 Then
            Return Nothing
         Else
            Return Me.DataView(DataGrid.CurrentRowIndex).Row
         End If
      End Get
   End Property

#Region " ISmartPartInfo "

   ''' <summary>
   ''' Description and Title start as "Work with aWelds" until a caller sets them.
   ''' </summary>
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
End Class
End Namespace
