' A CompositeUI smart part that wraps a vwCompanyTypes data grid and supplies its title and
' description through ISmartPartInfo. Paging settings and data provider parameters are not stored
' here; each property reads or writes straight through the DataGrid property on every access. The
' load handler fills the grid only at run time and only when FillAtStartup is True; otherwise
' callers must call Fill themselves.
Namespace SmartParts
Public Class vwCompanyTypesUserDataGrid
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo


#Region "Property and Variables"

    ''' <summary>
    ''' Starts True, so the load handler fills unless this is set False before the control loads.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True
    ''' <summary>
    ''' Returned through ISmartPartInfo until a caller replaces it.
    ''' </summary>
    Private m_Description As String = "Work with vwCompanyTypes"
    Private m_Title As String = "Work with vwCompanyTypes"

#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Replacing the grid redirects every forwarded property, DataView and Fill, because none of
    ''' them cache the grid.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public Overridable Property DataGrid() As NetAdvantage.Controls.vwCompanyTypesDataGrid
        Get
            Return Me.userControlDataGridvwCompanyTypes
        End Get
        Set(ByVal Value As NetAdvantage.Controls.vwCompanyTypesDataGrid)
            Me.userControlDataGridvwCompanyTypes = Value
        End Set
    End Property

    <System.ComponentModel.Category("Deklarit Work With ")> _
    <System.ComponentModel.Description("True= Fill at Startup. False= Not Fill")> _
    <System.ComponentModel.DefaultValue(True)> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return Me.m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            Me.m_FillAtStartup = Value
        End Set
    End Property

    <System.ComponentModel.Category("Deklarit Work With ")> _
    <System.ComponentModel.Browsable(False)> _
    Overridable ReadOnly Property DataView() As System.Data.DataView
        Get
            ' CurrentDataRow indexes this view, so row positions follow the view's sort and
            ' filter.
            Return Me.DataGrid.DataView
        End Get
    End Property

    ''' <summary>
    ''' DefaultValue only informs the designer; the actual value always lives on the grid.
    ''' </summary>
    <System.ComponentModel.Category("Deklarit Work With ")> _
    <System.ComponentModel.DefaultValue(True)> _
    Overridable Property FillByPage() As Boolean
        Get
            Return Me.DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            Me.DataGrid.FillByPage = Value
        End Set
    End Property

    ''' <summary>
    ''' The 60 here is designer metadata and does not set the grid's page size.
    ''' </summary>
    <System.ComponentModel.Category("Deklarit Work With ")> _
    <System.ComponentModel.DefaultValue(60)> _
    Overridable Property PageSize() As Integer
        Get
            Return Me.DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            Me.DataGrid.PageSize = Value
        End Set
    End Property

    <System.ComponentModel.Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterstrCompanyType() As String
        Get
            ' Kept on the grid, not in this control.
            Return Me.DataGrid.ParameterstrCompanyType
        End Get
        Set(ByVal Value As String)
            Me.DataGrid.ParameterstrCompanyType = Value
        End Set
    End Property

    <System.ComponentModel.Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterblnShow() As Boolean
        Get
            Return Me.DataGrid.ParameterblnShow
        End Get
        Set(ByVal Value As Boolean)
            Me.DataGrid.ParameterblnShow = Value
        End Set
    End Property

    Private Sub vwCompanyTypesUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Prevents the designer from running a data fill while the form is being edited.
        If Not Me.DesignMode Then
            If Me.FillAtStartup Then
                Me.DataGrid.Fill()
            End If
        End If
    End Sub

    Public Sub Fill()
        ' Lets callers load data on demand when FillAtStartup is False.
        Me.DataGrid.Fill()
    End Sub

    Private Sub vwCompanyTypesUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
    End Sub

    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' -1 means no current row, so the property yields Nothing.
            If Me.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                ' For example, index 3 returns the fourth row in view order, which after sorting
                ' need not be the fourth row of the table.
                Return Me.DataView(Me.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property

#Region "Implements ISmartPartInfo"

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
