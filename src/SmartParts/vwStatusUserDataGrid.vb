' Wraps a vwStatusDataGrid in a user control so it can be hosted as a Composite UI smart part.
' Paging, page size and the strStatus filter parameter are not stored here but passed straight
' through to the wrapped grid, so they take effect on its next Fill. On load the grid fills itself
' unless FillAtStartup is off or the control is in the designer. Title and Description carry the
' text reported through ISmartPartInfo.
Namespace SmartParts
Public Class vwStatusUserDataGrid : Inherits System.Windows.Forms.UserControl : Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo


    Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Starts True to match the DefaultValue attribute on FillAtStartup, so the designer treats an
    ''' untouched control as needing no serialized value.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True

    ''' <summary>
    ''' Every pass-through property below dereferences this grid, so assigning Nothing here makes
    ''' them throw NullReferenceException.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public Overridable Property DataGrid() As NetAdvantage.Controls.vwStatusDataGrid
        Get
            Return Me.userControlDataGridvwStatus
        End Get
        Set(ByVal Value As NetAdvantage.Controls.vwStatusDataGrid)
            Me.userControlDataGridvwStatus = Value
        End Set
    End Property

    <System.ComponentModel.Category("Deklarit Work With "), System.ComponentModel.DefaultValue(True), System.ComponentModel.Description("True= Fill at Startup. False= Not Fill")> _
     Public Overridable Property FillAtStartup() As Boolean
        Get
            Return Me.m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            Me.m_FillAtStartup = Value
        End Set
    End Property

    ''' <summary>
    ''' The grid's view in its current sort and filter order, which CurrentDataRow indexes into.
    ''' </summary>
    <System.ComponentModel.Browsable(False), System.ComponentModel.Category("Deklarit Work With ")> _
    Public Overridable ReadOnly Property DataView() As System.Data.DataView
        Get
            Return Me.DataGrid.DataView
        End Get
    End Property

    <System.ComponentModel.Category("Deklarit Work With "), System.ComponentModel.DefaultValue(True)> Public Overridable Property FillByPage() As Boolean
        Get
            Return Me.DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            Me.DataGrid.FillByPage = Value
        End Set
    End Property

    <System.ComponentModel.Category("Deklarit Work With "), System.ComponentModel.DefaultValue(60)> _
    Public Overridable Property PageSize() As Integer
        Get
            Return Me.DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            Me.DataGrid.PageSize = Value
        End Set
    End Property

    'Property for a where parameter on Stored Procedure related at GetstrStatus
    <System.ComponentModel.Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterstrStatus() As String
        Get
            Return Me.DataGrid.ParameterstrStatus
        End Get
        Set(ByVal Value As String)
            Me.DataGrid.ParameterstrStatus = Value
        End Set
    End Property

    ''' <summary>
    ''' The DesignMode check keeps a data fill from running on a design surface; with FillAtStartup
    ''' False the grid stays empty until Fill is called.
    ''' </summary>
    Private Sub vwStatusUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not DesignMode Then
            If Me.FillAtStartup Then
                Me.DataGrid.Fill()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Lets a host fill on demand, for example after setting ParameterstrStatus or PageSize with
    ''' FillAtStartup False.
    ''' </summary>
    Public Sub Fill()
        Me.DataGrid.Fill()
    End Sub
    Private Sub vwStatusUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

    End Sub
    ''' <summary>
    ''' Returns Nothing when the grid reports index -1, meaning no current row; otherwise the index
    ''' is a position in the DataView, so index 3 yields the fourth row in the view's sorted and
    ''' filtered order, not the underlying table's.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
        Get
            If Me.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            End If
            Return Me.DataView.Item(Me.DataGrid.CurrentRowIndex).Row
        End Get
    End Property

#Region "Work with Properties"

    ''' <summary>
    ''' Reported as the smart part description until a host assigns other text.
    ''' </summary>
    Private m_Description As String = "Work with vwStatus"

    Public Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
        Get
            Return Me.m_Description
        End Get
        Set(ByVal Value As String)
            Me.m_Description = Value
        End Set
    End Property

    Private m_Title As String = "Work with vwStatus"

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
