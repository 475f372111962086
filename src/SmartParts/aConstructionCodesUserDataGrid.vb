' Wraps an aConstructionCodesDataGrid in a smart part so the composite UI shell can host it. The
' paging and fill-method properties pass straight through to the wrapped grid. The grid is filled
' on load unless the control is in design mode or FillAtStartup is False. Title and Description
' give the shell its caption text.
Namespace SmartParts
Partial Public Class aConstructionCodesUserDataGrid
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

#Region "Property Declarations"

	''' <summary>
	''' Setting this swaps the grid that FillByPage, PageSize, FillMethod, DataView, Fill and
	''' CurrentDataRow all act on, since they read through this property each time.
	''' </summary>
	<System.ComponentModel.Browsable(False)> Public Overridable Property DataGrid() As NetAdvantage.Controls.aConstructionCodesDataGrid
        Get
            Return userControlDataGridaConstructionCodes
        End Get
        Set(ByVal Value As NetAdvantage.Controls.aConstructionCodesDataGrid)
            userControlDataGridaConstructionCodes = Value
        End Set
    End Property

    <System.ComponentModel.Category("Deklarit Work With "), _
    System.ComponentModel.Description("True= Fill at Startup. False= Not Fill"), _
    System.ComponentModel.DefaultValue(True)> _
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
            Return DataGrid.DataView
        End Get
    End Property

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

    <System.ComponentModel.Category("Deklarit Work With "), System.ComponentModel.DefaultValue(60)> Public Overridable Property PageSize() As Integer
        Get
            Return DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            DataGrid.PageSize = Value
        End Set
    End Property

    <System.ComponentModel.DefaultValue("Fill"), System.ComponentModel.Category("Deklarit Work With "), System.ComponentModel.TypeConverter(GetType(Deklarit.Controls.DeklaritDataGrid.FillMethodsConverter))> Public Overridable Property FillMethod() As String
        Get
            Return DataGrid.FillMethod
        End Get
        Set(ByVal Value As String)
            DataGrid.FillMethod = Value
        End Set
    End Property

#End Region

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

	End Sub

	''' <summary>
	''' Starts True to match the DefaultValue(True) attribute on FillAtStartup, so the designer does
	''' not write out the default value.
	''' </summary>
	Private m_FillAtStartup As Boolean = True
	Private m_Description As String = "Work with aConstructionCodes"
	Private m_Title As String = "Work with aConstructionCodes"

	Private Sub aConstructionCodesUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
		' In design mode no fill is attempted, so opening the control in a designer does not try
		' to load data.
		If Not Me.DesignMode Then

			If FillAtStartup Then
				DataGrid.Fill()
			End If

		End If
	End Sub

#Region "Data Management"
    ''' <summary>
    ''' This is the same call the load handler makes, but here it does not check FillAtStartup or
    ''' DesignMode.
    ''' </summary>
    Public Sub Fill()
        DataGrid.Fill()
    End Sub

#End Region

#Region "Formating and Appearance"
    Private Sub aConstructionCodesUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
    End Sub

#End Region

#Region "aConstructionCodes.Row"
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' A CurrentRowIndex of -1 means there is no current row, so callers get Nothing and
            ' must check for it.
            If DataGrid.CurrentRowIndex() = -1 Then Return Nothing
            ' The index is applied to the DataView, not the table, so it follows view order. For
            ' example, index 2 gives the third row as sorted or filtered.
            Return DataView(DataGrid.CurrentRowIndex()).Row
        End Get
    End Property

#End Region

#Region "ISmartPartInfo Members"
    ''' <summary>
    ''' Description and Title are kept in separate fields, so setting one leaves the other
    ''' unchanged.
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

End Class
End Namespace
