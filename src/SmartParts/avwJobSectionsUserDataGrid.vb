' A user control that wraps an avwJobSectionsDataGrid and passes its paging, parameter, fill and
' data view members through as its own, so a host configures the inner grid only through this
' control. It also gives the composite UI shell a title and description through ISmartPartInfo.
' The load handler fills the grid when FillAtStartup is true; otherwise the host calls Fill
' itself, usually after setting ParameterlngJobID.
Imports System.ComponentModel
Imports DeKlarit.Helper.Sorting
Imports DeKlarit.Helper.Grid
Imports DeKlarit.Helper.Window
Imports DeKlarit.Resources.Common
Imports NetAdvantage.SmartParts.Base
Imports DeKlarit.Resources
Imports DeKlarit.Data.Provider
Imports System.Windows.Forms

Namespace SmartParts
Partial Public Class avwJobSectionsUserDataGrid
    Inherits System.Windows.Forms.UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

    ''' <summary>
    ''' Read only by the load handler, so it must be set before the control loads; if it is False,
    ''' the grid stays empty until Fill is called.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True


    Private m_Description As String = "Work with avwJobSections"
    Private m_Title As String = "Work with avwJobSections"


    Sub New()
        MyBase.New()
        InitializeComponent()


    End Sub


    'Used to keep compatibility with older versions
    <Browsable(False)> _
    Public Overridable Property DataGrid() As NetAdvantage.Controls.avwJobSectionsDataGrid
        Get
            Return userControlDataGridavwJobSections
        End Get
        Set(ByVal Value As NetAdvantage.Controls.avwJobSectionsDataGrid)
            ' Every pass-through property below reads DataGrid, so assigning another grid here
            ' redirects all of them to it.
            userControlDataGridavwJobSections = Value
        End Set
    End Property

    <Category("Deklarit Work With "), _
    Description("True= Fill at Startup. False= Not Fill"), _
    DefaultValue(True)> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property

    <Category("Deklarit Work With "), _
    Browsable(False)> _
    Public Overridable ReadOnly Property DataView() As DataView
        Get
            ' Holds no copy of its own: this is the inner grid's current view, which
            ' CurrentDataRow indexes into.
            Return DataGrid.DataView
        End Get
    End Property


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

#Region "Parameters"

#Region "Property lngJobID"

    <Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterlngJobID() As Long
        Get
            ' The value is stored only on the inner grid, so replacing DataGrid loses it.
            Return DataGrid.ParameterlngJobID
        End Get
        Set(ByVal Value As Long)
            DataGrid.ParameterlngJobID = Value
        End Set
    End Property

#End Region

#End Region


    Private Sub avwJobSectionsUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Skips filling while the control is hosted in the forms designer, so no data access
        ' happens at design time.
        If Not Me.DesignMode Then
            If FillAtStartup Then
                DataGrid.Fill()
            End If
        End If

    End Sub

    Public Sub Fill()
        DataGrid.Fill()
    End Sub


    Private Sub avwJobSectionsUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
    End Sub

    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' A value of -1 means no row is selected, and callers then get Nothing instead of an
            ' exception.
            If DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            End If
            ' The index is applied to the view, so it follows the view's order. With index 2, this
            ' returns the third row as sorted or filtered, which may not be the table's third row.
            Return Me.DataView(DataGrid.CurrentRowIndex).Row
        End Get
    End Property

#Region "ISmartPartInfo Members"

    ''' <summary>
    ''' Backed by m_Description, which starts as "Work with avwJobSections" until a host sets it.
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
