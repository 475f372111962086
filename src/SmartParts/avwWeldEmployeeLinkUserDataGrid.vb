' A Composite UI smart part that wraps a weld-employee-link grid control and passes paging, page
' size and the weld-ID parameter straight through to that inner grid, so those settings live on
' the grid rather than here. When loaded at runtime, it fills the grid once unless FillAtStartup
' is False. Fill lets callers reload it later. Title and Description supply the text the smart
' part reports through ISmartPartInfo.
Namespace SmartParts

    Partial Public Class avwWeldEmployeeLinkUserDataGrid
        Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

        Public Sub New()
            MyBase.New()
            InitializeComponent()
        End Sub

        ''' <summary>
        ''' Each forwarding property and DataView reads through this grid, so it must be set before
        ''' any of them is used.
        ''' </summary>
        <System.ComponentModel.Browsable(False)> _
        Public Overridable Property DataGrid() As NetAdvantage.Controls.avwWeldEmployeeLinkDataGrid
            Get
                Return userControlDataGridavwWeldEmployeeLink
            End Get
            Set(ByVal Value As NetAdvantage.Controls.avwWeldEmployeeLinkDataGrid)
                userControlDataGridavwWeldEmployeeLink = Value
            End Set
        End Property

        ''' <summary>
        ''' Starts True to match its DefaultValue attribute, so the designer writes it out only when
        ''' it is switched off.
        ''' </summary>
        Private m_FillAtStartup As Boolean = True
        <System.ComponentModel.Description("True= Fill at Startup. False= Not Fill"), _
         System.ComponentModel.DefaultValue(True), _
         System.ComponentModel.Category("Deklarit Work With ")> _
        Public Overridable Property FillAtStartup() As Boolean
            Get
                Return m_FillAtStartup
            End Get
            Set(ByVal Value As Boolean)
                m_FillAtStartup = Value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), _
         System.ComponentModel.Category("Deklarit Work With ")> _
        Public Overridable ReadOnly Property DataView() As System.Data.DataView

            Get
                ' CurrentDataRow indexes into this view, so row positions follow the view's order,
                ' not the underlying table's.
                Return DataGrid.DataView
            End Get

        End Property

        <System.ComponentModel.DefaultValue(True), _
         System.ComponentModel.Category("Deklarit Work With ")> _
        Public Overridable Property FillByPage() As Boolean
            Get
                Return DataGrid.FillByPage
            End Get
            Set(ByVal Value As Boolean)
                DataGrid.FillByPage = Value
            End Set
        End Property

        <System.ComponentModel.DefaultValue(60), _
         System.ComponentModel.Category("Deklarit Work With ")> _
        Public Overridable Property PageSize() As Integer
            Get
                Return DataGrid.PageSize
            End Get
            Set(ByVal Value As Integer)
                DataGrid.PageSize = Value
            End Set
        End Property

        ' Parameters Defined in Design Time.
        <System.ComponentModel.Category("DeKlarit Data Provider Parameters")> _
        Public Overridable Property ParameterlngWeldID() As Long
            Get
                ' The value is held by the inner grid, which uses it when it fills.
                Return DataGrid.ParameterlngWeldID
            End Get
            Set(ByVal Value As Long)
                DataGrid.ParameterlngWeldID = Value
            End Set
        End Property

        Private Sub avwWeldEmployeeLinkUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
            ' DesignMode is checked first so that no data is loaded while the control is open in
            ' the designer.
            If Not Me.DesignMode Then
                If FillAtStartup Then
                    DataGrid.Fill()
                End If
            End If
        End Sub

        Public Sub Fill()
            DataGrid.Fill()
        End Sub

        Private Sub avwWeldEmployeeLinkUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
        End Sub


        ''' <summary>
        ''' Returns Nothing when the grid has no current row (index -1). Otherwise it maps the
        ''' grid's index to a row in the view. For example, index 2 gives the third row in the
        ''' view's current order.
        ''' </summary>
        Private ReadOnly Property CurrentDataRow() As System.Data.DataRow

            Get

                If DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                End If

                Return DataView.Item(DataGrid.CurrentRowIndex).Row

            End Get

        End Property

        Private m_Description As String = "Work with avwWeldEmployeeLink"
        Public Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
            Get
                Return m_Description
            End Get
            Set(ByVal Value As String)
                m_Description = Value
            End Set
        End Property

        ''' <summary>
        ''' Default caption, readable by a hosting workspace through ISmartPartInfo and replaceable
        ''' through the setter.
        ''' </summary>
        Private m_Title As String = "Work with avwWeldEmployeeLink"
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
