' Wraps a single grid control in a reusable user control and exposes its paging and fill settings,
' its data view and its current row through forwarding properties. The grid is filled once when
' the control loads, unless it is in the designer or FillAtStartup is False, and can be refilled
' at any time through Fill. Title and Description are plain stored strings that satisfy the
' smart-part info contract, so a hosting workspace can read a caption for the control.
Namespace SmartParts
Public Class aWeldTypesUserDataGrid
	Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

#Region " Windows Form Designer generated code "

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call

	End Sub

#End Region

	''' <summary>
	''' Read only in the Load handler, so changing it after the control has loaded has no effect
	''' until the next load.
	''' </summary>
	Private m_FillAtStartup As Boolean = True
	Private m_Description As String = "Work with aWeldTypes"
	Private m_Title As String = "Work with aWeldTypes"

  ''' <summary>
  ''' Every forwarding property below reads through this property on each call, so assigning a
  ''' different grid redirects paging, fill method and data view to that grid.
  ''' </summary>
  <System.ComponentModel.Browsable(False)> _
  Public Overridable Property DataGrid() As NetAdvantage.Controls.aWeldTypesDataGrid
    Get
      Return Me.userControlDataGridaWeldTypes
    End Get
    Set(ByVal Value As NetAdvantage.Controls.aWeldTypesDataGrid)
      Me.userControlDataGridaWeldTypes = Value
    End Set
  End Property

	<System.ComponentModel.DefaultValue(True), System.ComponentModel.Category("Deklarit Work With "), System.ComponentModel.Description("True= Fill at Startup. False= Not Fill")> _
	Public Overridable Property FillAtStartup() As Boolean
		Get
			Return Me.m_FillAtStartup
		End Get
		Set(ByVal Value As Boolean)
			Me.m_FillAtStartup = Value
		End Set
	End Property


  <System.ComponentModel.Category("Deklarit Work With "), _
                 System.ComponentModel.Browsable(False)> _
  Public Overridable ReadOnly Property DataView() As System.Data.DataView
    Get
      Return DataGrid.DataView
    End Get
  End Property

  ''' <summary>
  ''' The grid holds the real value; the DefaultValue attribute only affects how the designer
  ''' serializes the property.
  ''' </summary>
  <System.ComponentModel.DefaultValue(True), _
                  System.ComponentModel.Category("Deklarit Work With ")> _
  Public Overridable Property FillByPage() As Boolean
    Get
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
  ''' The type converter gives the designer its list of fill method names; the chosen string is
  ''' stored on the grid, not here.
  ''' </summary>
  <System.ComponentModel.TypeConverter(GetType(Deklarit.Controls.DeklaritDataGrid.FillMethodsConverter)), _
              System.ComponentModel.Category("Deklarit Work With "), _
              System.ComponentModel.DefaultValue("Fill")> _
  Public Overridable Property FillMethod() As String
    Get
      Return DataGrid.FillMethod
    End Get
    Set(ByVal Value As String)
      DataGrid.FillMethod = Value
    End Set
  End Property

	Private Sub aWeldTypesUserDataGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		' DesignMode is true while the control is hosted in the designer, so this check keeps data
		' access from running when the form is opened for editing.
		If (Not Me.DesignMode AndAlso Me.FillAtStartup) Then
      DataGrid.Fill()
		End If
	End Sub

  ''' <summary>
  ''' Refills the grid regardless of FillAtStartup, for callers that turned off the automatic fill.
  ''' </summary>
  Public Sub Fill()
    DataGrid.Fill()
  End Sub


  Private Sub aWeldTypesUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

  End Sub


  ''' <summary>
  ''' The grid reports -1 when it has no current row, and that maps to Nothing. Any other index is
  ''' looked up in the DataView, which is in view order: with an index of 2, the result is the third
  ''' row as currently sorted and filtered.
  ''' </summary>
  Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
    Get
      If (DataGrid.CurrentRowIndex = -1) Then
        Return Nothing
      Else
        Return DataView(DataGrid.CurrentRowIndex).Row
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
