' Wraps an aNDTRequestDataGrid in a user control that a CompositeUI host can show, using the Title
' and Description it reports. The paging and fill settings store nothing locally and pass straight
' through to the inner grid. When the Load handler runs outside the designer, it prepares the
' combo box columns and, if FillAtStartup is set, fills the grid; the public Fill does the same
' but leaves column widths alone. CreateValueList builds or rebuilds a named UltraGrid value list
' from a DataView. CurrentDataRow maps the grid's current row index onto that grid's DataView.
Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Windows.Forms

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Imports SteelManufacturingSystemBusinessFramework
Imports NetAdvantage.Controls
Imports DeKlaritLibrary = DeKlarit.Win.Helper
Imports Deklarit.Controls

Namespace SmartParts
    ''' ----------------------------------------------------------------------------
    ''' <summary>
    ''' UserControl for Work with aNDTRequest
    ''' </summary>
    ''' ----------------------------------------------------------------------------
    Partial Public Class aNDTRequestUserDataGrid
        Inherits System.Windows.Forms.UserControl
        Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

#Region " Attributes "

        ''' <summary>
        ''' Read only by the Load handler, so changing it after the control has loaded has no
        ''' effect.
        ''' </summary>
        Private m_FillAtStartup As Boolean = True
        ''' <summary>
        ''' Initial values returned through ISmartPartInfo until a host or caller assigns new ones.
        ''' </summary>
        Private m_Description As String = "Work with aNDTRequest"
        Private m_Title As String = "Work with aNDTRequest"

#End Region

