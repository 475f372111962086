' A Windows Forms user control that wraps a department data grid and presents it to the Composite
' UI shell as a smart part with a title and description. Its paging and filter properties keep no
' state of their own and pass straight through to the inner grid. At runtime the Load handler
' fills the grid when FillAtStartup is true, and Fill lets callers fill it later on demand.
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports System.ComponentModel

Namespace SmartParts

Partial Public Class vwDepartmentUserDataGrid
    Inherits System.Windows.Forms.UserControl
    Implements ISmartPartInfo

    ''' <summary>
    ''' Only the Load handler reads this flag. Setting it to False leaves the grid empty until Fill
    ''' is called.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True
    ''' <summary>
    ''' This is the default the shell sees through ISmartPartInfo until a caller assigns a new
    ''' value.
    ''' </summary>
    Private m_Description As String = "Work with vwDepartment"
    Private m_Title As String = "Work with vwDepartment"

    Public Sub New()
        MyBase.New()

        InitializeComponent()
    End Sub

#Region "Controls properties"
    ''' <summary>
    ''' The setter replaces the grid that every forwarding property below uses, so assigning Nothing
    ''' makes those properties throw NullReferenceException.
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property DataGrid() As NetAdvantage.Controls.vwDepartmentDataGrid
        Get
            Return userControlDataGridvwDepartment
        End Get
        Set(ByVal Value As NetAdvantage.Controls.vwDepartmentDataGrid)
            userControlDataGridvwDepartment = Value
        End Set
    End Property

    <Category("Deklarit Work With "), DefaultValue(True), System.ComponentModel.Description("True= Fill at Startup. False= Not Fill")> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property
    ''' <summary>
    ''' The view is read from the grid on each access and is never cached here.
    ''' </summary>
    <Browsable(False), Category("Deklarit Work With ")> _
    Public Overridable ReadOnly Property DataView() As System.Data.DataView
        Get
            Return Me.DataGrid.DataView
        End Get
    End Property
    ''' <summary>
    ''' The value is stored on the grid. DefaultValue only affects designer serialization and reset;
    ''' it does not set the grid.
    ''' </summary>
    <Category("Deklarit Work With "), DefaultValue(True)> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return Me.DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            Me.DataGrid.FillByPage = Value
        End Set
    End Property
    ''' <summary>
    ''' The page size is held by the grid. Its DefaultValue of 60 is a designer hint only.
    ''' </summary>
    <Category("Deklarit Work With "), DefaultValue(60)> _
    Public Overridable Property PageSize() As Integer
        Get
            Return Me.DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            Me.DataGrid.PageSize = Value
        End Set
    End Property

    ''' <summary>
    ''' The filter parameters are stored on the grid instance, so swapping DataGrid discards them.
    ''' </summary>
    <Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterstrCode() As String
        Get
            Return Me.DataGrid.ParameterstrCode
        End Get
        Set(ByVal Value As String)
            Me.DataGrid.ParameterstrCode = Value
        End Set
    End Property
    <Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterstrName() As String
        Get
            Return Me.DataGrid.ParameterstrName
        End Get
        Set(ByVal Value As String)
            Me.DataGrid.ParameterstrName = Value
        End Set
    End Property
    <Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterblnIsActive() As Boolean
        Get
            Return Me.DataGrid.ParameterblnIsActive
        End Get
        Set(ByVal Value As Boolean)
            Me.DataGrid.ParameterblnIsActive = Value
        End Set
    End Property
#End Region

    Private Sub vwDepartmentUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)

        ' The DesignMode check stops the designer from loading data while the control is being
        ' edited.
        If Not Me.DesignMode Then

            If Me.FillAtStartup Then
                Me.DataGrid.Fill()
            End If

        End If
    End Sub


    Public Sub Fill()
        Me.DataGrid.Fill()
    End Sub

    Private Sub vwDepartmentUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

    End Sub


    ''' <summary>
    ''' CurrentRowIndex is looked up in DataView order, so it follows the view's sort and filter.
    ''' For example, index 2 returns the third row as the view shows it, not the table's third row.
    ''' An index of -1 means there is no current row and yields Nothing.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
        Get
            If Me.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return Me.DataView.Item(Me.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property


#Region "ISmartPartInfo Members"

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
