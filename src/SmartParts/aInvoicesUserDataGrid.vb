' Wraps an invoices grid control as a composite UI smart part. The paging and fill settings and
' the DataView are not stored here: each call passes straight through to the current DataGrid.
' FillAtStartup, Title and Description are the only values this class keeps itself. The load
' routine fills the grid once unless the control is in design mode or FillAtStartup is off.
' CurrentDataRow turns the grid's current index into a DataRow.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports Deklarit.Practices.CompositeUI


Namespace SmartParts
    Public Class aInvoicesUserDataGrid
        Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

        Public Sub New()
            MyBase.New()
            'This call is required by the Windows Form Designer.
            InitializeComponent()
        End Sub

        ''' <summary>
        ''' Starts True to match its DefaultValue attribute. Only the load routine reads it, so
        ''' changing it after load has no effect until Fill is called directly.
        ''' </summary>
        Private m_FillAtStartup As Boolean = True
        ''' <summary>
        ''' Title and Description start with the same text. They reach the composite UI through the
        ''' ISmartPartInfo members further down.
        ''' </summary>
        Private m_Description As String = "Work with aInvoices"
        Private m_Title As String = "Work with aInvoices"

#Region "Datasources"
        ''' <summary>
        ''' The properties below read DataGrid on every call rather than caching it. Assigning a new
        ''' grid here therefore changes what all of them report and set.
        ''' </summary>
        <Browsable(False)> _
        Overridable Property DataGrid() As NetAdvantage.Controls.aInvoicesDataGrid
            Get
                Return Me.userControlDataGridaInvoices
            End Get
            Set(ByVal Value As NetAdvantage.Controls.aInvoicesDataGrid)
                Me.userControlDataGridaInvoices = Value
            End Set
        End Property

        'True= Fill at Startup. False= Not Fill 
        <DefaultValue(True)> _
        <Category("Deklarit Work With ")> _
        <System.ComponentModel.Description("True= Fill at Startup. False= Not Fill")> Overridable Property FillAtStartup() As Boolean
            Get
                Return m_FillAtStartup
            End Get
            Set(ByVal Value As Boolean)
                m_FillAtStartup = Value
            End Set
        End Property

        <Browsable(False)> _
        <Category("Deklarit Work With ")> _
        Overridable ReadOnly Property DataView() As DataView
            Get
                Return DataGrid.DataView
            End Get
        End Property

        ''' <summary>
        ''' FillByPage, PageSize and FillMethod have no backing field. Their DefaultValue attributes
        ''' only describe the designer default; the live value is whatever the grid currently holds.
        ''' </summary>
        <Category("Deklarit Work With ")> _
        <DefaultValue(True)> _
        Overridable Property FillByPage() As Boolean
            Get
                Return DataGrid.FillByPage
            End Get
            Set(ByVal Value As Boolean)
                DataGrid.FillByPage = Value
            End Set
        End Property

        <Category("Deklarit Work With ")> _
        <DefaultValue(60)> _
        Overridable Property PageSize() As Integer
            Get
                Return DataGrid.PageSize
            End Get
            Set(ByVal Value As Integer)
                DataGrid.PageSize = Value
            End Set
        End Property

        <Category("Deklarit Work With ")> _
        <System.ComponentModel.TypeConverter(GetType(Deklarit.Controls.DeklaritDataGrid.FillMethodsConverter)), _
        System.ComponentModel.DefaultValue("Fill")> Overridable Property FillMethod() As String
            Get
                Return DataGrid.FillMethod
            End Get
            Set(ByVal Value As String)
                DataGrid.FillMethod = Value
            End Set
        End Property

#End Region

        Private Sub aInvoicesUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
            ' Skipping the fill in design mode stops the designer surface from loading data.
            If Not Me.DesignMode Then
                If FillAtStartup Then
                    DataGrid.Fill()
                End If
            End If
        End Sub


        ''' <summary>
        ''' Fills the grid no matter what FillAtStartup is set to.
        ''' </summary>
        Public Sub Fill()
            DataGrid.Fill()
        End Sub

        Private Sub aInvoicesUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

        End Sub

        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                ' An index of -1 means there is no current row, so callers get Nothing instead of
                ' an indexing error. The index is applied to the DataView, so it follows view
                ' order: with a sorted view, index 3 is the fourth row as sorted, not the table's
                ' fourth row.
                If DataGrid.CurrentRowIndex = -1 Then
                    'no row.
                    Return Nothing
                Else
                    Return DataView.Item(DataGrid.CurrentRowIndex).Row()
                End If
            End Get
        End Property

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
    End Class
End Namespace
