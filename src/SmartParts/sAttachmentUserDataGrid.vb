' Wraps a single sAttachmentDataGrid in a user control and passes its paging, parameter and data
' view settings through to that inner grid. It can fill the grid at startup and exposes a title
' and description through ISmartPartInfo for a hosting workspace. Every forwarding property reads
' the grid through the DataGrid property, so whatever grid that property holds receives all
' settings and fill calls.
Imports Infragistics.Win.UltraWinGrid
Imports Microsoft.Practices.CompositeUI.SmartParts

Namespace SmartParts
    Partial Public Class sAttachmentUserDataGrid
        Inherits System.Windows.Forms.UserControl
        Implements ISmartPartInfo

        ''' <summary>
        ''' Kept on this control rather than on the grid, and read only by the load handler, so
        ''' changing it after loading has no effect until another load.
        ''' </summary>
        Private m_FillAtStartup As Boolean = True

        Private m_Description As String = "Work with sAttachment"

        Private m_Title As String = "Work with sAttachment"

        Public Sub New()
            MyBase.New()
            InitializeComponent()
        End Sub

        ''' <summary>
        ''' Hidden from the property browser; replacing the grid here makes every forwarding member
        ''' below work on the new grid instead.
        ''' </summary>
        <System.ComponentModel.Browsable(False)> _
        Public Overridable Property DataGrid() As NetAdvantage.Controls.sAttachmentDataGrid
            Get
                Return Me.userControlDataGridsAttachment
            End Get
            Set(ByVal Value As NetAdvantage.Controls.sAttachmentDataGrid)
                Me.userControlDataGridsAttachment = Value
            End Set
        End Property

        <System.ComponentModel.Category("Deklarit Work With "), System.ComponentModel.Description("True= Fill at Startup. False= Not Fill"), System.ComponentModel.DefaultValue(True)> _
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
        ''' Stores no copy of its own: it reads and writes the grid's value, and DefaultValue only
        ''' tells the designer when to skip serializing it.
        ''' </summary>
        <System.ComponentModel.DefaultValue(True), System.ComponentModel.Category("Deklarit Work With ")> _
        Public Overridable Property FillByPage() As Boolean
            Get
                Return DataGrid.FillByPage
            End Get
            Set(ByVal Value As Boolean)
                DataGrid.FillByPage = Value
            End Set
        End Property

        <System.ComponentModel.DefaultValue(60), System.ComponentModel.Category("Deklarit Work With ")> _
        Public Overridable Property PageSize() As Integer
            Get
                Return DataGrid.PageSize
            End Get
            Set(ByVal Value As Integer)
                DataGrid.PageSize = Value
            End Set
        End Property

        ''' <summary>
        ''' Passed straight to the grid as a data provider parameter, so set it before calling Fill
        ''' for it to shape the rows loaded.
        ''' </summary>
        <System.ComponentModel.Category("DeKlarit Data Provider Parameters")> _
        Public Overridable Property ParameterintForeignID() As Integer
            Get
                Return DataGrid.ParameterintForeignID
            End Get
            Set(ByVal Value As Integer)
                DataGrid.ParameterintForeignID = Value
            End Set
        End Property

        ''' <summary>
        ''' The design-mode check comes first, so a designer surface never fills the grid even when
        ''' FillAtStartup is true.
        ''' </summary>
        Private Sub sAttachmentUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
            If Not Me.DesignMode Then
                If Me.FillAtStartup Then
                    Me.DataGrid.Fill()
                End If
            End If
        End Sub

        ''' <summary>
        ''' Fills unconditionally, ignoring FillAtStartup and DesignMode.
        ''' </summary>
        Public Sub Fill()
            Me.DataGrid.Fill()
        End Sub

        Private Sub sAttachmentUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As InitializeRowEventArgs)
        End Sub

        ''' <summary>
        ''' A CurrentRowIndex of -1 means no current row and yields Nothing. Otherwise the index is
        ''' taken in the view's order: index 2 gives the third row as sorted or filtered, not the
        ''' third table row.
        ''' </summary>
        Private ReadOnly Property CurrentDataRow() As DataRow
            Get

                If (DataGrid.CurrentRowIndex = -1) Then

                    Return Nothing

                Else

                    Return Me.DataView(DataGrid.CurrentRowIndex).Row

                End If

            End Get
        End Property

        ''' <summary>
        ''' Starts with the same text as Title until either is set.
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

    End Class
End Namespace
