' A Windows Forms user control that wraps a generated grid and presents it as a composite UI smart
' part with a title and description. Almost every property passes straight through to the grid
' held in userControlDataGridvwSalute, so paging, page size and the strSalute parameter are stored
' on the grid rather than here. On load outside the designer it fills the grid when FillAtStartup
' is True. Fill reloads the grid on demand, and CurrentDataRow maps the grid's current index to a
' row of its DataView.
Imports System.ComponentModel

Namespace SmartParts

    ''' <summary>
    ''' The View.
    ''' </summary>
    ''' 
    Partial Public Class vwSaluteUserDataGrid
        Inherits System.Windows.Forms.UserControl
        Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

        ''' <summary>
        ''' This is read only when the control loads, so a caller must set it to False before then
        ''' to skip the automatic fill.
        ''' </summary>
        Private m_FillAtStartup As Boolean = True
        Private m_Description As String = "Work with vwSalute"
        Private m_Title As String = "Work with vwSalute"

        Public Sub New()
            MyBase.New()
            InitializeComponent()
        End Sub

#Region " Properties "
        ''' <summary>
        ''' Every pass-through member below goes through this property, so assigning a different
        ''' grid redirects DataView, FillByPage, PageSize, the parameter and Fill to it.
        ''' </summary>
        <Browsable(False)> Public Overridable Property DataGrid() As NetAdvantage.Controls.vwSaluteDataGrid
            Get
                Return userControlDataGridvwSalute
            End Get
            Set(ByVal Value As NetAdvantage.Controls.vwSaluteDataGrid)
                userControlDataGridvwSalute = Value
            End Set
        End Property

        <Category("Deklarit Work With "), System.ComponentModel.Description("True= Fill at Startup. False= Not Fill"), DefaultValue(True)> _
        Public Overridable Property FillAtStartup() As Boolean
            Get
                Return m_FillAtStartup
            End Get
            Set(ByVal Value As Boolean)
                m_FillAtStartup = Value
            End Set
        End Property

        ''' <summary>
        ''' CurrentDataRow indexes into this view, so the two must come from the same grid.
        ''' </summary>
        <Browsable(False), Category("Deklarit Work With ")> _
        Public Overridable ReadOnly Property DataView() As DataView
            Get
                Return DataGrid.DataView
            End Get
        End Property

        <Category("Deklarit Work With "), DefaultValue(True)> _
        Public Overridable Property FillByPage() As Boolean
            Get
                Return DataGrid.FillByPage
            End Get
            Set(ByVal Value As Boolean)
                DataGrid.FillByPage = Value
            End Set
        End Property

        ''' <summary>
        ''' DefaultValue only governs designer serialization; the real value is whatever the grid
        ''' currently holds.
        ''' </summary>
        <Category("Deklarit Work With "), DefaultValue(60)> _
        Public Overridable Property PageSize() As Integer
            Get
                Return DataGrid.PageSize
            End Get
            Set(ByVal Value As Integer)
                DataGrid.PageSize = Value
            End Set
        End Property
#End Region

#Region " Visual Classes Interface Pass Through - Leave Untouched "

        <Category("DeKlarit Data Provider Parameters")> _
        Public Overridable Property ParameterstrSalute() As String
            Get
                Return DataGrid.ParameterstrSalute
            End Get
            Set(ByVal Value As String)
                DataGrid.ParameterstrSalute = Value
            End Set
        End Property

#End Region

        ''' <summary>
        ''' The DesignMode check keeps the designer from loading data while the form is being
        ''' edited.
        ''' </summary>
        Private Sub vwSaluteUserDataGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
            If Not DesignMode Then
                If FillAtStartup Then
                    DataGrid.Fill()
                End If
            End If
        End Sub

#Region " Public Methods - Leave Untouched"

        ''' <summary>
        ''' Callers that turned FillAtStartup off, or that changed ParameterstrSalute after load,
        ''' use this to load the grid.
        ''' </summary>
        Public Sub Fill()
            DataGrid.Fill()
        End Sub

#End Region

        Private Sub vwSaluteUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

        End Sub

        ''' <summary>
        ''' An index of -1 means no current row, so this returns Nothing. For example, index 3
        ''' returns DataView(3).Row, the row behind the view's fourth item, which after sorting or
        ''' filtering need not be table row 3.
        ''' </summary>
        Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
            Get
                If DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                Else
                    Return DataView(DataGrid.CurrentRowIndex).Row
                End If
            End Get
        End Property

#Region " WorkItem Contextual - Leave Untouched "

#Region "SmartPart Interface"

        ''' <summary>
        ''' Description and Title both start as "Work with vwSalute" and are plain stored values for
        ''' the smart part host.
        ''' </summary>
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

#End Region

    End Class

End Namespace