#Region " Constructor "

        ''' ----------------------------------------------------------------------------
        ''' <summary>
        ''' Constructor
        ''' </summary>
        ''' ----------------------------------------------------------------------------
        Public Sub New()

            ' This call is required by the Windows Form Designer.
            Me.InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.

        End Sub

#End Region

#Region " Properties "

        ''' <summary>
        ''' Every pass-through property below reads this inner grid, so assigning a different grid
        ''' redirects them all.
        ''' </summary>
        <Browsable(False)> _
        Public Overridable Property DataGrid() As aNDTRequestDataGrid
            Get
                Return Me.userControlDataGridaNDTRequest
            End Get
            Set(ByVal Value As aNDTRequestDataGrid)
                Me.userControlDataGridaNDTRequest = Value
            End Set
        End Property

        ''' <summary>
        ''' DefaultValue True matches the field initializer, so the designer writes the property
        ''' only when it is set to False.
        ''' </summary>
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

        <Category("Deklarit Work With "), _
         Browsable(False)> _
        Public Overridable ReadOnly Property DataView() As DataView
            Get
                ' Same view that CurrentDataRow indexes into.
                Return Me.DataGrid.DataView
            End Get
        End Property

        ''' <summary>
        ''' The DefaultValue attribute only guides designer serialization; the value actually in
        ''' effect is whatever the inner grid holds.
        ''' </summary>
        <Category("Deklarit Work With "), _
         DefaultValueAttribute(True)> _
        Public Overridable Property FillByPage() As Boolean
            Get
                Return Me.DataGrid.FillByPage
            End Get
            Set(ByVal Value As Boolean)
                Me.DataGrid.FillByPage = Value
            End Set
        End Property

        ''' <summary>
        ''' Stored in the inner grid; 60 is the designer default, not a value this control assigns.
        ''' </summary>
        <Category("Deklarit Work With "), _
         DefaultValueAttribute(60)> _
        Public Overridable Property PageSize() As Integer
            Get
                Return Me.DataGrid.PageSize
            End Get
            Set(ByVal Value As Integer)
                Me.DataGrid.PageSize = Value
            End Set
        End Property

        ''' <summary>
        ''' The type converter lets the property grid offer fill method names as choices instead of
        ''' free text.
        ''' </summary>
        <Category("Deklarit Work With "), _
         DefaultValueAttribute("Fill"), _
         TypeConverter(GetType(DeklaritDataGrid.FillMethodsConverter))> _
        Public Overridable Property FillMethod() As String
            Get
                Return Me.DataGrid.FillMethod
            End Get
            Set(ByVal Value As String)
                Me.DataGrid.FillMethod = Value
            End Set
        End Property

        ''' <summary>
        ''' Forwarded unchanged to the inner grid's property of the same name.
        ''' </summary>
        <Category("Deklarit Work With ")> _
        Public Overridable Property FillByWeldIDWeldID() As Long
            Get
                Return Me.DataGrid.FillByWeldIDWeldID
            End Get
            Set(ByVal Value As Long)
                Me.DataGrid.FillByWeldIDWeldID = Value
            End Set
        End Property

#End Region

#Region " Methods "

        Private Sub aNDTRequestUserDataGrid_Load(ByVal sender As System.Object, ByVal e As EventArgs)

            ' Prevents column setup and data loading while the control is hosted in the designer.
            If Not Me.DesignMode Then
                ' True is passed so column widths are set on this first load.
                Me.SetComboBoxColumnProperties(True)

                If Me.FillAtStartup Then
                    Me.DataGrid.Fill()
                End If
            End If

        End Sub

        ''' ----------------------------------------------------------------------------
        ''' <summary>
        ''' Fill Command
        ''' </summary>
        ''' ----------------------------------------------------------------------------
        Public Sub Fill()
            ' False is passed, so a refill through this method does not set column widths, unlike
            ' the first load.
            Me.SetComboBoxColumnProperties(False)
            Me.DataGrid.Fill()
        End Sub

        ''' ----------------------------------------------------------------------------
        ''' <summary>
        ''' Configure ComboBox Column Properties
        ''' </summary>
        ''' <param name="setColumnsWidth"></param>
        ''' ----------------------------------------------------------------------------
        Private Sub SetComboBoxColumnProperties(ByVal setColumnsWidth As Boolean)
        End Sub

        ''' <summary>
        ''' Adds the list when it is missing, and rebuilds an existing list only when its item count
        ''' differs from the row count of dataList. For example, an existing list with 5 items and a
        ''' view with 7 rows is dropped and refilled with 7 items. With 7 items and 7 rows, it is
        ''' left untouched even if the values differ.
        ''' </summary>
        Private Shared Sub CreateValueList(ByVal dataGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal valueListName As String, ByVal dataList As DataView, ByVal Id As String, ByVal Name As String)
            Dim valueList As Infragistics.Win.ValueList
            Dim rowValueList As DataRowView
            Dim row As DataRow
            Dim listItem As Infragistics.Win.ValueListItem
            Dim itemToFill As Boolean = False

            valueList = Nothing

            If dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) Then
                If dataGrid1.DisplayLayout.ValueLists.Item(valueListName).ValueListItems.Count <> dataList.Count Then
                    itemToFill = True
                End If
            End If

            If itemToFill Then
                dataGrid1.DisplayLayout.ValueLists.Remove(valueListName)
                valueList = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
            End If

            ' After a rebuild, the list exists again, so this does not add it a second time.
            If Not dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) Then
                valueList = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
            End If

            ' Still Nothing only when an existing list matched the row count, and that list is
            ' kept as it is.
            If Not valueList Is Nothing Then

                For Each rowValueList In dataList
                    row = rowValueList.Row
                    listItem = New Infragistics.Win.ValueListItem
                    ' The Id column supplies the stored value and the Name column supplies the
                    ' text; a DBNull name shows as an empty string.
                    listItem.DataValue = row.Item(Id)
                    listItem.DisplayText = row.Item(Name).ToString()
                    valueList.ValueListItems.Add(listItem)
                Next rowValueList

                ' Keeps the source view on the list, so code holding the list can reach the rows
                ' it came from.
                valueList.Tag = dataList
            End If
        End Sub

        Private Sub aNDTRequestUserDataGrid_InitializeRow(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
        End Sub

#End Region

#Region " Custom Properties "

        ''' <summary>
        ''' Returns Nothing when the grid reports -1 for no current row. Otherwise it takes the row
        ''' at that position in the DataView, which assumes the grid's index matches the view's
        ''' order.
        ''' </summary>
        Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
            Get
                If Me.DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                Else
                    Return Me.DataView(Me.DataGrid.CurrentRowIndex).Row
                End If
            End Get
        End Property

#End Region


#Region " ISmartPartInfo Members "

        ''' <summary>
        ''' Text that the hosting workspace can read for this part.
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
