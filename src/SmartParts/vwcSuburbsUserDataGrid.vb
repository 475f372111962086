' A Windows Forms user control that wraps a suburbs data grid and presents it as a Composite UI
' smart part with a title and description. Several properties here only forward to the wrapped
' grid, so paging, page size and the suburb parameter live on the grid, not on this control. The
' load handler fills the grid when FillAtStartup is true. The current row is read back through the
' grid's DataView, using the grid's current row index.
Imports Deklarit.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports System
Imports DeKlarit.Win.Helper
Imports System.ComponentModel
Imports System.Data
Imports System.Drawing
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports Microsoft.Practices.CompositeUI.Utility

Namespace SmartParts

    ''' <summary>
    '''   Datagrid de Work With vwcSuburbs
    ''' </summary>
    ''' <remarks>Associated Class: vwcSuburb</remarks>
    Partial Public Class vwcSuburbsUserDataGrid
        Inherits System.Windows.Forms.UserControl
        Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

#Region " Constructor "
        ''' <summary>
        ''' Creates a new datagrid for work with xSuburbs
        ''' </summary>
        ''' <remarks>
        ''' This class is associated to xSuburbs
        ''' </remarks>
        Public Sub New()
            MyBase.New()
            InitializeComponent()
        End Sub
#End Region

#Region " Public Properties "
        ''' <summary>
        ''' DataGrid, FillByPage, PageSize, ParameterstrSuburb, DataView and Fill all read through
        ''' this property, so replacing the grid redirects every one of them, and setting it to
        ''' Nothing makes them throw NullReferenceException.
        ''' </summary>
        <Browsable(False)> Public Overridable Property DataGrid() As NetAdvantage.Controls.vwcSuburbsDataGrid
            Get
                Return Me.userControlDataGridvwcSuburbs
            End Get
            Set(ByVal Value As NetAdvantage.Controls.vwcSuburbsDataGrid)
                Me.userControlDataGridvwcSuburbs = Value
            End Set
        End Property

#Region " Fill at Startup "
        ''' <summary>
        ''' Defaults to True, so the grid fills on load unless this is set to False before the load
        ''' handler runs; callers that turn it off must call Fill themselves.
        ''' </summary>
        Private m_FillAtStartup As Boolean = True
        <Category("Deklarit Work With "), _
                  System.ComponentModel.Description("True= Fill at Startup. False= Not Fill"), _
            DefaultValue(True)> _
        Public Overridable Property FillAtStartup() As Boolean
            Get
                Return Me.m_FillAtStartup
            End Get
            Set(ByVal Value As Boolean)
                Me.m_FillAtStartup = Value
            End Set
        End Property
#End Region

        <Category("Deklarit Work With "), Browsable(False)> _
        Public Overridable ReadOnly Property DataView() As System.Data.DataView
            Get
                ' This is the grid's view, so CurrentDataRow indexes rows in the view's order
                ' rather than the underlying table's order.
                Return Me.DataGrid.DataView
            End Get
        End Property

        <Category("Deklarit Work With "), DefaultValue(True)> _
        Public Overridable Property FillByPage() As Boolean
            Get
                ' The DefaultValue attribute only tells the designer when to skip serializing this
                ' property; the actual value is stored on the grid.
                Return Me.DataGrid.FillByPage
            End Get
            Set(ByVal Value As Boolean)
                Me.DataGrid.FillByPage = Value
            End Set
        End Property
        <Category("Deklarit Work With "), DefaultValue(60)> _
        Public Overridable Property PageSize() As Integer
            Get
                Return Me.DataGrid.PageSize
            End Get
            Set(ByVal Value As Integer)
                ' Like FillByPage, this value is stored on the grid, and DefaultValue(60) affects
                ' only designer serialization.
                Me.DataGrid.PageSize = Value
            End Set
        End Property
        <Category("DeKlarit Data Provider Parameters")> _
        Public Overridable Property ParameterstrSuburb() As System.String
            Get
                ' The parameter is kept on the wrapped grid rather than on this control, so
                ' replacing DataGrid drops any value set here.
                Return Me.DataGrid.ParameterstrSuburb
            End Get
            Set(ByVal Value As System.String)
                Me.DataGrid.ParameterstrSuburb = Value
            End Set
        End Property

#End Region

#Region " Private Event Handlers "
        'Handle the load event of the smart part control.
        Private Sub vwcSuburbsUserDataGrid_Load(ByVal sender As Object, _
                                         ByVal e As EventArgs)
            ' Skipping the fill in design mode stops the designer from fetching data when the
            ' control is opened on a form.
            If Not DesignMode Then
                If Me.FillAtStartup Then
                    Me.DataGrid.Fill()
                End If
            End If
        End Sub

        ''' <summary>
        ''' Fill the current Data Grid
        ''' </summary>
        Public Sub Fill()
            Me.DataGrid.Fill()
        End Sub


        Private Sub vwcSuburbsUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

        End Sub

#End Region

#Region " Private Properties "


        ''' <summary>
        ''' Gets the current Data Row
        ''' </summary>
        ''' <value>A data row corrrresponding to the selected row.</value>
        ''' <returns>A data row corrrresponding to the selected row.</returns>
        ''' <remarks>
        ''' This property will be used by the deklarit AppFrameController class
        ''' </remarks>
        Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
            Get
                ' An index of -1 means no row is current, so callers get Nothing and must check
                ' for it before using the row.
                If Me.DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                Else
                    ' For example, with index 3 this takes the fourth row in the view's order and
                    ' returns the DataRow behind it.
                    Return Me.DataView.Item(Me.DataGrid.CurrentRowIndex).Row
                End If
            End Get
        End Property

#End Region


#Region " SmartPart InfoImplementation "
        ''' <summary>
        ''' Description and Title start with the same text until a caller sets either one.
        ''' </summary>
        Private m_Description As String = "Work with vwcSuburbs"
        Private m_Title As String = "Work with vwcSuburbs"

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


#End Region

    End Class

End Namespace
