' A Windows Forms user control that hosts an avwVariationSummaryGetIDDataGrid and re-exposes the
' grid's paging and data provider parameters as designer-visible properties. Except for
' Description and Title, every property reads or writes the hosted grid directly, so the grid
' holds that state. When the load handler runs outside the designer, it fills the grid if
' FillAtStartup is True. Title and Description implement ISmartPartInfo, which supplies the text a
' CompositeUI host shows for this control.
Option Strict On
Option Explicit On 

Imports Microsoft.VisualBasic
Imports System
Imports System.ComponentModel
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win


Imports Microsoft.Practices.CompositeUI.SmartParts
Imports Microsoft.Practices.CompositeUI

Namespace SmartParts
    Partial Public Class avwVariationSummaryGetIDUserDataGrid
        Implements ISmartPartInfo

#Region "Constructors"

        ''' <summary>
        ''' InitializeComponent creates the designer-declared controls, including the hosted grid,
        ''' so any property that forwards to DataGrid needs this to have run first.
        ''' </summary>
        Public Sub New()
            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()

        End Sub

#End Region

#Region "Variables"

        ''' <summary>
        ''' Starts True to match the DefaultValue(True) on FillAtStartup, so the designer serializes
        ''' the property only when it is turned off.
        ''' </summary>
        Private m_FillAtStartup As Boolean = True

#End Region

#Region "Properties"

        '' Data Grid
        <Browsable(False)> _
        Public Overridable Property DataGrid() As NetAdvantage.Controls.avwVariationSummaryGetIDDataGrid
            Get
                Return Me.userControlDataGridavwVariationSummaryGetID
            End Get
            Set(ByVal value As NetAdvantage.Controls.avwVariationSummaryGetIDDataGrid)
                ' Replacing the grid redirects every forwarding property, including DataView and
                ' the parameters, to the new instance.
                Me.userControlDataGridavwVariationSummaryGetID = value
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
                Return Me.DataGrid.DataView
            End Get
        End Property

        '' Fill Parameters
        <Category("Deklarit Work With "), DefaultValue(True)> _
        Public Overridable Property FillByPage() As Boolean
            Get
                ' No local copy is kept, so FillByPage, PageSize and the parameters always reflect
                ' the grid's current values.
                Return Me.DataGrid.FillByPage
            End Get
            Set(ByVal Value As Boolean)
                Me.DataGrid.FillByPage = Value
            End Set
        End Property

        ''' <summary>
        ''' DefaultValue(60) only tells the designer which value not to serialize, while the
        ''' starting value is whatever the grid itself holds.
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

        '' Data Provider Parameters
        <Category("DeKlarit Data Provider Parameters")> _
        Public Overridable Property ParameterlngJobID() As Long
            Get
                Return Me.DataGrid.ParameterlngJobID
            End Get
            Set(ByVal Value As Long)
                ' Setting a parameter only changes the grid's value and does not refill, so call
                ' Fill afterwards to load rows for the new value.
                Me.DataGrid.ParameterlngJobID = Value
            End Set
        End Property

        <Category("DeKlarit Data Provider Parameters")> _
        Public Overridable Property ParameterlngTypeID() As Long
            Get
                Return Me.DataGrid.ParameterlngTypeID
            End Get
            Set(ByVal Value As Long)
                Me.DataGrid.ParameterlngTypeID = Value
            End Set
        End Property

        <Category("DeKlarit Data Provider Parameters")> _
        Public Overridable Property ParameterlintVarNumber() As Integer
            Get
                Return Me.DataGrid.ParameterlintVarNumber
            End Get
            Set(ByVal Value As Integer)
                Me.DataGrid.ParameterlintVarNumber = Value
            End Set
        End Property

#End Region

#Region "Load Event"

        Private Sub avwVariationSummaryGetIDUserDataGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
            ' The DesignMode guard keeps the control from filling while it is open in the
            ' designer.
            If Not Me.DesignMode Then
                If Me.FillAtStartup Then
                    Me.DataGrid.Fill()
                End If
            End If
        End Sub

#End Region

#Region "Methods"

        ''' <summary>
        ''' Lets a caller fill on demand, for example after setting FillAtStartup to False and then
        ''' assigning the parameters.
        ''' </summary>
        Public Sub Fill()
            Me.DataGrid.Fill()
        End Sub
#End Region

#Region "Initilize Row handler"

        Private Sub avwVariationSummaryGetIDUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

        End Sub

#End Region

#Region "Properties"

        Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
            Get
                ' A CurrentRowIndex of -1 means no row is selected, so the property returns
                ' Nothing rather than indexing the view.
                If Me.DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                Else
                    ' The index counts rows in view order, so after sorting or filtering, index 3
                    ' is the fourth visible row, not the fourth row of the underlying table.
                    Return Me.DataView(Me.DataGrid.CurrentRowIndex).Row
                End If
            End Get
        End Property

        ''' <summary>
        ''' Description and Title start with the same text, and either one can be reassigned
        ''' independently.
        ''' </summary>
        Private m_Description As String = "Work with avwVariationSummaryGetID"


        Public Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
            Get
                Return Me.m_Description
            End Get
            Set(ByVal Value As String)
                Me.m_Description = Value
            End Set
        End Property

        Private m_Title As String = "Work with avwVariationSummaryGetID"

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
