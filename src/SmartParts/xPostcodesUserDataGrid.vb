' Hosts one xPostcodesDataGrid in a user control that a CompositeUI shell can show as a smart
' part. Paging, page size and fill method are not stored here; they are passed straight to the
' inner grid, so designer settings end up on it. Only FillAtStartup, Title and Description are
' kept in this control. At runtime the load handler fills the grid once if FillAtStartup is True.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports NetAdvantage.Controls
Imports ValtatiaGeneric
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Namespace SmartParts
''' <summary>
''' xPostcodes Class for XPostcodes Datagrid UserControl. <br/> 
''' </summary>
Partial Public Class xPostcodesUserDataGrid
	Inherits Windows.Forms.UserControl
	Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

    Public Sub New()
        InitializeComponent()
    End Sub

	''' <summary>
	''' Hidden from the property grid so the designer edits the forwarding properties below instead
	''' of the inner grid object.
	''' </summary>
	<Browsable(False)>
	Public Overridable Property DataGrid() As xPostcodesDataGrid
		Get
			Return userControlDataGridxPostcodes
		End Get
		Set(ByVal Value As xPostcodesDataGrid)
			userControlDataGridxPostcodes = Value
		End Set
	End Property

	''' <summary>
	''' Starts as True to match its DefaultValue attribute; if the two differed, the designer would
	''' write the value into the form code.
	''' </summary>
	Private m_FillAtStartup As Boolean = True
	<DefaultValue(True)>
	<Category("Deklarit Work With ")>
	<System.ComponentModel.Description("True= Fill at Startup. False= Not Fill")>
	Public Overridable Property FillAtStartup() As Boolean
		Get
			Return m_FillAtStartup
		End Get
		Set(ByVal Value As Boolean)
			m_FillAtStartup = Value
		End Set
	End Property

	<Category("Deklarit Work With ")>
	<Browsable(False)>
	Public Overridable ReadOnly Property DataView() As DataView
		Get
			Return Me.DataGrid.DataView
		End Get
	End Property

	''' <summary>
	''' This property and PageSize read and write the inner grid, so both throw
	''' NullReferenceException if DataGrid has been set to Nothing.
	''' </summary>
	<DefaultValue(True)>
	<Category("Deklarit Work With ")>
	Public Overridable Property FillByPage() As Boolean
		Get
			Return Me.DataGrid.FillByPage
		End Get
		Set(ByVal Value As Boolean)
			Me.DataGrid.FillByPage = Value
		End Set
	End Property

	<DefaultValue(60)> _
	<Category("Deklarit Work With ")> _
	Public Overridable Property PageSize() As Integer
		Get
			Return Me.DataGrid.PageSize
		End Get
		Set(ByVal Value As Integer)
			Me.DataGrid.PageSize = Value
		End Set
	End Property

	<DefaultValue("Fill")> _
	<Category("Deklarit Work With ")> _
	<TypeConverter(GetType(Deklarit.Controls.DeklaritDataGrid.FillMethodsConverter))> _
	Public Overridable Property FillMethod() As String
		Get
			Return Me.DataGrid.FillMethod
		End Get
		Set(ByVal Value As String)
			Me.DataGrid.FillMethod = Value
		End Set
	End Property


    ''' <summary>
    ''' Skips filling in design mode so the designer never loads data; at runtime the fill follows
    ''' FillByPage, PageSize and FillMethod as set on the inner grid.
    ''' </summary>
    Private Sub xPostcodesUserDataGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Me.DesignMode Then Exit Sub
        If Me.FillAtStartup Then Me.DataGrid.Fill()
    End Sub

    ''' <summary>
    ''' Recharges All Data. This is the method to use as replacement for DataGrid.Fill()
    ''' </summary>
    ''' <remarks>Wheter this method recharges data by page or not is determined by the value of FillByPage property.</remarks>
    Public Sub Fill()
        Me.DataGrid.Fill()
    End Sub

    Private Sub xPostcodesUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As InitializeRowEventArgs)
    End Sub

    ''' <summary>
    ''' Maps the grid's current position into the DataView, whose order follows its sort and filter;
    ''' -1 means no current row and returns Nothing instead of indexing out of range.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            If Me.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return Me.DataView(Me.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property


    ''' <summary>
    ''' Default text returned through ISmartPartInfo.Description until a caller sets another value;
    ''' Title below works the same way.
    ''' </summary>
    Dim m_Description As String = "Work with xPostcodes"
    Public Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts. _
        ISmartPartInfo.Description
        Get
            Return m_Description
        End Get
        Set(ByVal Value As String)
            m_Description = Value
        End Set
    End Property

    Dim m_Title As String = "Work with xPostcodes"
    Public Property Title() As String Implements Microsoft.Practices.CompositeUI.SmartParts. _
        ISmartPartInfo.Title
        Get
            Return m_Title
        End Get
        Set(ByVal Value As String)
            m_Title = Value
        End Set
    End Property

End Class
End Namespace
