' Wraps a company-contacts grid control as a CompositeUI smart part, with its own title and
' description. Most properties forward straight to the inner grid: paging, page size, and the
' company ID and active-flag provider parameters. On load, outside the designer, the grid fills
' itself only if FillAtStartup is True. Callers can change parameters and then call Fill to
' reload.
Namespace SmartParts
Partial Public Class vwCompanyInfoContactsUserDataGrid
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo


    Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub


#Region "Properties"

#Region "SMART PART INFO"
    ''' <summary>
    ''' Starts as True to match the DefaultValue attribute on FillAtStartup, so a default value is
    ''' treated as unchanged.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True
    Private m_Description As String = "Work with vwCompanyInfoContacts"
    Private m_Title As String = "Work with vwCompanyInfoContacts"

#End Region

#Region "Data Grid"
    ''' <summary>
    ''' Every pass-through property below reads this property on each access, so assigning a new
    ''' grid redirects all of them at once.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Overridable Property DataGrid() As NetAdvantage.Controls.vwCompanyInfoContactsDataGrid
        Get
            Return userControlDataGridvwCompanyInfoContacts
        End Get

        Set(ByVal Value As NetAdvantage.Controls.vwCompanyInfoContactsDataGrid)
            userControlDataGridvwCompanyInfoContacts = Value
        End Set
    End Property

    <System.ComponentModel.Category("Deklarit Work With "), _
    System.ComponentModel.DefaultValue(True), _
    System.ComponentModel.Description("True= Fill at Startup. False= Not Fill")> _
    Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get

        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False), _
    System.ComponentModel.Category("Deklarit Work With ")> _
    Overridable ReadOnly Property DataView() As System.Data.DataView
        Get
            ' Comes from the inner grid, so row positions follow the view's current sort and
            ' filter order.
            Return DataGrid.DataView
        End Get
    End Property

#End Region

#Region "Data Provider"
    <System.ComponentModel.Category("Deklarit Work With "), _
    System.ComponentModel.DefaultValue(True)> _
    Overridable Property FillByPage() As Boolean
        Get
            Return DataGrid.FillByPage
        End Get

        Set(ByVal Value As Boolean)
            DataGrid.FillByPage = Value
        End Set
    End Property

    <System.ComponentModel.Category("Deklarit Work With "), _
    System.ComponentModel.DefaultValue(60)> _
    Overridable Property PageSize() As Integer
        Get
            Return DataGrid.PageSize
        End Get

        Set(ByVal Value As Integer)
            DataGrid.PageSize = Value
        End Set
    End Property

    ''' <summary>
    ''' The value is only handed to the inner grid, and this control starts no fill when it changes.
    ''' Call Fill to load rows for the new company.
    ''' </summary>
    <System.ComponentModel.Category("DeKlarit Data Provider Parameters")> _
    Overridable Property ParameterintCompanyID() As Integer
        Get
            Return DataGrid.ParameterintCompanyID
        End Get

        Set(ByVal Value As Integer)
            DataGrid.ParameterintCompanyID = Value
        End Set
    End Property

    <System.ComponentModel.Category("DeKlarit Data Provider Parameters")> _
    Overridable Property ParameterblnActive() As Boolean
        Get
            Return DataGrid.ParameterblnActive
        End Get

        Set(ByVal Value As Boolean)
            DataGrid.ParameterblnActive = Value
        End Set
    End Property

#End Region

#End Region

#Region "DataGrid Events"

    Private Sub vwCompanyInfoContactsUserDataGrid_Load( _
    ByVal sender As System.Object, _
    ByVal e As System.EventArgs)

        ' Skipping the fill in the designer keeps the data provider from being queried while the
        ' form is being edited.
        If Not DesignMode Then
            If FillAtStartup Then
                DataGrid.Fill()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reloads using the parameter values currently set on the inner grid.
    ''' </summary>
    Public Sub Fill()
        DataGrid.Fill()
    End Sub

    Private Sub vwCompanyInfoContactsUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
    End Sub

    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' A value of -1 means the grid has no current row, so the result is Nothing instead of
            ' an out-of-range view lookup.
            If DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                ' The index counts positions in the view, not in the table. With index 2, the
                ' third row of the view in its sorted order is returned.
                Return DataView(DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property
#End Region

#Region "ISmartPartInfo Members"

    ''' <summary>
    ''' The hosting workspace reads Description and Title through ISmartPartInfo to label this part.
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
