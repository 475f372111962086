Imports System.ComponentModel

Namespace SmartParts
Public Class avwQuoteCategoriesUserDataGrid
    Inherits System.Windows.Forms.UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo


    ''' <summary>
    ''' Must stay in step with DefaultValue(True) on FillAtStartup, or the designer will wrongly
    ''' skip or write the value.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True

    ''' <summary>
    ''' Both strings reach the host shell through ISmartPartInfo. Hosts can overwrite them through
    ''' the Title and Description setters.
    ''' </summary>
    Private m_Description As String = "Work with avwQuoteCategories"
    Private m_Title As String = "Work with avwQuoteCategories"

    Public Sub New()
        InitializeComponent()
    End Sub

#Region " Deklarit CodeGen Generated Code "

#Region " Public Properties "

    ''' <summary>
    ''' Gets or sets the data grid shown by this control
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property DataGrid() As NetAdvantage.Controls.avwQuoteCategoriesDataGrid
        Get
            Return userControlDataGridavwQuoteCategories
        End Get
        Set(ByVal Value As NetAdvantage.Controls.avwQuoteCategoriesDataGrid)
            ' Only the field is replaced. The new grid is not added to Controls and gets no
            ' InitializeRow handler. If Nothing is set, every property that passes through
            ' DataGrid throws NullReferenceException.
            userControlDataGridavwQuoteCategories = Value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets a value indicating if this UserDataGrid will fill at startup
    ''' </summary>
    ''' <value>Fill at startup.</value>
    <Description("True= Fill at Startup. False= Not Fill"), _
    Category("Deklarit Work With "), _
        DefaultValue(True)> _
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

    ''' <summary>
    ''' Enables or disables fill by page
    ''' </summary>
    ''' <value>True if fill by page, False if fill all at a time</value>
    ''' <remarks>For performance gain use fill by page with large tables</remarks>
    <Category("Deklarit Work With "), _
       DefaultValue(True)> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            DataGrid.FillByPage = Value
        End Set
    End Property

    ''' <summary>
    ''' Page size when using FillByPage is true. Default is 60
    ''' </summary>
    <Category("Deklarit Work With "), _
        DefaultValue(60)> _
    Public Overridable Property PageSize() As Integer
        Get
            Return DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            DataGrid.PageSize = Value
        End Set
    End Property




#Region " Build in Data Provider Parameters "

    ''' <summary>
    ''' Provides user access to datagrid parameter ParameterlngJobSectionID
    ''' </summary>
    <Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterlngJobSectionID() As Long
        Get
            Return DataGrid.ParameterlngJobSectionID
        End Get

        Set(ByVal Value As Long)
            DataGrid.ParameterlngJobSectionID = Value

        End Set
    End Property
    ''' <summary>
    ''' Provides user access to datagrid parameter ParameterlngGroup
    ''' </summary>
    <Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterlngGroup() As Decimal
        Get
            Return DataGrid.ParameterlngGroup
        End Get

        Set(ByVal Value As Decimal)
            DataGrid.ParameterlngGroup = Value

        End Set
    End Property
    ''' <summary>
    ''' Provides user access to datagrid parameter ParameterlngSectionID
    ''' </summary>
    <Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterlngSectionID() As Long
        Get
            Return DataGrid.ParameterlngSectionID
        End Get

        Set(ByVal Value As Long)
            DataGrid.ParameterlngSectionID = Value

        End Set
    End Property


#End Region

#End Region

#End Region
    ''' <summary>
    ''' Runs only at run time and only when FillAtStartup is True. The inner grid has its own
    ''' FillAtStartup set to False in the designer, so this handler is the only automatic fill.
    ''' </summary>
    Private Sub avwQuoteCategoriesUserDataGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not Me.DesignMode Then
            If Me.FillAtStartup Then
                Me.DataGrid.Fill()
            End If ' if fill at startup
        End If   'if not design mode
    End Sub

    ''' <summary>
    ''' Unlike Load, this fills regardless of FillAtStartup and DesignMode.
    ''' </summary>
    Public Sub Fill()
        Me.DataGrid.Fill()
    End Sub

    Private Sub avwQuoteCategoriesUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

    End Sub

    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' -1 means there is no current row, so callers get Nothing and must check for it.
            If Me.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                ' The index is applied to the DataView, so the row follows the view's sort and
                ' filter order, not the table's.
                Return Me.DataView.Item(Me.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property

#Region " Implementation of Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo "

    Public Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
        Get
            Return Me.m_Description

        End Get
        Set(ByVal Value As String)
            Me.m_Description = Value
        End Set
    End Property

    Public Property Title() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Title
        Get
            Return Me.m_Title

        End Get
        Set(ByVal Value As String)
            Me.m_Title = Value
        End Set
    End Property


#End Region

End Class
End Namespace
