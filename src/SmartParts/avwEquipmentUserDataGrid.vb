' A Windows Forms user control that wraps an equipment data grid and reports a title and
' description to Composite UI through ISmartPartInfo. Apart from FillAtStartup, Title and
' Description, its public properties hold no state of their own and read or write the inner grid.
' The load handler fills the grid once at startup, and the public Fill method refills it on
' demand.
Imports System.ComponentModel
Namespace SmartParts

Partial Public Class avwEquipmentUserDataGrid
    Inherits System.Windows.Forms.UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#Region "Attributes"
    ''' <summary>
    ''' Starts as True to match the DefaultValue(True) attribute on FillAtStartup, so the designer
    ''' does not write the default into the form code.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True
#End Region

#Region "Properties"

    ''' <summary>
    ''' Returns the inner grid field. Assigning a new grid replaces that field, and every forwarding
    ''' property below then acts on the new grid.
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property DataGrid() As Controls.avwEquipmentDataGrid
        Get
            DataGrid = Me.userControlDataGridavwEquipment
        End Get
        Set(ByVal Value As Controls.avwEquipmentDataGrid)
            Me.userControlDataGridavwEquipment = Value
        End Set
    End Property
    <Description("True= Fill at Startup. False= Not Fill"), _
     Category("Deklarit Work With "), _
     DefaultValue(True)> _
    Public Overridable Property FillAtStartup() As Boolean

        Get
            FillAtStartup = m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property
    ''' <summary>
    ''' The same view that CurrentDataRow indexes into, so it reflects the grid's current contents.
    ''' </summary>
    <Browsable(False), _
     Category("Deklarit Work With ")> _
    Public Overridable ReadOnly Property [DataView]() As DataView
        Get
            [DataView] = DataGrid.DataView
        End Get
    End Property
    ''' <summary>
    ''' FillByPage and PageSize are stored only on the inner grid; their DefaultValue attributes
    ''' affect designer serialization and nothing else.
    ''' </summary>
    <DefaultValue(True), _
     Category("Deklarit Work With ")> _
    Public Overridable Property FillByPage() As Boolean
        Get
            FillByPage = DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            DataGrid.FillByPage = Value
        End Set
    End Property
    <Category("Deklarit Work With "), _
     DefaultValue(60)> _
    Public Overridable Property PageSize() As Integer
        Get
            PageSize = Me.DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            Me.DataGrid.PageSize = Value
        End Set
    End Property


    ''' <summary>
    ''' The parameter properties pass straight through to the grid's properties of the same name, so
    ''' replacing DataGrid discards their values.
    ''' </summary>
    <CategoryAttribute("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterstrCode() As String
        Get
            ParameterstrCode = DataGrid.ParameterstrCode
        End Get
        Set(ByVal Value As String)
            DataGrid.ParameterstrCode = Value
        End Set
    End Property

    <CategoryAttribute("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterstrDescription() As String
        Get
            ParameterstrDescription = DataGrid.ParameterstrDescription
        End Get
        Set(ByVal Value As String)
            DataGrid.ParameterstrDescription = Value
        End Set
    End Property

    <CategoryAttribute("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterblnIsActive() As Boolean
        Get
            ParameterblnIsActive = DataGrid.ParameterblnIsActive
        End Get
        Set(ByVal Value As Boolean)
            DataGrid.ParameterblnIsActive = Value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Skipped in design mode so that the designer does not fill the grid, and skipped at run time
    ''' when FillAtStartup is False.
    ''' </summary>
    Private Sub avwEquipmentUserDataGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not Me.DesignMode Then
            If FillAtStartup Then
                DataGrid.Fill()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Lets a caller fill the grid later, for example when FillAtStartup is False.
    ''' </summary>
    Public Sub Fill()
        DataGrid.Fill()
    End Sub

    Private Sub avwEquipmentUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

    End Sub

    ''' <summary>
    ''' A current index of -1 yields Nothing. Any other index is used as a position in the DataView,
    ''' so an index of 2 returns the row behind the view's third item.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            If DataGrid.CurrentRowIndex = -1 Then
                CurrentDataRow = Nothing
            Else
                CurrentDataRow = Me.DataView.Item(DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property

#Region " SmartPart Info "

    ''' <summary>
    ''' Title and Description both start as "Work with avwEquipment" until a caller sets them.
    ''' </summary>
    Private m_Description As String = "Work with avwEquipment"
    Public Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
        Get
            Return m_Description
        End Get
        Set(ByVal Value As String)
            m_Description = Value
        End Set
    End Property

    Private m_Title As String = "Work with avwEquipment"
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
