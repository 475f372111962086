' A user control that wraps a quote-templates grid and offers it as a Composite UI smart part with
' a title and description. Its paging, page size, fill method and data view pass straight through
' to the wrapped grid, so that grid must be set before they are used. FillAtStartup is the only
' loading setting kept locally. When the load handler runs outside the designer, it fills the grid
' if FillAtStartup is true, and Fill lets callers refill on demand. A private helper turns the
' grid's current row index into the underlying data row.
Imports Infragistics.Win.UltraWinGrid
Imports System.ComponentModel
Imports Microsoft.Practices.CompositeUI

Namespace SmartParts
Public Class aQuoteTemplatesUserDataGrid
    Inherits UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

    ''' <summary>
    ''' The pass-through properties, Fill and CurrentDataRow all act through this grid, so assigning
    ''' a different grid changes what they affect.
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property DataGrid() As NetAdvantage.Controls.aQuoteTemplatesDataGrid
        Get
            Return userControlDataGridaQuoteTemplates
        End Get
        Set(ByVal Value As NetAdvantage.Controls.aQuoteTemplatesDataGrid)
            userControlDataGridaQuoteTemplates = Value
        End Set
    End Property

    ''' <summary>
    ''' Only the load handler reads this flag; it is not passed to the grid.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True
    <System.ComponentModel.Description("True= Fill at Startup. False= Not Fill"), DefaultValue(True), Category("Deklarit Work With ")> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property


    ''' <summary>
    ''' CurrentDataRow indexes into this view, so its row order must match the grid's row positions.
    ''' </summary>
    <Browsable(False), Category("Deklarit Work With ")> _
    Public Overridable ReadOnly Property DataView() As System.Data.DataView
        Get
            Return DataGrid.DataView
        End Get
    End Property

    <DefaultValue(True), Category("Deklarit Work With ")> _
  Public Overridable Property FillByPage() As Boolean
        Get
            Return DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            DataGrid.FillByPage = Value
        End Set
    End Property

    <DefaultValue(60), Category("Deklarit Work With ")> _
    Public Overridable Property PageSize() As Integer
        Get
            Return DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            DataGrid.PageSize = Value
        End Set
    End Property

    ''' <summary>
    ''' The type converter supplies the values the property grid offers for this string.
    ''' </summary>
    <DefaultValue("Fill"), Category("Deklarit Work With ")> _
    <TypeConverter(GetType(Deklarit.Controls.DeklaritDataGrid.FillMethodsConverter))> _
    Public Overridable Property FillMethod() As String
        Get
            Return DataGrid.FillMethod
        End Get
        Set(ByVal Value As String)
            DataGrid.FillMethod = Value
        End Set
    End Property

    'Show Description and Title when used as a Smart Part
    Private m_Description As String = "Work with aQuoteTemplates"
    ''' <summary>
    ''' Description and Title start with the same text and can be changed on their own.
    ''' </summary>
    Public Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
        Get
            Return m_Description
        End Get
        Set(ByVal Value As String)
            m_Description = Value
        End Set
    End Property

    Private m_Title As String = "Work with aQuoteTemplates"
    Public Property Title() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Title
        Get
            Return m_Title
        End Get
        Set(ByVal Value As String)
            m_Title = Value
        End Set
    End Property

    Private Sub aQuoteTemplatesUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Skipping the fill in design mode keeps the designer from loading data when the control
        ' is placed on a form.
        If Not DesignMode Then
            If Me.FillAtStartup Then
                Me.DataGrid.Fill()
            End If
        End If
    End Sub

    Public Sub Fill()
        Me.DataGrid.Fill()
    End Sub

    Private Sub aQuoteTemplatesUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

    End Sub


#Region " Utility Methods used to Consolidate Multiple Selected Records in Code  "

    ''' <summary>
    ''' Returns Nothing when no row is current (index -1). Otherwise index 3, for example, takes the
    ''' DataRowView at position 3 of DataView and returns its Row.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
        Get
            'if the current row is not set return null
            If Me.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            End If

            Return DirectCast(Me.DataView.Item(Me.DataGrid.CurrentRowIndex), System.Data.DataRowView).Row
        End Get
    End Property

#End Region

End Class
End Namespace
