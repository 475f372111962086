' Wraps an inventory data grid in a user control that a CompositeUI shell can host as a smart
' part, with its title and description supplied through ISmartPartInfo. Most settings are
' forwarded to the wrapped grid rather than stored here, so reading one returns whatever the grid
' currently holds. Only the startup flag and the two display strings are kept locally. Loading the
' control outside the designer runs the first fill when the flag is set, and callers can refill
' later through Fill.
Imports System.ComponentModel

Imports NetAdvantage.Controls

Imports Infragistics.Win.UltraWinGrid

Imports DeKlarit
Imports DeKlarit.Windows
Imports DeKlarit.Windows.Controls
Imports DeKlarit.Windows.Controls.Win

Imports System.Windows.Forms.ErrorProvider
Imports DeKlarit.Reflection

Imports DeKlarit.Resources

Imports DeKlaritLibrary

Imports SmartParts
Imports Microsoft.Practices.CompositeUI.SmartParts


Namespace SmartParts


Partial Public Class aInventoryUserDataGrid
    Implements ISmartPartInfo

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

#Region "Public Propoerties"

    ''' <summary>
    ''' Replacing the grid redirects every forwarding property below. Those properties read the grid
    ''' on each call, so they would fail if it were set to Nothing.
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property DataGrid() As aInventoryDataGrid
        Get
            Return userControlDataGridaInventory
        End Get
        Set(ByVal value As aInventoryDataGrid)
            userControlDataGridaInventory = value
        End Set
    End Property

    ''' <summary>
    ''' Starts as True to match its DefaultValue attribute, so the designer serializes this property
    ''' only when it is turned off.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True
    <CategoryAttribute("Deklarit Work With "), _
     Description("True= Fill at Startup. False= Not Fill"), _
     DefaultValue(True)> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property


    <Browsable(False), Category("Deklarit Work With ")> _
    Public Overridable ReadOnly Property DataView() As System.Data.DataView
        Get
            Return DataGrid.DataView
        End Get
    End Property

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

    ''' <summary>
    ''' The DefaultValue of 60 only tells the designer when to skip serializing this property. The
    ''' starting page size itself comes from the wrapped grid.
    ''' </summary>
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

    <Category("Deklarit Work With "), _
     DefaultValue("Fill"), _
     TypeConverter(GetType(Deklarit.Controls.DeklaritDataGrid.FillMethodsConverter))> _
    Public Overridable Property FillMethod() As String
        Get
            Return DataGrid.FillMethod
        End Get
        Set(ByVal Value As String)
            DataGrid.FillMethod = Value
        End Set
    End Property

    <Category("Deklarit Work With ")> _
    Public Overridable Property FillByLocationIDLocationID() As Int64
        Get
            Return DataGrid.FillByLocationIDLocationID
        End Get
        Set(ByVal value As Int64)
            DataGrid.FillByLocationIDLocationID = value
        End Set
    End Property

    <Category("Deklarit Work With ")> _
    Public Overridable Property FillByPartIDPartID() As Int64
        Get
            Return DataGrid.FillByPartIDPartID
        End Get
        Set(ByVal value As Int64)
            DataGrid.FillByPartIDPartID = value
        End Set
    End Property

#End Region

#Region "Methods"

    Private Sub aInventoryUserDataGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Checking DesignMode keeps the designer from running a data fill while the control is
        ' being edited.
        If Not Me.DesignMode Then
            If FillAtStartup Then DataGrid.Fill()
        End If
    End Sub

    Public Sub Fill()
        DataGrid.Fill()
    End Sub


    Private Sub aInventoryUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
    End Sub

#End Region

#Region "Protected Methods"

    ''' <summary>
    ''' Returns the underlying row at the grid's current position, or Nothing when no row is current
    ''' (index -1). The index is looked up in DataView, so it assumes the grid's row order matches
    ''' the view; for example, index 2 yields the view's third row.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            If DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            End If
            Return DataView(DataGrid.CurrentRowIndex).Row
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Shown as the smart part's description until a caller assigns another text. Title below
    ''' starts with the same text.
    ''' </summary>
    Private m_Description As String = "Work with aInventory"
    Public Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
        Get
            Return m_Description
        End Get
        Set(ByVal Value As String)
            m_Description = Value
        End Set
    End Property

    Private m_Title As String = "Work with aInventory"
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
