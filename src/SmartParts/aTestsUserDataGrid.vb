' Wraps a typed grid and exposes its fill and paging settings as designer properties, along with a
' title and description for the composite UI smart-part framework. Most properties pass straight
' through to the grid held in DataGrid, so that grid must be assigned before they are read.
' FillAtStartup and the two text fields are kept locally. On Load, outside the designer, the grid
' fills once when FillAtStartup is True, and Fill lets a host reload later with whatever settings
' are current.
Namespace SmartParts

Public Class aTestsUserDataGrid
    Inherits System.Windows.Forms.UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

#Region " Component designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

#Region "Properties"

    ''' <summary>
    ''' Defaults to True, so the grid queries as soon as the control loads unless the host turns
    ''' this off first.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True
    Private m_Description As String = "Work with aTests"
    Private m_Title As String = "Work with aTests"

    ''' <summary>
    ''' Hidden from the property window. This grid is the single store behind FillByPage, PageSize,
    ''' FillMethod, the TestTypeID parameter and DataView, so assigning another grid redirects all
    ''' of them.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public Overridable Property DataGrid() As NetAdvantage.Controls.aTestsDataGrid
        Get
            Return userControlDataGridaTests
        End Get
        Set(ByVal Value As NetAdvantage.Controls.aTestsDataGrid)
            userControlDataGridaTests = Value
        End Set
    End Property

    <System.ComponentModel.Category("Deklarit Work With "), _
    System.ComponentModel.Description("True= Fill at Startup. False= Not Fill"), _
    System.ComponentModel.DefaultValue(True)> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property

    <System.ComponentModel.Browsable(False), System.ComponentModel.Category("Deklarit Work With ")> _
    Public Overridable ReadOnly Property DataView() As System.Data.DataView
        Get
            Return DataGrid.DataView
        End Get
    End Property

    ''' <summary>
    ''' DefaultValue only tells the designer which value it need not serialize. The live value is
    ''' whatever the grid currently holds.
    ''' </summary>
    <System.ComponentModel.Category("Deklarit Work With "), System.ComponentModel.DefaultValue(True)> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            DataGrid.FillByPage = Value
        End Set
    End Property

    <System.ComponentModel.Category("Deklarit Work With "), System.ComponentModel.DefaultValue(60)> _
    Public Overridable Property PageSize() As Integer
        Get
            Return DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            DataGrid.PageSize = Value
        End Set
    End Property

    ''' <summary>
    ''' The type converter supplies the designer's list of fill method names. The chosen name
    ''' decides which query Fill runs, for example "Fill" or "FillByTestTypeID".
    ''' </summary>
    <System.ComponentModel.Category("Deklarit Work With "), _
    System.ComponentModel.DefaultValue("Fill"), _
    System.ComponentModel.TypeConverter(GetType(Deklarit.Controls.DeklaritDataGrid.FillMethodsConverter))> _
    Public Overridable Property FillMethod() As String
        Get
            Return DataGrid.FillMethod
        End Get
        Set(ByVal Value As String)
            DataGrid.FillMethod = Value
        End Set
    End Property

    ''' <summary>
    ''' Parameter read when FillMethod is "FillByTestTypeID". It has to be set before Fill is called
    ''' for that query to use it.
    ''' </summary>
    <System.ComponentModel.Category("Deklarit Work With ")> _
    Public Overridable Property FillByTestTypeIDTestTypeID() As Long
        Get
            Return DataGrid.FillByTestTypeIDTestTypeID
        End Get
        Set(ByVal Value As Long)
            DataGrid.FillByTestTypeIDTestTypeID = Value
        End Set
    End Property

#End Region

    Private Sub aTestsUserDataGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The DesignMode check keeps the designer from running a query when the control is dropped
        ' on a form.
        If Not Me.DesignMode Then
            If FillAtStartup Then
                DataGrid.Fill()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs the grid's fill with the FillMethod and parameters set at the time of the call.
    ''' </summary>
    Public Sub Fill()
        DataGrid.Fill()
    End Sub

    Private Sub aTestsUserDataGrid_InitializeRow(ByVal sender As Object, _
                             ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

    End Sub

    ''' <summary>
    ''' Maps the grid's current position to its DataRow.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
        Get
            ' -1 means the grid has no current row. Callers get Nothing and must check for it.
            If DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                ' The index is applied to DataView rather than to the table, so the row returned
                ' is the one at that position in the view.
                Return DataView(DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property

#Region "Interface ISmartPartInfo "

    ''' <summary>
    ''' Both ISmartPartInfo texts are plain stored strings that start as "Work with aTests".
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
