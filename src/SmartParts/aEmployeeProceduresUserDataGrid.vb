' Wraps a grid for aEmployeeProcedures records in a user control that can be shown as a smart
' part, with Title and Description exposed through ISmartPartInfo. Most fill settings are not
' stored here; they pass straight through to the inner grid returned by DataGrid. On load, outside
' design mode, the control can fill the grid once, and callers can refill it later through Fill. A
' shared helper builds named value lists on an UltraGrid from a DataView.
Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.Windows.Forms
Imports SteelProfileBO
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Microsoft.Practices.CompositeUI.WinForms
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Deklarit.Controls

Namespace SmartParts

    ''' <summary>
    ''' UserControl dataGrid specifically made form DataTable aEmployeeProcedures
    ''' </summary>
    Partial Public Class aEmployeeProceduresUserDataGrid
        Implements ISmartPartInfo

        Public Sub New()
            MyBase.New()

            'This call is required by the Windows.Forms Form Designer.
            InitializeComponent()

            'Add any initialization after the InitializeComponent() call

        End Sub

        ''' <summary>
        ''' FillAtStartup starts as True, matching its DefaultValue attribute, so a new instance
        ''' fills itself on load unless a caller sets it to False before Load runs.
        ''' </summary>
        Private m_FillAtStartup As Boolean = True
        Private m_Description As String = "Work with aEmployeeProcedures"
        Private m_Title As String = "Work with aEmployeeProcedures"
        ''' <summary>
        ''' Replacing the inner grid through this setter points every forwarding property below,
        ''' including DataView and CurrentDataRow, at the new instance.
        ''' </summary>
        <System.ComponentModel.Browsable(False)> _
        Public Overridable Property DataGrid() As NetAdvantage.Controls.aEmployeeProceduresDataGrid
            Get
                Return userControlDataGridaEmployeeProcedures
            End Get
            Set(ByVal Value As NetAdvantage.Controls.aEmployeeProceduresDataGrid)
                userControlDataGridaEmployeeProcedures = Value
            End Set
        End Property
        <System.ComponentModel.Description("True= Fill at Startup. False= Not Fill"), System.ComponentModel.Category("Deklarit Work With "), System.ComponentModel.DefaultValue(True)> _
        Public Overridable Property FillAtStartup() As Boolean
            Get
                Return m_FillAtStartup
            End Get
            Set(ByVal Value As Boolean)
                m_FillAtStartup = Value
            End Set
        End Property
        <System.ComponentModel.Browsable(False), System.ComponentModel.Category("Deklarit Work With ")> _
        Public Overridable ReadOnly Property DataView() As DataView
            Get
                Return DataGrid.DataView
            End Get
        End Property

        ''' <summary>
        ''' DefaultValue here only tells the designer which value need not be serialized; the actual
        ''' starting value comes from the inner grid.
        ''' </summary>
        <System.ComponentModel.Category("Deklarit Work With "), System.ComponentModel.DefaultValue(True)> _
        Public Overridable Property FillByPage() As Boolean
            Get
                Return DataGrid.FillByPage
            End Get
            Set(ByVal Value As Boolean)
                DataGrid.FillByPage = Value
            End Set
        End Property
        <System.ComponentModel.Category("Deklarit Work With "), System.ComponentModel.DefaultValue(60)> _
        Public Overridable Property PageSize() As Integer
            Get
                Return DataGrid.PageSize
            End Get
            Set(ByVal Value As Integer)
                DataGrid.PageSize = Value
            End Set
        End Property
        ''' <summary>
        ''' The converter supplies the designer's list of fill method names; the chosen string
        ''' passes unchanged to the inner grid.
        ''' </summary>
        <System.ComponentModel.Category("Deklarit Work With "), System.ComponentModel.TypeConverter(GetType(Deklarit.Controls.DeklaritDataGrid.FillMethodsConverter)), System.ComponentModel.DefaultValue("Fill")> _
        Public Overridable Property FillMethod() As String
            Get
                Return DataGrid.FillMethod
            End Get
            Set(ByVal Value As String)
                DataGrid.FillMethod = Value
            End Set
        End Property
        ''' <summary>
        ''' Both ID properties keep no local copy; the value lives in the inner grid.
        ''' </summary>
        <System.ComponentModel.Category("Deklarit Work With ")> _
        Public Overridable Property FillByContactIDContactID() As Long
            Get
                Return DataGrid.FillByContactIDContactID
            End Get
            Set(ByVal Value As Long)
                DataGrid.FillByContactIDContactID = Value
            End Set
        End Property
        <System.ComponentModel.Category("Deklarit Work With ")> _
        Public Overridable Property FillByProcedureIDProcedureID() As Long
            Get
                Return DataGrid.FillByProcedureIDProcedureID
            End Get
            Set(ByVal Value As Long)
                DataGrid.FillByProcedureIDProcedureID = Value
            End Set
        End Property

        ''' <summary>
        ''' Load event. Note that code placed within test "Not Me.DesignMode" will not be run
        ''' by the designer or environment tools; only when it instantiates the form
        ''' in the container process itself.
        ''' </summary>
        Private Sub aEmployeeProceduresUserDataGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
            ' The DesignMode check keeps the designer from running the fill; column setup is
            ' called first, in the same order as in Fill.
            If Not Me.DesignMode Then
                SetComboBoxColumnProperties(True)
                If Me.FillAtStartup Then
                    Me.DataGrid.Fill()
                End If
            End If
        End Sub

        ''' <summary>
        ''' Unlike the Load path, this ignores FillAtStartup and DesignMode and passes False for
        ''' setColumnsWidth.
        ''' </summary>
        Public Sub Fill()
            SetComboBoxColumnProperties(False)
            Me.DataGrid.Fill()
        End Sub


        Private Sub SetComboBoxColumnProperties(ByVal setColumnsWidth As Boolean)


        End Sub

        ''' <summary>
        ''' Builds the value list named valueListName with one item per row of dataList, using the
        ''' Id column as the stored value and the Name column, as text, as the display text.
        ''' </summary>
        Private Shared Sub CreateValueList(ByVal dataGrid1 As UltraGrid, ByVal valueListName As String, ByVal dataList As DataView, ByVal Id As String, ByVal Name As String)
            Dim lValueList As ValueList = Nothing
            ' True only when the list exists and its item count differs from the view's row count;
            ' for example, a list with 3 items against a view of 5 rows is replaced by an empty
            ' list and then refilled with 5 items.
            If Not (Not dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) OrElse dataGrid1.DisplayLayout.ValueLists(valueListName).ValueListItems.Count = dataList.Count) Then
                dataGrid1.DisplayLayout.ValueLists.Remove(valueListName)
                lValueList = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
            End If
            ' An existing list whose count already matches leaves lValueList as Nothing, so its
            ' items are kept even if their contents differ.
            If Not dataGrid1.DisplayLayout.ValueLists.Exists(valueListName) Then
                lValueList = dataGrid1.DisplayLayout.ValueLists.Add(valueListName)
            End If

            If Not lValueList Is Nothing Then
                For Each row As DataRowView In dataList
                    Dim dRow As DataRow = row.Row
                    Dim valueListItem As New ValueListItem
                    valueListItem.DataValue = dRow(Id)
                    valueListItem.DisplayText = dRow(Name).ToString
                    lValueList.ValueListItems.Add(valueListItem)
                Next

                ' The source view is stored on the list's Tag.
                lValueList.Tag = dataList
            End If
        End Sub

        Private Sub aEmployeeProceduresUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

        End Sub

        ''' <summary>
        ''' Returns Nothing when the grid reports index -1; otherwise it takes the row at that index
        ''' in DataView, which assumes the grid index follows the view's row order.
        ''' </summary>
        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                If DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                End If
                Return DataView(Me.DataGrid.CurrentRowIndex).Row
            End Get
        End Property

        ''' <summary>
        ''' Title and Description start with the fixed text above and are returned through
        ''' ISmartPartInfo.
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

    End Class
End Namespace
