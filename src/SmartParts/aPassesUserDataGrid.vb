' Hosts an aPassesDataGrid as a smart part that lists aPasses rows. It passes the grid's paging
' and fill settings through as designer-visible properties. The Load handler fills the grid at
' startup unless the control is in design mode or FillAtStartup is False. ISmartPartInfo supplies
' the title and description that a workspace shows for the part.
Imports Deklarit.Controls.DeklaritDataGrid
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports System.ComponentModel
Imports Deklarit.Practices.CompositeUI
Imports NetAdvantage.Controls

Namespace SmartParts
    Partial Public Class aPassesUserDataGrid
        Implements ISmartPartInfo

        Public Sub New()
            MyBase.New()

            InitializeComponent()
        End Sub

#Region " User Components "

        Private m_FillAtStartup As Boolean = True

        Private m_Description As String = "Work with aPasses"
        Private m_Title As String = "Work with aPasses"

        ''' <summary>
        ''' Every pass-through property below reads through this grid, so replacing it also changes
        ''' where those settings are stored.
        ''' </summary>
        <Browsable(False)> _
        Public Overridable Property DataGrid() As aPassesDataGrid
            Get
                Return userControlDataGridaPasses
            End Get
            Set(ByVal Value As aPassesDataGrid)
                userControlDataGridaPasses = Value
            End Set
        End Property

        ''' <summary>
        ''' Read only by the Load handler, so changing it after load has no effect until the next
        ''' load.
        ''' </summary>
        <Description("True= Fill at Startup. False= Not Fill"), DefaultValue(True), CategoryAttribute("Deklarit Work With ")> _
        Public Overridable Property FillAtStartup() As Boolean
            Get
                Return m_FillAtStartup
            End Get
            Set(ByVal Value As Boolean)
                m_FillAtStartup = Value
            End Set
        End Property

        <CategoryAttribute("Deklarit Work With "), Browsable(False)> _
        Public Overridable ReadOnly Property DataView() As DataView
            Get
                Return Me.DataGrid.DataView
            End Get
        End Property

        ''' <summary>
        ''' FillByPage, PageSize and FillMethod keep no state of their own: each get and set goes
        ''' straight to the grid. Their DefaultValue attributes only affect how the designer
        ''' serializes them.
        ''' </summary>
        <DefaultValue(True), CategoryAttribute("Deklarit Work With ")> _
        Public Overridable Property FillByPage() As Boolean
            Get
                Return Me.DataGrid.FillByPage
            End Get
            Set(ByVal Value As Boolean)
                Me.DataGrid.FillByPage = Value
            End Set
        End Property

        <CategoryAttribute("Deklarit Work With "), DefaultValue(60)> _
        Public Overridable Property PageSize() As Integer
            Get
                Return Me.DataGrid.PageSize
            End Get
            Set(ByVal Value As Integer)
                Me.DataGrid.PageSize = Value
            End Set
        End Property


        <CategoryAttribute("Deklarit Work With "), DefaultValue("Fill"), TypeConverter(GetType(FillMethodsConverter))> _
        Public Overridable Property FillMethod() As String
            Get
                Return Me.DataGrid.FillMethod
            End Get
            Set(ByVal Value As String)
                Me.DataGrid.FillMethod = Value
            End Set
        End Property


#End Region

        ''' <summary>
        ''' The DesignMode check stops the grid from querying data while the control is open in the
        ''' designer.
        ''' </summary>
        Private Sub aPassesUserDataGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
            If Not Me.DesignMode Then
                If Me.FillAtStartup Then
                    Me.DataGrid.Fill()
                End If
            End If
        End Sub

        ''' <summary>
        ''' Lets callers refill the grid on demand, for example when FillAtStartup is False.
        ''' </summary>
        Public Sub Fill()
            Me.DataGrid.Fill()
        End Sub

        Private Sub aPassesUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
            'Aplicar eventuales comportamientos para una fila que es inicializada en el dataGrid

        End Sub

        ''' <summary>
        ''' An index of -1 means no row is selected, and the property returns Nothing. Any other
        ''' index is used directly as a position in DataView, so grid index 2 gives
        ''' DataView.Item(2).Row.
        ''' </summary>
        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                If Me.DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                Else
                    Return Me.DataView.Item(Me.DataGrid.CurrentRowIndex).Row
                End If
            End Get
        End Property

#Region "ISmartPartInfo Members"

        ''' <summary>
        ''' Description and Title start with the same text and can be changed on their own.
        ''' </summary>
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

#End Region

    End Class
End Namespace
