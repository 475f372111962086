' Wraps an inner xSuburbs grid as a reusable user control and exposes it to the composite UI shell
' as a smart part with its own title and description. The paging, page-size and fill-method
' properties hold no state of their own: each reads and writes straight through to whatever grid
' the DataGrid property currently holds. On load the grid is filled once, unless the control is in
' the designer or FillAtStartup is off. CurrentDataRow maps the grid's current index back to a row
' of its view.
Imports System
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Data
Imports Infragistics.Win.UltraWinGrid
Imports DeKlarit.Win.Helper
Imports NetAdvantage.Controls

Namespace SmartParts
    Public Class xSuburbsUserDataGrid
        Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

        ''' <summary>
        ''' Skips filling in the designer, so opening the control there never reaches the data
        ''' layer; at run time it fills only when FillAtStartup keeps its default of True.
        ''' </summary>
        Private Sub xSuburbsUserDataGrid_Load(ByVal sender As Object, ByVal e As EventArgs)
            If Not DesignMode Then
                If FillAtStartup Then
                    DataGrid.Fill()
                End If
            End If
        End Sub


        Public Sub New()
            MyBase.New()

            'This call is required for Windows Forms user control implementations
            'in your class Im gonna overload in my User Control
            InitializeComponent()

        End Sub

        ''' <summary>
        ''' Backing value for FillAtStartup; it starts True to agree with the DefaultValue
        ''' attribute, so the designer treats True as unchanged.
        ''' </summary>
        Private m_FillAtStartup As Boolean = True
        <Category("Deklarit Work With "), _
            DefaultValue(True), _
            Description("True= Fill at Startup. False= Not Fill")> _
            Public Overridable Property FillAtStartup() As Boolean
            Get
                Return m_FillAtStartup
            End Get
            Set(ByVal Value As Boolean)
                m_FillAtStartup = Value
            End Set
        End Property

        ''' <summary>
        ''' Hidden from the property grid; replacing the grid here redirects DataView, FillByPage,
        ''' PageSize, FillMethod and Fill, because each of them goes through this property.
        ''' </summary>
        <Browsable(False)> _
            Public Overridable Property DataGrid() As xSuburbsDataGrid
            Get
                Return userControlDataGridxSuburbs
            End Get
            Set(ByVal Value As xSuburbsDataGrid)
                userControlDataGridxSuburbs = Value
            End Set
        End Property

        <Category("Deklarit Work With "), _
            Browsable(False)> _
            Public Overridable ReadOnly Property DataView() As DataView
            Get
                Return DataGrid.DataView
            End Get
        End Property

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
        ''' The type converter lets the designer offer fill method names as a list rather than free
        ''' text; the chosen name is stored on the inner grid, not here.
        ''' </summary>
        <Category("Deklarit Work With "), _
                    TypeConverter(GetType(Deklarit.Controls.DeklaritDataGrid.FillMethodsConverter)), _
                    DefaultValue("Fill")> _
        Public Overridable Property FillMethod() As String
            Get
                Return DataGrid.FillMethod
            End Get
            Set(ByVal Value As String)
                DataGrid.FillMethod = Value
            End Set
        End Property


        Public Sub Fill()
            DataGrid.Fill()
        End Sub

        Private Sub xSuburbsUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
        End Sub

        ''' <summary>
        ''' An index of -1 means the grid has no current row, so Nothing is returned. Otherwise the
        ''' index is applied to the view, so index 2 gives the third row in the view's current sort
        ''' and filter order, not necessarily the third row of the table.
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

#Region "ISmartPartInfo Members"

        ''' <summary>
        ''' Title and description start equal but have separate setters, so changing one leaves the
        ''' other as it was.
        ''' </summary>
        Private m_Description As String = "Work with xSuburbs"
        Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
            Get
                Return m_Description
            End Get
            Set(ByVal Value As String)
                m_Description = Value
            End Set
        End Property

        Private m_Title As String = "Work with xSuburbs"
        Property Title() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Title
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
