' A user control that wraps a grid of aPartCategories rows and serves as the title and description
' source for the smart part host. Its fill settings forward straight to the inner grid, so reads
' and writes always reach whichever grid instance DataGrid currently holds. When the Load handler
' runs outside the designer, it fills the grid only if FillAtStartup is still True.
Option Explicit On
Option Strict On
Namespace SmartParts
  Partial Public Class aPartCategoriesUserDataGrid
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

	   ''' <summary>
	   ''' Read only by the Load handler; setting it to False leaves the grid empty until Fill is
	   ''' called explicitly.
	   ''' </summary>
	   Private m_FillAtStartup As Boolean = True
	Private m_Description As String = "Work with aPartCategories"
	Private m_Title As String = "Work with aPartCategories"

    Public Sub New()
      MyBase.New()
      InitializeComponent()
    End Sub

   ''' <summary>
   ''' Setting this replaces the grid field, so DataView, FillByPage, PageSize, FillMethod and
   ''' CurrentDataRow all start acting on the new grid.
   ''' </summary>
   <System.ComponentModel.Browsable(False)> _
  Public Overridable Property DataGrid() As NetAdvantage.Controls.aPartCategoriesDataGrid
     Get
        Return userControlDataGridaPartCategories
     End Get
     Set(ByVal Value As NetAdvantage.Controls.aPartCategoriesDataGrid)
        userControlDataGridaPartCategories = Value
     End Set
  End Property
   <System.ComponentModel.DefaultValue(True), System.ComponentModel.Category("Deklarit Work With "), System.ComponentModel.Description("True= Fill at Startup. False= Not Fill")> _
  Public Overridable Property FillAtStartup() As Boolean
     Get
        Return m_FillAtStartup
     End Get
     Set(ByVal Value As Boolean)
        m_FillAtStartup = Value
     End Set
  End Property
   ''' <summary>
   ''' Fetched from the grid on every read, so the row indexes used by CurrentDataRow follow the
   ''' grid's current sort and filter.
   ''' </summary>
   <System.ComponentModel.Category("Deklarit Work With "), System.ComponentModel.Browsable(False)> _
  Public Overridable ReadOnly Property DataView() As System.Data.DataView
      Get
						Return DataGrid.DataView
      End Get
  End Property
   ''' <summary>
   ''' The DefaultValue attributes here and below only tell the designer which values it need not
   ''' serialize; the stored value lives on the grid.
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
   <System.ComponentModel.Category("Deklarit Work With "), System.ComponentModel.DefaultValue(60)> _
  Public Overridable Property PageSize() As Integer
      Get
						Return DataGrid.PageSize
      End Get
				Set(ByVal Value As Integer)
					 DataGrid.PageSize = Value
      End Set
  End Property
   <System.ComponentModel.Category("Deklarit Work With "), System.ComponentModel.TypeConverter(GetType(Deklarit.Controls.DeklaritDataGrid.FillMethodsConverter)), System.ComponentModel.DefaultValue("Fill")> _
  Public Overridable Property FillMethod() As String
      Get
						Return DataGrid.FillMethod
      End Get
				Set(ByVal Value As String)
					DataGrid.FillMethod = Value
      End Set
  End Property

    Private Sub aPartCategoriesUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
      ' Skips the fill while the control is hosted in the form designer.
      If Me.DesignMode Then Return
      If FillAtStartup Then
        Me.DataGrid.Fill()
      End If
    End Sub
    Public Sub Fill()
      Me.DataGrid.Fill()
    End Sub
    Private Sub aPartCategoriesUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

    End Sub

    ''' <summary>
    ''' Returns Nothing when the grid reports index -1; otherwise index 2, for example, gives the
    ''' third row of the view in its current order.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
      Get
        If DataGrid.CurrentRowIndex = -1 Then
          Return Nothing
        End If
        Return DataView(DataGrid.CurrentRowIndex).Row
      End Get
    End Property

    ''' <summary>
    ''' Description and Title keep their initial text until a caller sets them.
    ''' </summary>
    Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
      Get
        Return CType(m_Description, String)
      End Get
      Set(ByVal Value As String)
        m_Description = Value
      End Set
    End Property
    Property Title() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Title
      Get
        Return CType(m_Title, String)
      End Get
      Set(ByVal Value As String)
        m_Title = Value
      End Set
    End Property

  End Class
End Namespace
