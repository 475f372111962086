' A user control that wraps an sCompaniesDataGrid and presents it as a CompositeUI smart part,
' whose Title and Description are kept in fields on this control. Paging, page size, the two data
' provider parameters and the DataView are not stored here; their properties read and write the
' inner grid directly, so the grid holds that state. When not in the designer,
' sCompaniesUserDataGrid_Load fills the grid only if FillAtStartup is true. Otherwise the grid
' stays empty until a caller invokes Fill.
#Region " Option Statements "

Option Strict On
Option Explicit On

#End Region

#Region " Imports "

Imports System.ComponentModel
Imports System.Data
Imports System.Drawing
Imports System.Windows.Forms


Imports DeKlarit.Service
Imports DeKlarit.Business
Imports DeKlarit.Resources
Imports DeKlarit.Win.Helper
Imports NetAdvantage.Library
Imports NetAdvantage.Controls

#End Region

Namespace SmartParts
Partial Public Class sCompaniesUserDataGrid
    Inherits System.Windows.Forms.UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

#Region "Private Members"

    ''' <summary>
    ''' Read only by the load handler, so changing it after load has no effect on the startup fill.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True
    Private m_Description As String = "Work with sCompanies"
    Private m_Title As String = "Work with sCompanies"
#End Region

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region "Public Properties"
    ''' <summary>
    ''' Every pass-through property below goes through this grid, so replacing it redirects them all
    ''' to the new instance.
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property [DataGrid]() As NetAdvantage.Controls.sCompaniesDataGrid
        Get
            Return Me.userControlDataGridsCompanies
        End Get
        Set(ByVal value As NetAdvantage.Controls.sCompaniesDataGrid)
            Me.userControlDataGridsCompanies = value
        End Set
    End Property

    <Category("Deklarit Work With "), _
    Description("True= Fill at Startup. False= Not Fill"), _
    DefaultValue(True)> _
    Public Overridable Property [FillAtStartup]() As Boolean
        Get
            Return Me.m_FillAtStartup
        End Get
        Set(ByVal value As Boolean)
            m_FillAtStartup = value
        End Set
    End Property

    <Browsable(False), Category("Deklarit Work With ")> _
    Public Overridable ReadOnly Property [DataView]() As DataView
        Get
            ' Taken live from the inner grid each time; CurrentDataRow indexes into this view, not
            ' into the underlying table.
            Return Me.DataGrid.DataView
        End Get
    End Property
    <DefaultValue(True), Category("Deklarit Work With ")> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return Me.DataGrid.FillByPage
        End Get
        Set(ByVal value As Boolean)
            Me.DataGrid.FillByPage = value
        End Set
    End Property

    <Category("Deklarit Work With "), DefaultValue(60)> _
    Public Overridable Property PageSize() As Integer
        Get
            Return Me.DataGrid.PageSize
        End Get
        Set(ByVal value As Integer)
            Me.DataGrid.PageSize = value
        End Set
    End Property

    ''' <summary>
    ''' The value is held on the inner grid rather than on this control, so it matches whatever the
    ''' grid currently has.
    ''' </summary>
    <Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterstrCode() As System.String
        Get
            Return Me.DataGrid.ParameterstrCode
        End Get
        Set(ByVal value As System.String)
            Me.DataGrid.ParameterstrCode = value
        End Set
    End Property
    <Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterstrName() As System.String
        Get
            Return Me.DataGrid.ParameterstrName
        End Get
        Set(ByVal value As System.String)
            Me.DataGrid.ParameterstrName = value
        End Set
    End Property

#End Region

    Private Sub sCompaniesUserDataGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Skipping the fill at design time keeps the form designer from running a data fill when
        ' the control is hosted.
        If Not Me.DesignMode Then
            If Me.FillAtStartup Then
                Me.DataGrid.Fill()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Needed when FillAtStartup is false, and can be called again to refill the grid.
    ''' </summary>
    Public Sub Fill()
        Me.DataGrid.Fill()

    End Sub

    Private Sub sCompaniesUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

    End Sub

#Region "Helper Methods"
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' A current index of -1 means no row is selected, so Nothing is returned instead of
            ' indexing out of range. For example, index 2 returns the row behind the third entry
            ' in the view's sorted and filtered order.
            If Me.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return Me.DataView(Me.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property

#End Region

#Region "ISmartPartInfo"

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
