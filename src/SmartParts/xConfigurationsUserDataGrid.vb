Imports System.ComponentModel
Imports Infragistics.Win.UltraWinGrid

Namespace SmartParts
''' <summary>
''' Wraps the generated xConfigurations grid, exposes its fill settings as designer properties, and
''' supplies its own title and description through ISmartPartInfo.
''' </summary>
Public Class xConfigurationsUserDataGrid
    Inherits System.Windows.Forms.UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

    ''' <summary>
    ''' Keep this initial value equal to the DefaultValue(True) below, or the designer will misjudge
    ''' which values it needs to serialize.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True
    ''' <summary>
    ''' Title and description start with the same text. The ISmartPartInfo properties at the end of
    ''' the class return them unchanged, and only their setters change them.
    ''' </summary>
    Private m_Description As String = "Work with xConfigurations"
    Private m_Title As String = "Work with xConfigurations"

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Every pass-through property and Fill below reach the inner grid through this property, so
    ''' assigning another grid sends all of them to it. It is hidden from the property browser.
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property DataGrid() As NetAdvantage.Controls.xConfigurationsDataGrid
        Get
            Return userControlDataGridxConfigurations
        End Get
        Set(ByVal Value As NetAdvantage.Controls.xConfigurationsDataGrid)
            userControlDataGridxConfigurations = Value
        End Set
    End Property

#Region "DataGrid Custom Properties"

    <Category("Deklarit Work With "), Description("True= Fill at Startup. False= Not Fill"), DefaultValue(True)> _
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
            ' This is read from the inner grid on every access, and CurrentDataRow indexes into it
            ' with the grid's current row index.
            Return DataGrid.DataView
        End Get
    End Property

    <Category("Deklarit Work With "), DefaultValue(True)> _
    Public Overridable Property FillByPage() As Boolean
        Get
            ' FillByPage, PageSize and FillMethod hold no value in this control. Reads and writes
            ' go straight to the inner grid, and the DefaultValue attributes only tell the
            ' designer which values need no serialization.
            Return DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            DataGrid.FillByPage = Value
        End Set
    End Property

    <Category("Deklarit Work With "), DefaultValue(60)> _
    Public Overridable Property PageSize() As Integer
        Get
            Return DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            DataGrid.PageSize = Value
        End Set
    End Property

    ''' <summary>
    ''' The type converter supplies the choices shown in the property grid. The chosen name is kept
    ''' only on the inner grid, and the work-with view overwrites it with "Fill" before each load.
    ''' </summary>
    <Category("Deklarit Work With "), DefaultValue("Fill"), TypeConverterAttribute(GetType(Deklarit.Controls.DeklaritDataGrid.FillMethodsConverter))> _
    Public Overridable Property FillMethod() As String
        Get
            Return DataGrid.FillMethod
        End Get
        Set(ByVal Value As String)
            DataGrid.FillMethod = Value
        End Set
    End Property

#End Region

    Private Sub xConfigurationsUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' No data is fetched while the control is open in the Visual Studio designer.
        If Not Me.DesignMode Then
            ' FillAtStartup is checked only during Load, so changing it afterwards neither fetches
            ' nor clears rows; callers then use Fill.
            If FillAtStartup Then
                DataGrid.Fill()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Callers can set FillByPage, PageSize or FillMethod first, because this only forwards to the
    ''' inner grid's Fill.
    ''' </summary>
    Public Sub Fill()
        DataGrid.Fill()
    End Sub

    Private Sub xConfigurationsUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

    End Sub

    Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
        Get
            ' A CurrentRowIndex of -1 means no row is current, so callers get Nothing rather than
            ' an index error.
            If DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                ' For example, a CurrentRowIndex of 2 returns DataView(2).Row, which is the third
                ' row in the view's order.
                Return DataView(DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property

    ''' <summary>
    ''' Description and Title keep whatever is assigned, including Nothing, and return it to whoever
    ''' queries ISmartPartInfo.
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

End Class
End Namespace
