' Wraps an inner aChargeType data grid control and exposes its fill and paging settings as
' properties that read and write straight through to that grid. The load handler fills the grid
' once at startup unless FillAtStartup is False or the control is in design mode, and Fill lets a
' host refill it later. Title and Description give the ISmartPartInfo text a workspace shows for
' this control. Both start as the same text and can be changed on their own.
Imports NetAdvantage.Controls
Imports Microsoft.Practices.CompositeUI.SmartParts

Namespace SmartParts
    Partial Class aChargeTypeUserDataGrid
        Implements ISmartPartInfo

        ''' <summary>
        ''' Read only by the load handler, so changing it after Load has no effect until the next
        ''' load; its True default matches the DefaultValue attribute on FillAtStartup.
        ''' </summary>
        Private m_FillAtStartup As Boolean = True

        Private m_Description As String = "Work with aChargeType"

        Private m_Title As String = "Work with aChargeType"

        Public Sub New()
            InitializeComponent()
        End Sub

        ''' <summary>
        ''' Every forwarding property below goes through this getter, so assigning a different grid
        ''' here also changes where FillByPage, PageSize, FillMethod and DataView read and write.
        ''' </summary>
        <System.ComponentModel.Browsable(False)> _
        Public Overridable Property DataGrid() As aChargeTypeDataGrid
            Get
                Return userControlDataGridaChargeType
            End Get
            Set(ByVal Value As aChargeTypeDataGrid)
                userControlDataGridaChargeType = Value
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

        <System.ComponentModel.Category("Deklarit Work With "), _
         System.ComponentModel.Browsable(False)> _
        Public Overridable ReadOnly Property DataView() As System.Data.DataView
            Get
                ' The view, not the underlying table, is what CurrentDataRow indexes, so positions
                ' follow the grid's current sort and filter order.
                Return DataGrid.DataView
            End Get
        End Property

        <System.ComponentModel.DefaultValue(True), _
         System.ComponentModel.Category("Deklarit Work With ")> _
        Public Overridable Property FillByPage() As Boolean
            Get
                ' No copy is kept here; the value lives only in the inner grid.
                Return DataGrid.FillByPage
            End Get
            Set(ByVal Value As Boolean)
                DataGrid.FillByPage = Value
            End Set
        End Property

        <System.ComponentModel.DefaultValue(60), _
         System.ComponentModel.Category("Deklarit Work With ")> _
        Public Overridable Property PageSize() As Integer
            Get
                Return DataGrid.PageSize
            End Get
            Set(ByVal Value As Integer)
                DataGrid.PageSize = Value
            End Set
        End Property

        ''' <summary>
        ''' The converter supplies the fill method names offered in the designer's drop-down.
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

        Private Sub aChargeTypeUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
            ' Skipping the fill in design mode keeps the designer from running data access.
            If DesignMode Then Return
            If FillAtStartup Then
                Me.DataGrid.Fill()
            End If
        End Sub

        Public Sub Fill()
            DataGrid.Fill()
        End Sub

        Private Sub aChargeTypeUserDataGrid_InitializeRow(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

        End Sub

        ''' <summary>
        ''' Maps the grid's current position to its DataRow, or Nothing when there is no current
        ''' row.
        ''' </summary>
        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                ' A CurrentRowIndex of -1 means no row is current, which is why Nothing is
                ' returned instead of indexing the view.
                If DataGrid.CurrentRowIndex = -1 Then Return Nothing
                ' For example, CurrentRowIndex 2 returns DataView(2).Row, the third row in view
                ' order, which may differ from the third row of the table.
                Return DataView(DataGrid.CurrentRowIndex).Row
            End Get

        End Property

        Public Property Description() As String Implements ISmartPartInfo.Description
            Get
                Return m_Description
            End Get
            Set(ByVal Value As String)
                m_Description = Value
            End Set
        End Property

        Public Property Title() As String Implements ISmartPartInfo.Title
            Get
                Return m_Title
            End Get
            Set(ByVal Value As String)
                m_Title = Value
            End Set
        End Property
    End Class
End Namespace
