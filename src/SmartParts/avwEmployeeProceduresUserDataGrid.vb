' Wraps an avwEmployeeProceduresDataGrid in a Windows Forms user control that Composite UI can
' show as a smart part with a title and description. Paging, page size and the contact ID
' parameter pass straight through to the inner grid, so the grid holds that state. This control
' keeps only the startup-fill flag and the smart-part text. Loading outside the designer sets up
' combo-box columns with widths and may fill the grid, while Fill repeats the setup without widths
' before filling.
Imports System.Drawing
Imports System.ComponentModel

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Imports Deklarit.Resources
Imports Deklarit.Practices.CompositeUI.SmartParts
Imports DeKlaritLibrary

Namespace SmartParts
Partial Public Class avwEmployeeProceduresUserDataGrid
    Inherits System.Windows.Forms.UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

#Region "Controls"



#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "Methods"


    Private Sub avwEmployeeProceduresUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)

        ' DesignMode keeps the designer from running column setup or a data fill.
        If Not DesignMode Then

			' True lets column widths be set on first load, while Fill passes False so widths are
			' not reset on a later refill.
			SetComboBoxColumnProperties(True)


            If FillAtStartup Then
				DataGrid.Fill()
			End If
        End If
    End Sub

	Public Sub Fill()

        ' Column setup runs again before each refill.
        SetComboBoxColumnProperties(False)


		DataGrid.Fill()
	End Sub

	Private Sub SetComboBoxColumnProperties(ByVal setColumnsWidth As Boolean)


    End Sub

    ''' <summary>
    ''' Maps the Id column of each row to its Name text in a named grid value list.
    ''' </summary>
    Private Shared Sub CreateValueList(ByVal dataGrid1 As UltraGrid, ByVal valueListName As String, ByVal dataList As DataView, ByVal Id As String, ByVal Name As String)			' Create a ValueList
        Dim vList As ValueList = Nothing

        Dim mustCreate As Integer = 0

		' The list is left as it is when it is absent or its item count equals the row count. For
		' example, 5 existing items and 5 rows keep the list, while 5 items and 7 rows cause a
		' rebuild.
		If Not dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) OrElse dataGrid1.DisplayLayout.ValueLists(valueListName).ValueListItems.Count = dataList.Count Then
			mustCreate = 0
		Else
			mustCreate = 1
		End If


        ' Any nonzero Integer converts to True here.
        If mustCreate Then
			dataGrid1.DisplayLayout.ValueLists.Remove(valueListName)

            vList = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
        End If
        ' Covers the case where no list existed, so one is created empty.
        If Not dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) Then
			vList = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
		End If

		' vList stays Nothing when an existing list is kept, so items are added only to a list
		' created in this call.
		If Not vList Is Nothing Then
			For Each drv As DataRowView In dataList
				Dim dr As DataRow = drv.Row

				Dim item As New ValueListItem
                item.DataValue = dr(Id)
                ' ToString gives display text even for non-string values.
                item.DisplayText = dr(Name).ToString()

                vList.ValueListItems.Add(item)
			Next

			' Use the Tag property of the value list to maintain a reference
			' to the underlying datasource.
			'
			vList.Tag = dataList

		End If
	End Sub


	Private Sub avwEmployeeProceduresUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

    End Sub



#End Region

#Region "Public Properties"

    ''' <summary>
    ''' Read on load to decide whether the grid fills automatically.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True
    Private m_Description As String = "Work with avwEmployeeProcedures"
    Private m_Title As String = "Work with avwEmployeeProcedures"


    ''' <summary>
    ''' Returns Nothing when the grid has no current row (index -1). Otherwise it assumes the grid's
    ''' row index matches the DataView's row order.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
			If DataGrid.CurrentRowIndex = -1 Then
				Return Nothing
			End If

			Return Me.DataView(DataGrid.CurrentRowIndex).Row
        End Get
    End Property

	''' <summary>
	''' Hidden from the property browser, but any assigned grid replaces the one every other
	''' property forwards to.
	''' </summary>
	<Browsable(False)> _
	Public Overridable Property DataGrid() As NetAdvantage.Controls.avwEmployeeProceduresDataGrid
		Get
			Return userControlDataGridavwEmployeeProcedures
		End Get
		Set(ByVal Value As NetAdvantage.Controls.avwEmployeeProceduresDataGrid)
			userControlDataGridavwEmployeeProcedures = Value
		End Set
	End Property

	<DefaultValue(True), _
	Category("Deklarit Work With "), _
	Description("True= Fill at Startup. False= Not Fill")> _
	Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
	End Property

	<Browsable(False), _
	Category("Deklarit Work With ")> _
	Public Overridable ReadOnly Property DataView() As DataView
		Get
			' This view is the inner grid's own, so it reflects the grid's last fill.
			Return Me.DataGrid.DataView
		End Get
	End Property

	<DefaultValue(True), _
	Category("Deklarit Work With ")> _
	Public Overridable Property FillByPage() As Boolean
		Get
			Return Me.DataGrid.FillByPage
		End Get
		Set(ByVal Value As Boolean)
			Me.DataGrid.FillByPage = Value
		End Set
	End Property

	<DefaultValue(60), _
	Category("Deklarit Work With ")> _
	Public Overridable Property PageSize() As Integer
		Get
			Return Me.DataGrid.PageSize
		End Get
		Set(ByVal Value As Integer)
			Me.DataGrid.PageSize = Value
		End Set
	End Property

	''' <summary>
	''' Stored on the inner grid, so it should be set before Fill to affect the loaded rows.
	''' </summary>
	<Category("DeKlarit Data Provider Parameters")> _
	Public Overridable Property ParameterintContactID() As Integer
		Get
			Return DataGrid.ParameterintContactID
		End Get
		Set(ByVal Value As Integer)
			DataGrid.ParameterintContactID = Value
		End Set
	End Property
#End Region

#Region " ISmartPartInfo Members "

    ''' <summary>
    ''' Text shown by the Composite UI host, starting from the default set on its backing field.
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
