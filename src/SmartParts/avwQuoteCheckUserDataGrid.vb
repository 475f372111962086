' Wraps one avwQuoteCheckDataGrid in a user control that a CompositeUI workspace can host,
' supplying its title and description through ISmartPartInfo. Paging, page size and the section ID
' parameter are not stored here but passed straight to the inner grid, so they reflect whichever
' grid the DataGrid property holds. Data is loaded through the inner grid's Fill, either from the
' load handler when FillAtStartup is True or from an explicit call to Fill.
Imports System.Data
Imports NetAdvantage.Controls
Namespace SmartParts

Public Class avwQuoteCheckUserDataGrid
    Inherits System.Windows.Forms.UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

#Region " ISmartPartInfo Members "

    ''' <summary>
    ''' The hosting workspace shows this text, and the setter lets a host replace the default at
    ''' runtime.
    ''' </summary>
    Private m_Description As String = "Work with avwQuoteCheck"

    Public Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
        Get
            Return Me.m_Description
        End Get
        Set(ByVal Value As String)
            Me.m_Description = Value
        End Set
    End Property

    Private m_Title As String = "Work with avwQuoteCheck"

    Public Property Title() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Title
        Get
            Return Me.m_Title
        End Get
        Set(ByVal Value As String)
            Me.m_Title = Value
        End Set
    End Property

#End Region
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private m_FillAtStartup As Boolean = True

    ''' <summary>
    ''' The pass-through properties below all read this property, so replacing the grid moves their
    ''' values to the new instance.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> Public Overridable Property DataGrid() As NetAdvantage.Controls.avwQuoteCheckDataGrid
        Get
            Return userControlDataGridavwQuoteCheck
        End Get
        Set(ByVal Value As NetAdvantage.Controls.avwQuoteCheckDataGrid)
            userControlDataGridavwQuoteCheck = Value
        End Set
    End Property

    ''' <summary>
    ''' CurrentDataRow indexes this view by the grid's current row position.
    ''' </summary>
    <System.ComponentModel.Category("Deklarit Work With ")> _
<System.ComponentModel.Browsable(False)> Public Overridable ReadOnly Property DataView() As System.Data.DataView
        Get
            Return DataGrid.DataView
        End Get
    End Property
    ''' <summary>
    ''' Only the load handler reads this flag, so changing it after the control has loaded triggers
    ''' no fill.
    ''' </summary>
    <System.ComponentModel.Description("True= Fill at Startup. False= Not Fill")> _
<System.ComponentModel.DefaultValue(True)> _
<System.ComponentModel.Category("Deklarit Work With ")> Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property

    <System.ComponentModel.DefaultValue(True)> _
<System.ComponentModel.Category("Deklarit Work With ")> Public Overridable Property FillByPage() As Boolean
        Get
            Return DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            DataGrid.FillByPage = Value
        End Set
    End Property
    <System.ComponentModel.Category("Deklarit Work With ")> _
<System.ComponentModel.DefaultValue(60)> Public Overridable Property PageSize() As Integer
        Get
            Return DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            DataGrid.PageSize = Value
        End Set
    End Property
    <System.ComponentModel.Category("DeKlarit Data Provider Parameters")> _
Public Overridable Property ParameterlngSectionID() As Long
        Get
            Return DataGrid.ParameterlngSectionID
        End Get
        Set(ByVal Value As Long)
            DataGrid.ParameterlngSectionID = Value
        End Set
    End Property

    Private Sub avwQuoteCheckUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The designer never triggers a data load.
        If Me.DesignMode Then Exit Sub
        If Me.FillAtStartup Then
            Me.DataGrid.Fill()
        End If
    End Sub
    Sub Fill()
        Me.DataGrid.Fill()
    End Sub

    Private Sub avwQuoteCheckUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
    End Sub


    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' A CurrentRowIndex of -1 means there is no current row, so Nothing is returned
            ' instead of indexing the view.
            If DataGrid.CurrentRowIndex = -1 Then Return Nothing
            ' The grid's row position is taken as a DataView position, so index 3 returns the
            ' underlying DataRow of the view's fourth entry in the view's own sort order.
            Return Me.DataView.Item(DataGrid.CurrentRowIndex).Row
        End Get
    End Property


End Class
End Namespace
