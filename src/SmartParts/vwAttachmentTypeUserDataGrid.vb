' A Windows Forms user control that wraps an internal data grid and supplies a title and
' description to Composite UI workspaces through ISmartPartInfo. Most properties pass straight
' through to the grid, so the grid holds their values. The load handler fills the grid at runtime
' when FillAtStartup is set, and Fill lets callers refill it later. CurrentDataRow maps the grid's
' current position to a row through the grid's own view.
Imports System.Windows.Forms
Imports System.Drawing
Imports System.ComponentModel
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports System.ComponentModel.Design

Namespace SmartParts
Partial Public Class vwAttachmentTypeUserDataGrid
    Inherits System.Windows.Forms.UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

#Region " Variables and Properties to define the paramters and attributes of the control" 


    ''' <summary>
    ''' Defaults to True, so the load handler fills the grid unless a caller or the designer clears
    ''' this first.
    ''' </summary>
    Dim m_FillAtStartup As Boolean = True
    Dim m_Description As String = "Work with vwAttachmentType"
    Dim m_Title As String = "Work with vwAttachmentType"

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Every pass-through member below reads this property at call time, so assigning a different
    ''' grid redirects all of them.
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property DataGrid() As NetAdvantage.Controls.vwAttachmentTypeDataGrid
        Get
            Return userControlDataGridvwAttachmentType
        End Get
        Set(ByVal Value As NetAdvantage.Controls.vwAttachmentTypeDataGrid)
            userControlDataGridvwAttachmentType = Value
        End Set
    End Property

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

    <Category("Deklarit Work With "), _
    Browsable(False)> _
    Public Overridable ReadOnly Property DataView() As System.Data.DataView
        Get
            Return DataGrid.DataView
        End Get
    End Property
#End Region

#Region "Methods to comunicate with the internal DataGrid" 
    ''' <summary>
    ''' No value is kept on this control, so the grid's own setting is what counts. DefaultValue
    ''' only tells the designer what counts as the default.
    ''' </summary>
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
    ''' This filter value is stored only on the grid, and reading it asks the grid again.
    ''' </summary>
    <Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterstrAttachmentTypeDescription() As String
        Get
            Return DataGrid.ParameterstrAttachmentTypeDescription
        End Get
        Set(ByVal Value As String)
            DataGrid.ParameterstrAttachmentTypeDescription = Value
        End Set
    End Property


    <Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterblnIsActive() As Boolean
        Get
            Return DataGrid.ParameterblnIsActive
        End Get
        Set(ByVal Value As Boolean)
            DataGrid.ParameterblnIsActive = Value
        End Set
    End Property

#End Region

#Region " Code for Smart Navigation"

    Private Sub vwAttachmentTypeUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)

        ' DesignMode stops the control from touching data while it is being edited in the Visual
        ' Studio designer.
        If Not Me.DesignMode Then
            If FillAtStartup Then
                DataGrid.Fill()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills the grid whenever it is called, whatever FillAtStartup holds.
    ''' </summary>
    Public Sub Fill()
        DataGrid.Fill()
    End Sub

#End Region

    Private Sub vwAttachmentTypeUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

    End Sub

    ''' <summary>
    ''' Returns Nothing when the grid reports -1 for no current row. Otherwise the index is a
    ''' position in the DataView, so sorting and filtering count. For example, index 2 gives the
    ''' third row in view order, which may not be the third row of the table.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
        Get
            If DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return Me.DataView.Item(DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property

#Region " Part of the ISmartPartInfo interface"


    ''' <summary>
    ''' Description and Title start out holding the same text, and a workspace can read them through
    ''' ISmartPartInfo.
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
