' Wraps an aProcessesDataGrid in a user control that can serve as a smart part. Its paging and
' fill settings pass straight through to the inner grid, and its own title and description strings
' answer ISmartPartInfo. When Load runs outside design mode and FillAtStartup is True, the grid
' fills once. Fill lets callers refill it later. Every pass-through property reads the grid
' through DataGrid, so the inner grid must be set before they are used.
Option Explicit On 
Option Strict On

Imports System.ComponentModel
Imports Deklarit.Controls
Imports Deklarit.Data
Imports Deklarit.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports NetAdvantage.Controls

Namespace SmartParts
Partial Public Class aProcessesUserDataGrid
    Inherits System.Windows.Forms.UserControl
    Implements ISmartPartInfo

#Region "Declarations"

    ''' <summary>
    ''' Read by the Load handler only, so changing it after Load has run has no effect until the
    ''' next Load.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True

    Private m_Description As String = "Work with aProcesses"

    Private m_Title As String = "Work with aProcesses"

#End Region

#Region "Properties"

    ''' <summary>
    ''' Setting this replaces the grid reference that DataView, FillByPage, PageSize, FillMethod and
    ''' Fill all read. It does not move any control on the form.
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property DataGrid() As aProcessesDataGrid
        Get
            Return userControlDataGridaProcesses
        End Get
        Set(ByVal Value As aProcessesDataGrid)
            userControlDataGridaProcesses = Value
        End Set
    End Property

    <System.ComponentModel.Description("True= Fill at Startup. False= Not Fill"), _
    Category("Deklarit Work With "), _
    DefaultValue(True)> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property

    ''' <summary>
    ''' The view of the inner grid's data. CurrentDataRow indexes it by the grid's current row
    ''' position.
    ''' </summary>
    <Browsable(False), _
    Category("Deklarit Work With ")> _
    Public Overridable ReadOnly Property DataView() As System.Data.DataView
        Get
            Return DataGrid.DataView
        End Get
    End Property

    ''' <summary>
    ''' The value is held by the inner grid, not by this control.
    ''' </summary>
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

    ''' <summary>
    ''' The converter offers the inner grid's fill method names at design time. The value is stored
    ''' on the grid, which Fill then uses.
    ''' </summary>
    <TypeConverter(GetType(DeklaritDataGrid.FillMethodsConverter)), _
    DefaultValue("Fill"), _
    Category("Deklarit Work With ")> _
    Public Overridable Property FillMethod() As String
        Get
            Return DataGrid.FillMethod
        End Get
        Set(ByVal Value As String)
            DataGrid.FillMethod = Value
        End Set
    End Property

#End Region

#Region "Constructors"

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#End Region

#Region "Methods"

    ''' <summary>
    ''' In design mode no grid method is called, even if FillAtStartup is True.
    ''' </summary>
    Private Sub aProcessesUserDataGrid_Load(ByVal sender As _
            System.Object, ByVal e As System.EventArgs)

        'If the control is in design mode
        '(not running), don't call any methods on the grid programmatically
        If Not Me.DesignMode Then

            If FillAtStartup Then
                'Fill the grid
                DataGrid.Fill()
            End If

        End If

    End Sub

    Public Sub Fill()
        DataGrid.Fill()
    End Sub

    Private Sub aProcessesUserDataGrid_InitializeRow(ByVal sender As _
            System.Object, ByVal e As Infragistics.Win.UltraWinGrid. _
            InitializeRowEventArgs)


    End Sub


#Region "Properties smartPart"

    ''' <summary>
    ''' A current row index of -1 means no row is current and gives Nothing. Otherwise, for example
    ''' index 2, it returns the third row of the DataView in view order.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            If DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return Me.DataView(DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property
#End Region

#End Region

#Region "ISmartPartInfo Implementation"

    ''' <summary>
    ''' Starts as the same text as Title. Each property can be set on its own afterwards.
    ''' </summary>
    Public Property Description() _
            As System.String Implements _
            ISmartPartInfo.Description
        Get
            Return m_Description
        End Get
        Set(ByVal Value As System.String)
            m_Description = Value
        End Set
    End Property

    Public Property Title() As System.String Implements ISmartPartInfo.Title
        Get
            Return m_Title
        End Get
        Set(ByVal Value As System.String)
            m_Title = Value
        End Set
    End Property

#End Region

End Class

End Namespace
