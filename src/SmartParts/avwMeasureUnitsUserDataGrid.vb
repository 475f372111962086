' Wraps a measure-units data grid in a composite UI smart part and forwards its paging, page-size
' and description-parameter settings straight to that inner grid. On load, outside the designer,
' it fills the grid unless FillAtStartup has been turned off, and Fill lets callers load it later.
' Title and Description are kept only in this control's own fields and given to the smart-part
' host.
Imports DeKlarit.Win.Helper
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Namespace SmartParts
Partial Public Class avwMeasureUnitsUserDataGrid
    Implements ISmartPartInfo

	''' <summary>
	''' Read only by the load handler, so changing it after the control has loaded has no effect
	''' until Fill is called.
	''' </summary>
	Private m_FillAtStartup As Boolean = True
    Private m_Description As String = "Work with avwMeasureUnits"
    Private m_Title As String = "Work with avwMeasureUnits"

    Public Sub New()
        Me.InitializeComponent()
    End Sub

    <System.ComponentModel.Browsable(False)> _
    Public Overridable Property DataGrid() As Global.NetAdvantage.Controls.avwMeasureUnitsDataGrid
        Get
            ' Every forwarding property below dereferences this grid, so replacing it also
            ' replaces the paging settings they report.
            Return Me.userControlDataGridavwMeasureUnits
        End Get
        Set(ByVal value As Global.NetAdvantage.Controls.avwMeasureUnitsDataGrid)
            Me.userControlDataGridavwMeasureUnits = value
        End Set
    End Property

    <System.ComponentModel.Category("Deklarit Work With "), System.ComponentModel.Description("True= Fill at Startup. False= Not Fill"), System.ComponentModel.DefaultValue(True)> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return Me.m_FillAtStartup
        End Get
        Set(ByVal value As Boolean)
            Me.m_FillAtStartup = value
        End Set
    End Property

    <System.ComponentModel.Category("Deklarit Work With "), System.ComponentModel.Browsable(False)> _
    Public Overridable ReadOnly Property DataView() As System.Data.DataView
        Get
            Return Me.DataGrid.DataView
        End Get
    End Property

    <System.ComponentModel.Category("Deklarit Work With "), System.ComponentModel.DefaultValue(True)> _
    Public Overridable Property FillByPage() As Boolean
        Get
            ' Stored on the grid rather than here, so there is no local copy to keep in sync.
            Return Me.DataGrid.FillByPage
        End Get
        Set(ByVal value As Boolean)
            Me.DataGrid.FillByPage = value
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


    <System.ComponentModel.Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterstrDescription() As String
        Get
            ' Forwarded to the grid's data-provider parameter.
            Return Me.DataGrid.ParameterstrDescription
        End Get
        Set(ByVal Value As String)
            Me.DataGrid.ParameterstrDescription = Value
        End Set
    End Property

	Private Sub avwMeasureUnitsUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Skipping the fill in design mode keeps the designer from loading data.
        If Not Me.DesignMode Then
            If FillAtStartup Then
                Me.DataGrid.Fill()
            End If
        End If
	End Sub

    ''' <summary>
    ''' Lets a caller load the grid on demand when FillAtStartup is False.
    ''' </summary>
    Public Sub Fill()
        Me.DataGrid.Fill()
    End Sub
	Private Sub avwMeasureUnitsUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

	End Sub


#Region " Current "

    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' An index of -1 means there is no current row, so Nothing is returned rather than
            ' indexing the view.
            If Me.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            End If
            ' The index refers to a position in the view, so with a sorted view, index 2 gives the
            ' third visible row, not the third row of the table.
            Return Me.DataView(Me.DataGrid.CurrentRowIndex).Row
        End Get
    End Property

#End Region

#Region " ISmartPartInfo "
    ''' <summary>
    ''' Held locally for the smart-part host and not shown by the grid itself.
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
            Return Me.m_Title
        End Get
        Set(ByVal Value As String)
            m_Title = Value
        End Set
    End Property

#End Region
End Class
End Namespace
