' Wraps a processes grid control in a user control that can be hosted as a composite UI smart
' part. The paging, page-size and description-parameter properties pass straight through to the
' inner grid, so they read and write its state rather than keeping their own. The load handler
' fills the grid once, unless the control is in the designer or FillAtStartup is False. When it is
' False, callers must call Fill themselves. Title and Description supply the text that the smart
' part infrastructure reads.
Imports Microsoft.VisualBasic
Imports System

Namespace SmartParts
    Public Class avwProcessesUserDataGrid
        Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

        Public Sub New()
            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()

            'Add any initialization after the InitializeComponent() call
        End Sub

        ''' <summary>
        ''' Starts as True to match its DefaultValue attribute, so the designer only writes it out
        ''' when it is set to False.
        ''' </summary>
        Private m_FillAtStartup As Boolean = True
        <ComponentModel.Description("True= Fill at Startup. False= Not Fill"), _
         ComponentModel.DefaultValue(True), _
         ComponentModel.Category("Deklarit Work With ")> _
         Public Overridable Property FillAtStartup() As Boolean
            Get
                Return Me.m_FillAtStartup
            End Get
            Set(ByVal Value As Boolean)
                Me.m_FillAtStartup = Value
            End Set
        End Property

        ''' <summary>
        ''' Every forwarding property below goes through this getter, so assigning a different grid
        ''' redirects all of them to the new one.
        ''' </summary>
        <ComponentModel.Browsable(False)> _
        Public Overridable Property DataGrid() As NetAdvantage.Controls.avwProcessesDataGrid
            Get
                Return Me.userControlDataGridavwProcesses
            End Get
            Set(ByVal Value As NetAdvantage.Controls.avwProcessesDataGrid)
                Me.userControlDataGridavwProcesses = Value
            End Set
        End Property

        <System.ComponentModel.Category("Deklarit Work With "), ComponentModel.Browsable(False)> _
        Public Overridable ReadOnly Property DataView() As System.Data.DataView
            Get
                ' CurrentDataRow indexes into this view, which carries the grid's current sort and
                ' filter order rather than the table's order.
                Return DataGrid.DataView
            End Get
        End Property

        <ComponentModel.DefaultValue(True), _
        System.ComponentModel.Category("Deklarit Work With ")> _
        Public Overridable Property FillByPage() As Boolean
            Get
                Return Me.DataGrid.FillByPage
            End Get
            Set(ByVal Value As Boolean)
                Me.DataGrid.FillByPage = Value
            End Set
        End Property

        <ComponentModel.Category("Deklarit Work With "), _
             ComponentModel.DefaultValue(60)> _
        Public Overridable Property PageSize() As Integer
            Get
                Return Me.DataGrid.PageSize
            End Get
            Set(ByVal Value As Integer)
                Me.DataGrid.PageSize = Value
            End Set
        End Property

        <System.ComponentModel.Category( _
        "DeKlarit Data Provider Parameters")> _
        Public Overridable Property ParameterstrDescription() As System.String
            Get
                Return Me.DataGrid.ParameterstrDescription
            End Get
            Set(ByVal Value As System.String)
                Me.DataGrid.ParameterstrDescription = Value
            End Set
        End Property

        Private Sub avwProcessesUserDataGrid_Load( _
        ByVal sender As Object, _
        ByVal e As System.EventArgs _
        )
            ' The DesignMode check stops a data fetch from running while the control is open in
            ' the form designer.
            If Not Me.DesignMode AndAlso Me.FillAtStartup Then
                Me.DataGrid.Fill()
            End If
        End Sub

        Public Sub Fill()
            Me.DataGrid.Fill()
        End Sub

        Private Sub avwProcessesUserDataGrid_InitializeRow( _
            ByVal sender As Object, _
            ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

        End Sub

        Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
            Get
                ' An index of -1 means the grid has no current row, so Nothing is returned and
                ' callers must check for it. With index 2, the result is the DataRow behind the
                ' third row of the view. After sorting, this can differ from the table's third
                ' row.
                If Me.DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                Else
                    Return Me.DataView.Item(Me.DataGrid.CurrentRowIndex).Row
                End If
            End Get
        End Property

        ''' <summary>
        ''' Title and Description start with the same text but are stored separately, so changing
        ''' one leaves the other as it was.
        ''' </summary>
        Private m_Description As String = "Work with avwProcesses"
        Public Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
            Get
                Return m_Description
            End Get
            Set(ByVal Value As String)
                m_Description = Value
            End Set
        End Property

        Private m_Title As String = "Work with avwProcesses"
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
