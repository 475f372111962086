' Hosts a grid of spool tests as a composite UI smart part and supplies its title and description.
' Nearly every property reads from or writes to the inner grid, so the control keeps no paging,
' filter or data state of its own. The load handler fills the grid only at run time and only when
' FillAtStartup is on, and callers can refill it later through Fill.
Namespace SmartParts
Partial Public Class avwSpoolTestsUserDataGrid : Inherits System.Windows.Forms.UserControl : Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

    #Region "Generated DataGrid Properties"
        <System.ComponentModel.Browsable(False)> _
        Public Overridable Property DataGrid() As NetAdvantage.Controls.avwSpoolTestsDataGrid
            Get
                ' The same field backs DataView, paging, the parameters and Fill, so assigning a
                ' new grid redirects all of them to it.
                Return Me.userControlDataGridavwSpoolTests
            End Get
            Set(ByVal Value As NetAdvantage.Controls.avwSpoolTestsDataGrid)
                Me.userControlDataGridavwSpoolTests = Value
            End Set
        End Property
    #End Region

    #Region "Deklarit Methods"
        <System.ComponentModel.Category("Deklarit Work With ") _
        , System.ComponentModel.DefaultValue(True) _
        , System.ComponentModel.Description("True= Fill at Startup. False= Not Fill")> _
        Public Overridable Property FillAtStartup() As Boolean
            Get
                Return m_FillAtStartup
            End Get
            Set(ByVal Value As Boolean)
                m_FillAtStartup = Value
            End Set
        End Property
        ''' <summary>
        ''' Starts True to match the DefaultValue attribute, so the designer writes the property out
        ''' only when it is set to False.
        ''' </summary>
        Private m_FillAtStartup As Boolean = True

        Public Sub New()
            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()
        End Sub

        Private Sub avwSpoolTestsUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
            ' The DesignMode check stops the designer surface from running a data query while the
            ' form is being edited.
            If Not (Me.DesignMode) Then
                If FillAtStartup Then
                    Me.DataGrid.Fill()
                End If
            End If
        End Sub

        ''' <summary>
        ''' Lets a host refill the grid on demand, for example after changing the spool or test
        ''' parameter, since FillAtStartup acts only at load.
        ''' </summary>
        Public Sub Fill()
            Me.DataGrid.Fill()
        End Sub

        <System.ComponentModel.Browsable(False), System.ComponentModel.Category("Deklarit Work With ")> _
        Public Overridable ReadOnly Property DataView() As System.Data.DataView
            Get
                Return Me.DataGrid.DataView
            End Get
        End Property

        <System.ComponentModel.DefaultValue(True), System.ComponentModel.Category("Deklarit Work With ")> _
        Public Overridable Property FillByPage() As Boolean
            Get
                ' Passes straight through to the grid, so the DefaultValue of True only says what
                ' the designer treats as the default and sets nothing.
                Return Me.DataGrid.FillByPage
            End Get
            Set(ByVal Value As Boolean)
                Me.DataGrid.FillByPage = Value
            End Set
        End Property

        <System.ComponentModel.DefaultValue(60), System.ComponentModel.Category("Deklarit Work With ")> _
        Public Overridable Property PageSize() As Integer
            Get
                Return Me.DataGrid.PageSize
            End Get
            Set(ByVal Value As Integer)
                Me.DataGrid.PageSize = Value
            End Set
        End Property
    #End Region

    #Region "Deklarit Code"

        Private Sub avwSpoolTestsUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
        End Sub

        Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
            Get
                ' A grid row index of -1 means no row is selected, so Nothing is returned rather
                ' than indexing the view.
                If Me.DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                End If
                ' The grid index is resolved through the DataView, so it picks the row in view
                ' order. Index 2 in a sorted view can be a different table row than index 2 of the
                ' table.
                Return Me.DataView.Item(Me.DataGrid.CurrentRowIndex).Row
            End Get
        End Property
    #End Region

    #Region "Deklarit   Modules Parameters"
        <System.ComponentModel.Category("DeKlarit Data Provider Parameters")> _
        Public Overridable Property ParameterlngSpoolID() As Long
            Get
                ' Held on the grid, which uses it as a data provider parameter, so the next fill
                ' reflects any new value.
                Return Me.DataGrid.ParameterlngSpoolID
            End Get
            Set(ByVal Value As Long)
                Me.DataGrid.ParameterlngSpoolID = Value
            End Set
        End Property

        <System.ComponentModel.Category("DeKlarit Data Provider Parameters")> _
        Public Overridable Property ParameterlngTestID() As Long
            Get
                Return Me.DataGrid.ParameterlngTestID
            End Get
            Set(ByVal Value As Long)
                Me.DataGrid.ParameterlngTestID = Value
            End Set
        End Property
    #End Region

#Region "ISmartPartInfo Members"

        ''' <summary>
        ''' Both this and the title hold the same default text until a host sets them.
        ''' </summary>
        Private m_Description As String = "Work with avwSpoolTests"
        Public Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
            Get
                Return m_Description
            End Get
            Set(ByVal Value As String)
                m_Description = Value
            End Set
        End Property

        Private m_Title As String = "Work with avwSpoolTests"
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
End Namespace 'End NetAdvantage.SmartParts
