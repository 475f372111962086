' Wraps an aQuoteMaterialsDataGrid in a user control that can be hosted as a CompositeUI smart
' part with its own title and description. Most public properties just forward to the inner grid,
' so the grid held by DataGrid is the shared state behind them. When the load handler runs outside
' the designer and FillAtStartup is True, it fills the grid. Otherwise callers set the fill
' options first and then call Fill themselves.
Imports System.ComponentModel
Imports Deklarit.Controls
Imports NetAdvantage.Controls

Namespace SmartParts
Public Class aQuoteMaterialsUserDataGrid
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

    ''' <summary>
    ''' Only the load handler reads this flag, so changing it after load has no effect until the
    ''' next load.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True

    Private m_Description As String = "Work with aQuoteMaterials"
    Private m_Title As String = "Work with aQuoteMaterials"

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Every pass-through property below reads through this reference, so assigning Nothing makes
    ''' them throw NullReferenceException.
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property DataGrid() As aQuoteMaterialsDataGrid
        Get
            Return Me.userControlDataGridaQuoteMaterials
        End Get
        Set(ByVal Value As aQuoteMaterialsDataGrid)
            Me.userControlDataGridaQuoteMaterials = Value
        End Set
    End Property
    <Description("True= Fill at Startup. False= Not Fill"), Category("Deklarit Work With "), DefaultValue(True)> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return Me.m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            Me.m_FillAtStartup = Value
        End Set
    End Property
    <Browsable(False), Category("Deklarit Work With ")> _
    Public Overridable ReadOnly Property DataView() As System.Data.DataView
        Get
            ' This is the inner grid's view, which CurrentDataRow indexes by the grid's current
            ' row position.
            Return Me.DataGrid.DataView
        End Get
    End Property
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
    ''' DefaultValue here only guides designer serialization and does not set the grid's page size.
    ''' </summary>
    <DefaultValue(60), Category("Deklarit Work With ")> _
    Public Overridable Property PageSize() As Integer
        Get
            Return Me.DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            Me.DataGrid.PageSize = Value
        End Set
    End Property
    ''' <summary>
    ''' The type converter lets the designer offer fill method names as a list, and the chosen
    ''' string goes straight to the grid.
    ''' </summary>
    <Category("Deklarit Work With "), TypeConverterAttribute(GetType(DeklaritDataGrid.FillMethodsConverter)), DefaultValue("Fill")> _
    Public Overridable Property FillMethod() As String
        Get
            Return Me.DataGrid.FillMethod
        End Get
        Set(ByVal Value As String)
            Me.DataGrid.FillMethod = Value
        End Set
    End Property
    ''' <summary>
    ''' These fill parameters are forwarded unchanged, and the grid decides when they apply.
    ''' </summary>
    <Category("Deklarit Work With ")> _
    Public Overridable Property FillByJobSectionIDJobSectionID() As Long
        Get
            Return Me.DataGrid.FillByJobSectionIDJobSectionID
        End Get
        Set(ByVal Value As Long)
            Me.DataGrid.FillByJobSectionIDJobSectionID = Value
        End Set
    End Property
    <Category("Deklarit Work With ")> _
    Public Overridable Property FillByPartIDPartID() As Long
        Get
            Return Me.DataGrid.FillByPartIDPartID
        End Get
        Set(ByVal Value As Long)
            Me.DataGrid.FillByPartIDPartID = Value
        End Set
    End Property


    Private Sub aQuoteMaterialsUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The DesignMode test stops the form designer from filling the grid while the control is
        ' being edited.
        If Not (Me.DesignMode) Then               
            If (Me.FillAtStartup) Then
                Me.DataGrid.Fill()    
            End If  
        End If
    End Sub
    ''' <summary>
    ''' Fills at once regardless of FillAtStartup, using whatever fill options the grid currently
    ''' holds.
    ''' </summary>
    Public Sub Fill()
        Me.DataGrid.Fill()
    End Sub

    Private Sub aQuoteMaterialsUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
    End Sub
    Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
        Get
            ' With CurrentRowIndex -1 there is no current row and Nothing is returned. With 3, the
            ' Row behind DataView(3) is returned.
            If (Me.DataGrid.CurrentRowIndex = -1) Then
                Return Nothing
            Else
                Return Me.DataView(Me.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property
    ''' <summary>
    ''' Title and Description are kept locally rather than on the grid, and both default to the same
    ''' text.
    ''' </summary>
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
End Class
End Namespace
