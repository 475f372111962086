' A user control that wraps one aHydroSummaryDataGrid and exposes its fill and paging settings as
' designer properties. It also exposes a title and description for the composite UI smart-part
' host. Only FillAtStartup, Title and Description keep their own fields. The other properties read
' and write straight through to the inner grid, so they work only after InitializeComponent has
' created it. The load handler fills the grid once, outside design mode, when FillAtStartup is
' true, and Fill lets callers reload it later.
Imports Microsoft.VisualBasic
Imports System
Imports System.ComponentModel
Imports System.Windows.Forms
Imports DeKlarit.Win.Helper
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors

Namespace SmartParts
Partial Public Class aHydroSummaryUserDataGrid
	Inherits System.Windows.Forms.UserControl
	Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

	Public Sub New()
		
	'This call is required by the Windows Form Designer.
    InitializeComponent()
		
    End Sub
    ''' <summary>
    ''' Defaults to True, so the grid loads data on its first load unless the designer turns this
    ''' off.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True
    ''' <summary>
    ''' This and the title below are the initial values reported through ISmartPartInfo until a
    ''' caller sets them.
    ''' </summary>
    Private m_Description As String = "Work with aHydroSummary"
    Private m_Title As String = "Work with aHydroSummary"
    ''' <summary>
    ''' Setting this replaces the grid reference that every pass-through property and Fill use; the
    ''' new grid is not added to the control's Controls collection here.
    ''' </summary>
    <Browsable(False)> Public Overridable Property DataGrid() As NetAdvantage.Controls.aHydroSummaryDataGrid
        Get
            Return Me.userControlDataGridaHydroSummary
        End Get
        Set(ByVal Value As NetAdvantage.Controls.aHydroSummaryDataGrid)
            Me.userControlDataGridaHydroSummary = Value
        End Set
    End Property
    <Description("True= Fill at Startup. False= Not Fill"), Category("Deklarit Work With "), DefaultValue(True)> Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property
    <Browsable(False), Category("Deklarit Work With ")> Public Overridable ReadOnly Property DataView() As System.Data.DataView
        Get
            Return Me.DataGrid.DataView
        End Get

    End Property
    <Category("Deklarit Work With "), DefaultValue(True)> Public Overridable Property FillByPage() As Boolean
        Get
            Return Me.DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            Me.DataGrid.FillByPage = Value
        End Set
    End Property

    <Category("Deklarit Work With "), DefaultValue(60)> Public Overridable Property PageSize() As Integer
        Get
            Return Me.DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            Me.DataGrid.PageSize = Value
        End Set
    End Property
    <Category("Deklarit Work With "), DefaultValue("Fill"), TypeConverter(GetType(Deklarit.Controls.DeklaritDataGrid.FillMethodsConverter))> Public Overridable Property FillMethod() As String
        Get
            Return Me.DataGrid.FillMethod
        End Get
        Set(ByVal Value As String)
            Me.DataGrid.FillMethod = Value
        End Set
    End Property
    ''' <summary>
    ''' Passed straight to the grid, which keeps the value; this control stores no copy.
    ''' </summary>
    <Category("Deklarit Work With ")> Public Overridable Property FillByJobIDJobID() As Long
        Get
            Return Me.DataGrid.FillByJobIDJobID
        End Get
        Set(ByVal Value As Long)
            Me.DataGrid.FillByJobIDJobID = Value
        End Set
    End Property
    <Category("Deklarit Work With ")> Public Overridable Property FillByChargeTypeIDChargeTypeID() As Long
        Get
            Return Me.DataGrid.FillByChargeTypeIDChargeTypeID
        End Get
        Set(ByVal Value As Long)
            Me.DataGrid.FillByChargeTypeIDChargeTypeID = Value
        End Set
    End Property

    Private Sub aHydroSummaryUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The DesignMode check stops the designer from querying data when the control is dropped
        ' on a form.
        If Not (Me.DesignMode) Then
            If (Me.FillAtStartup) Then
                Me.DataGrid.Fill()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Delegates to the grid, so whatever FillMethod, FillByPage and PageSize the grid holds at the
    ''' time of the call apply.
    ''' </summary>
    Public Sub Fill()

        Me.DataGrid.Fill()
    End Sub


	Private Sub aHydroSummaryUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)


	End Sub

    ''' <summary>
    ''' Returns Nothing when the grid reports -1 for no current row. Otherwise the index is read as
    ''' a position in the DataView, so a sorted or filtered view gives the row shown at that
    ''' position, not the table row at that index.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            If (Me.DataGrid.CurrentRowIndex = -1) Then
                Return Nothing
            Else
                Return Me.DataView.Item(Me.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property

    ''' <summary>
    ''' Settable by the host at any time; each value is independent of the grid's state.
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

End Class
End Namespace
