' Hosts a grid of avwPartCategoryCheck rows as a composite UI smart part. It exposes the inner
' grid and passes paging, page size and the description parameter straight through to it, so this
' part stores none of those values itself. Its load handler fills the grid when FillAtStartup is
' set and the control is not in the designer, and Fill reloads it on demand. CurrentDataRow turns
' the grid's current row index into a row through the grid's DataView. Title and Description
' supply the ISmartPartInfo text the host shows.
Imports Microsoft.Practices.CompositeUI.SmartParts

Namespace SmartParts
Partial Public Class avwPartCategoryCheckUserDataGrid
    Implements ISmartPartInfo

    ''' <summary>
    ''' Defaults to True to match the DefaultValue attribute on FillAtStartup.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True
    Private m_Description As String = "Work with avwPartCategoryCheck"
    Private m_Title As String = "Work with avwPartCategoryCheck"

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

	End Sub

	<System.ComponentModel.Browsable(False)> _
	Public Overridable Property DataGrid() As NetAdvantage.Controls.avwPartCategoryCheckDataGrid
		Get
			' Every forwarding property below reads this field, so replacing the grid through the
			' setter redirects all of them.
			Return userControlDataGridavwPartCategoryCheck
		End Get
		Set(ByVal Value As NetAdvantage.Controls.avwPartCategoryCheckDataGrid)
			userControlDataGridavwPartCategoryCheck = Value
		End Set
	End Property
	<System.ComponentModel.Category("Deklarit Work With "), _
	System.ComponentModel.DefaultValue(True), _
	System.ComponentModel.Description("True= Fill at Startup. False= Not Fill")> _
	Public Overridable Property FillAtStartup() As Boolean
		Get
			Return m_FillAtStartup
		End Get
		Set(ByVal Value As Boolean)
			m_FillAtStartup = Value
		End Set
	End Property

	<System.ComponentModel.Browsable(False), _
	System.ComponentModel.Category("Deklarit Work With ")> _
	Public Overridable ReadOnly Property DataView() As System.Data.DataView
		Get
			' The view belongs to the grid, so it follows whatever grid DataGrid currently
			' returns.
			Return DataGrid.DataView
		End Get
	End Property
	''' <summary>
	''' FillByPage and PageSize keep no state here; each get and set goes straight to the grid.
	''' </summary>
	<System.ComponentModel.Category("Deklarit Work With "), _
	System.ComponentModel.DefaultValue(True)> _
	Public Overridable Property FillByPage() As Boolean
		Get
			Return DataGrid.FillByPage
		End Get
		Set(ByVal Value As Boolean)
			DataGrid.FillByPage = Value
	   End Set
	End Property
	<System.ComponentModel.Category("Deklarit Work With "), _
	System.ComponentModel.DefaultValue(60)> _
	Public Overridable Property PageSize() As Integer
		Get
			Return DataGrid.PageSize
		End Get
		Set(ByVal Value As Integer)
			DataGrid.PageSize = Value
		End Set
	End Property
	<System.ComponentModel.Category("DeKlarit Data Provider Parameters")> _
	Public Overridable Property ParameterstrDescription() As String
		Get
			Return DataGrid.ParameterstrDescription
		End Get
		Set(ByVal Value As String)
			DataGrid.ParameterstrDescription = Value
		End Set
	End Property


    Private Sub avwPartCategoryCheckUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Skipping Fill in design mode stops the designer from loading data when the control is
        ' placed on a form.
        If Not Me.DesignMode Then
            If FillAtStartup Then
                DataGrid.Fill()
            End If
        End If
    End Sub

    Public Sub Fill()
        DataGrid.Fill()
    End Sub


    Private Sub avwPartCategoryCheckUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

    End Sub


    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' An index of -1 means no current row, so callers get Nothing and must check for it.
            If DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                ' The index is taken in view order: with index 2, the row is DataView.Item(2).Row,
                ' so sorting or filtering the view changes which row comes back.
                Return DataView.Item(DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property

#Region " ISmartPartInfo "

    Public Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
        Get
            Return m_Description
        End Get
        Set(ByVal Value As String)
            m_Description = Value
        End Set
    End Property

    ''' <summary>
    ''' Title and Description start with the same text.
    ''' </summary>
    Public Property Title() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Title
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
