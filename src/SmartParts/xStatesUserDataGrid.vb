' Wraps an xStatesDataGrid as a work-with smart part and fills it when it loads. The grid's fill
' and paging settings are exposed as designer properties that read and write straight through to
' the grid. Title and Description come from ISmartPartInfo, which lets the hosting workspace
' caption the part.
Imports System.ComponentModel
Imports DeKlaritLibrary
Imports Deklarit.Controls.DeklaritDataGrid
Imports SteelManufacturingSystemBusinessFramework
Imports System.Data.SqlClient
Imports Infragistics.Shared
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Deklarit.Win
Imports NetAdvantage.Controls
Imports Microsoft.Practices.CompositeUI.SmartParts

Namespace SmartParts
Public Class xStatesUserDataGrid
    Inherits System.Windows.Forms.UserControl
    Implements ISmartPartInfo
    Private m_FillAtStartup As Boolean = True
    Private m_Description As String = "Work with xStates"
    Private m_Title As String = "Work with xStates"


    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The DesignMode check keeps the designer from running a fill; FillAtStartup lets a host delay
    ''' loading until Fill is called.
    ''' </summary>
    Private Sub xStatesUserDataGrid_Load(ByVal sender As Object, ByVal e As EventArgs)
        If Not Me.DesignMode Then
            If FillAtStartup Then
                DataGrid.Fill()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The paging, fill and view properties all forward to this grid, so replacing it changes what
    ''' they affect.
    ''' </summary>
    <Browsable(False)> _
    Overridable Property DataGrid() As xStatesDataGrid
        Get
            Return userControlDataGridxStates
        End Get
        Set(ByVal Value As xStatesDataGrid)
            userControlDataGridxStates = Value
        End Set
    End Property


    <DefaultValue(True), _
    Category("Deklarit Work With "), _
    System.ComponentModel.Description("True= Fill at Startup. False= Not Fill")> _
    Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property

    <Browsable(False), _
    Category("Deklarit Work With ")> _
    Overridable ReadOnly Property DataView() As DataView
        Get
            Return DataGrid.DataView()
        End Get
    End Property

    ''' <summary>
    ''' DefaultValue only steers designer serialization; the real value is stored on the grid.
    ''' </summary>
    <DefaultValue(True)> _
    <Category("Deklarit Work With ")> _
    Overridable Property FillByPage() As Boolean
        Get
            Return DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            DataGrid.FillByPage = Value
        End Set
    End Property

    <DefaultValue(60)> _
    <Category("Deklarit Work With ")> _
    Overridable Property PageSize() As Integer
        Get
            Return DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            DataGrid.PageSize = Value
        End Set
    End Property

    ''' <summary>
    ''' The type converter gives the designer a list of fill methods to choose from instead of free
    ''' text.
    ''' </summary>
    <Category("Deklarit Work With ")> _
    <DefaultValue("Fill")> _
    <TypeConverter(GetType(FillMethodsConverter))> _
    Overridable Property FillMethod() As String
        Get
            Return DataGrid.FillMethod
        End Get
        Set(ByVal Value As String)
            DataGrid.FillMethod = Value
        End Set
    End Property

    Public Sub Fill()
        DataGrid.Fill()
    End Sub
    Private Sub xStatesUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

    End Sub

    ''' <summary>
    ''' A CurrentRowIndex of -1 means no row is selected and gives Nothing. Otherwise the index is
    ''' read through DataView, so sorting and filtering apply: index 2 gives the third row as
    ''' currently shown.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            If DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return DataView.Item(DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property

#Region "ISmartPartInfo Members"

    ''' <summary>
    ''' Both Description and Title start as "Work with xStates" and can be changed by the host.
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
