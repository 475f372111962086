' Wraps a Controls.xDepartmentDataGrid in a user control that can be shown as a smart part. It
' exposes the grid's paging and fill settings as designer properties and supplies its own title
' and description through ISmartPartInfo. Most properties read and write straight through to the
' inner grid and keep no state here. Only FillAtStartup, Title and Description are stored in
' fields. Filling happens on load, when FillAtStartup is set and the control is not in design
' mode, or when a caller invokes Fill.
Imports System.ComponentModel
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.BuilderStrategies
Imports Deklarit.Practices.CompositeUI.EventHandlers
Imports Deklarit.Practices.CompositeUI.Resources
Imports Deklarit.Practices.CompositeUI.Services
Imports Infragistics.Win.UltraWinGrid

Namespace SmartParts
Partial Public Class xDepartmentUserDataGrid
    Inherits System.Windows.Forms.UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub
    ''' <summary>
    ''' Returns the grid instance that DataView, FillByPage, PageSize and FillMethod all forward to,
    ''' so replacing it changes the target of every one of them.
    ''' </summary>
    <Browsable(False)> _
    Overridable Property DataGrid() As Controls.xDepartmentDataGrid
        Get
            Return userControlDataGridxDepartment
        End Get
        Set(ByVal Value As Controls.xDepartmentDataGrid)
            userControlDataGridxDepartment = Value
        End Set
    End Property

    ''' <summary>
    ''' Only stored here and read by the load handler to decide whether to fill automatically. The
    ''' DefaultValue of True matches the field initializer, so the designer treats True as
    ''' unchanged.
    ''' </summary>
    <Category("Deklarit Work With "), System.ComponentModel.Description("True= Fill at Startup. False= Not Fill"), DefaultValue(True)> _
    Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property

    <Category("Deklarit Work With "), Browsable(False)> _
    Overridable ReadOnly Property DataView() As DataView
        Get
            Return DataGrid.DataView
        End Get
    End Property

    <Category("Deklarit Work With "), DefaultValue(True)> _
    Overridable Property FillByPage() As Boolean
        Get
            Return DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            DataGrid.FillByPage = Value
        End Set
    End Property

    <Category("Deklarit Work With "), DefaultValue(60)> _
   Overridable Property PageSize() As Integer
        Get
            Return DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            DataGrid.PageSize = Value
        End Set
    End Property

    ''' <summary>
    ''' The TypeConverter offers the grid's fill method names in the property grid, and the chosen
    ''' string is handed to the grid as is.
    ''' </summary>
    <Category("Deklarit Work With "), DefaultValue("Fill"), TypeConverter(GetType(Deklarit.Controls.DeklaritDataGrid.FillMethodsConverter))> _
    Overridable Property FillMethod() As String
        Get
            Return DataGrid.FillMethod
        End Get
        Set(ByVal Value As String)
            DataGrid.FillMethod = Value
        End Set
    End Property

    Private m_FillAtStartup As Boolean = True
    Private m_Description As String = "Work with xDepartment"
    Private m_Title As String = "Work with xDepartment"

    Private Sub xDepartmentUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The DesignMode check keeps the control from loading data while it sits on a designer
        ' surface.
        If Not DesignMode Then
            If FillAtStartup Then DataGrid.Fill()
        End If
    End Sub

    Public Sub Fill()
        DataGrid.Fill()
    End Sub

    Private Sub xDepartmentUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As InitializeRowEventArgs)

    End Sub

    ''' <summary>
    ''' -1 is the grid's marker for no current row and yields Nothing. Any other index is a position
    ''' in DataView, so index 2 in a sorted view means the third row as shown, and .Row returns the
    ''' underlying DataRow rather than the DataRowView.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            If DataGrid.CurrentRowIndex = -1 Then Return Nothing
            Return DataView.Item(DataGrid.CurrentRowIndex).Row
        End Get
    End Property

    Public Overloads Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
        Get
            Return m_Description
        End Get
        Set(ByVal Value As String)
            m_Description = Value
        End Set
    End Property

    Public Overloads Property Title() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Title
        Get
            Return m_Title
        End Get
        Set(ByVal Value As String)
            m_Title = Value
        End Set
    End Property


End Class
End Namespace
