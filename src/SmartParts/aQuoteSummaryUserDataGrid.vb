' A Windows Forms user control that wraps an aQuoteSummaryDataGrid and presents it as a composite
' UI smart part. Almost every property forwards straight to the inner grid, so paging, fill method
' and job settings are stored in the grid and not here. FillAtStartup is the one fill setting kept
' locally; the load handler reads it and calls the grid's Fill only outside design mode.
' CurrentDataRow maps the grid's current row index onto the grid's DataView. Title and Description
' are plain stored strings exposed through the smart-part interface.
#Region "Custom Using"

Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Practices.CompositeUI.SmartParts
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win
Imports Infragistics.Shared
Imports Deklarit.Win.Helper
Imports Deklarit.Model
Imports Deklarit.Resources


#End Region

Namespace SmartParts

Public Class aQuoteSummaryUserDataGrid
    Inherits UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo


    Sub New()
        MyBase.New()
        'Cette méthode est appelée par le Concepteur Windows Form.
        InitializeComponent()
    End Sub


#Region "Data Presentation"

#Region "DataGrid"
    ''' <summary>
    ''' Hidden from the property window. No property below caches the grid, so assigning a new one
    ''' through this setter redirects all of them at once.
    ''' </summary>
    <Browsable(False)> _
    Overridable Property DataGrid() As NetAdvantage.Controls.aQuoteSummaryDataGrid
        Get
            Return userControlDataGridaQuoteSummary
        End Get
        Set(ByVal Value As NetAdvantage.Controls.aQuoteSummaryDataGrid)
            userControlDataGridaQuoteSummary = Value
        End Set
    End Property


#End Region


#End Region

#Region "Deklarit Work with Controler"

#Region "Fill Properties"

#Region "FillAtStartup"

    ''' <summary>
    ''' Starts as True, so a newly placed control loads its data on Load unless the designer turns
    ''' this off.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True
    <Description("True= Fill at Startup. False= Not Fill")> _
    <Category("Deklarit Work With ")> _
    <DefaultValue(True)> _
    Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property

#End Region

#End Region


#Region "DataView"
    <Browsable(False)> _
    <Category("Deklarit Work With ")> _
    Overridable ReadOnly Property DataView() As DataView
        Get
            ' Taken from the grid on every read, so it always reflects the grid's most recent
            ' Fill.
            Return Me.DataGrid.DataView
        End Get
    End Property
#End Region


#Region "Datagrid Property"


#Region "FillByPage"
    ''' <summary>
    ''' The DefaultValue attributes here and on PageSize (True and 60) only tell the designer when
    ''' to skip serializing a value. The actual starting values come from the grid itself.
    ''' </summary>
    <Category("Deklarit Work With ")> _
    <DefaultValue(True)> _
    Overridable Property FillByPage() As Boolean
        Get
            Return Me.DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            Me.DataGrid.FillByPage = Value
        End Set
    End Property
#End Region

#Region "PageSize"
    <Category("Deklarit Work With ")> _
    <DefaultValue(60)> _
    Overridable Property PageSize() As Integer
        Get
            Return Me.DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            Me.DataGrid.PageSize = Value
        End Set
    End Property
#End Region

#Region "FillMethod"
    ''' <summary>
    ''' The converter lets the designer pick the fill method from a list. The chosen name is stored
    ''' on the grid.
    ''' </summary>
    <Category("Deklarit Work With ")> _
    <DefaultValue("Fill")> _
    <TypeConverter(GetType(Deklarit.Controls.DeklaritDataGrid.FillMethodsConverter))> _
    Overridable Property FillMethod() As String
        Get
            Return Me.DataGrid.FillMethod
        End Get
        Set(ByVal Value As String)
            Me.DataGrid.FillMethod = Value
        End Set
    End Property
#End Region

#Region "FillByJobIDJobID"
    ''' <summary>
    ''' Forwarded to the grid like FillMethod; this control keeps no copy of the value.
    ''' </summary>
    <Category("Deklarit Work With ")> _
    Overridable Property FillByJobIDJobID() As Long
        Get
            Return Me.DataGrid.FillByJobIDJobID
        End Get
        Set(ByVal Value As Long)
            Me.DataGrid.FillByJobIDJobID = Value
        End Set
    End Property
#End Region

#End Region


#End Region

#Region "Data Handling"

#Region "Initialization, Loading and Population"

#Region "Load event of the UserControl"

    Private Sub aQuoteSummaryUserDataGrid_Load(ByVal sender As Object, ByVal e As EventArgs)

        ' This check keeps the designer from running a data fill while the form is being edited.
        ' FillAtStartup then decides whether any data is loaded at all.
        If Not Me.DesignMode Then
            If Me.FillAtStartup Then
                Me.DataGrid.Fill()
            End If
        End If
    End Sub
#End Region

#Region "Fill the dataView in the dataGrid"
    ''' <summary>
    ''' Lets callers load data on demand, for example after setting FillAtStartup to False or after
    ''' changing FillMethod or FillByJobIDJobID.
    ''' </summary>
    Sub Fill()
        Me.DataGrid.Fill()
    End Sub
#End Region

#End Region

#End Region

    Private Sub aQuoteSummaryUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

    End Sub

#Region "CurrentDataRow"
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' The value -1 means no current row, and this check keeps -1 from being used as a
            ' DataView index. Otherwise an index of 3 returns the fourth row in view order, which
            ' follows the view's sort and filter rather than the table's order.
            If Me.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return Me.DataView(Me.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property
#End Region

#Region "Properties defined by the ISmartPartInfo interface"

    ''' <summary>
    ''' Title and Description start with the same text, but each is stored separately, so setting
    ''' one leaves the other unchanged.
    ''' </summary>
    Private m_Description As String = "Work with aQuoteSummary"
    Public Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
        Get
            Return Me.m_Description
        End Get
        Set(ByVal Value As String)
            Me.m_Description = Value
        End Set
    End Property

    Private m_Title As String = "Work with aQuoteSummary"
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
