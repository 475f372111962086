' Wraps an xAddressesDataGrid in a user control that a Composite UI host can show as a smart part.
' Most of its properties simply read or write the same-named setting on the inner grid, so paging,
' fill method and filter values all live on that grid and not here. FillAtStartup is the one fill
' setting kept locally, and the load handler uses it to decide whether to fill the grid at once.
' Title and Description are also local, for hosts reading ISmartPartInfo.
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports System.Data.SqlClient
Imports SteelManufacturingSystemBusiness
Imports DeklaritLibrary.DAObjects
Imports DeklaritLibrary
Imports System.ComponentModel
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Deklarit.Controls

Namespace SmartParts
Partial Public Class xAddressesUserDataGrid
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

    ''' <summary>
    ''' Read only by the load handler; the True default means a grid placed with no setup fills
    ''' itself when loaded.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True

    Sub New()
        InitializeComponent()
    End Sub

#Region "Properties"

    ''' <summary>
    ''' All the pass-through properties below go through this getter, so assigning another grid here
    ''' makes them act on that grid from then on. Browsable(False) keeps it out of the designer's
    ''' property grid.
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property DataGrid() As NetAdvantage.Controls.xAddressesDataGrid
        Get
            Return userControlDataGridxAddresses
        End Get
        Set(ByVal Value As NetAdvantage.Controls.xAddressesDataGrid)
            userControlDataGridxAddresses = Value
        End Set
    End Property


    ''' <summary>
    ''' DefaultValue(True) matches the field initializer, so the designer writes this property into
    ''' generated code only when it is set to False.
    ''' </summary>
    <Category("Deklarit Work With "), Description("True= Fill at Startup. False= Not Fill"), DefaultValue(True)> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property

    ''' <summary>
    ''' Read-only view of the inner grid's data; CurrentDataRow indexes into it to find the selected
    ''' row.
    ''' </summary>
    <Category("Deklarit Work With "), Browsable(False)> _
    Public Overridable ReadOnly Property DataView() As DataView
        Get
            Return DataGrid.DataView
        End Get
    End Property

    ''' <summary>
    ''' Nothing is stored here, so the value seen is always the one the inner grid currently holds.
    ''' </summary>
    <Category("Deklarit Work With "), DefaultValue(True)> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            DataGrid.FillByPage = Value
        End Set
    End Property

    <Category("Deklarit Work With "), DefaultValue(60)> _
    Public Overridable Property PageSize() As Integer
        Get
            Return DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            DataGrid.PageSize = Value
        End Set
    End Property


    ''' <summary>
    ''' The TypeConverter gives the designer a list of fill method names to pick from in place of
    ''' free text.
    ''' </summary>
    <Category("Deklarit Work With "), TypeConverter(GetType(Deklarit.Controls.DeklaritDataGrid.FillMethodsConverter)), DefaultValue("Fill")> _
            Public Overridable Property FillMethod() As String
        Get
            Return DataGrid.FillMethod
        End Get
        Set(ByVal Value As String)
            DataGrid.FillMethod = Value
        End Set
    End Property


    ''' <summary>
    ''' The FillBy values below are handed straight to the inner grid with no check here; zero or
    ''' any other Long is passed on as given.
    ''' </summary>
    <System.ComponentModel.Category("Deklarit Work With ")> _
    Public Overridable Property FillByCompanyIDCompanyID() As Long
        Get
            Return DataGrid.FillByCompanyIDCompanyID
        End Get
        Set(ByVal Value As Long)
            DataGrid.FillByCompanyIDCompanyID = Value
        End Set
    End Property

    <System.ComponentModel.Category("Deklarit Work With ")> _
    Public Overridable Property FillByCountryIDCountryID() As Long
        Get
            Return DataGrid.FillByCountryIDCountryID
        End Get
        Set(ByVal Value As Long)
            DataGrid.FillByCountryIDCountryID = Value
        End Set
    End Property

    <System.ComponentModel.Category("Deklarit Work With ")> _
    Public Overridable Property FillBySuburbIDSuburbID() As Long
        Get
            Return DataGrid.FillBySuburbIDSuburbID
        End Get
        Set(ByVal Value As Long)
            DataGrid.FillBySuburbIDSuburbID = Value
        End Set
    End Property

    <System.ComponentModel.Category("Deklarit Work With ")> _
    Public Overridable Property FillByStateIDStateID() As Long
        Get
            Return DataGrid.FillByStateIDStateID
        End Get
        Set(ByVal Value As Long)
            DataGrid.FillByStateIDStateID = Value
        End Set
    End Property

    <System.ComponentModel.Category("Deklarit Work With ")> _
    Public Overridable Property FillByAddressTypeIDAddressTypeID() As Long
        Get
            Return DataGrid.FillByAddressTypeIDAddressTypeID
        End Get
        Set(ByVal Value As Long)
            DataGrid.FillByAddressTypeIDAddressTypeID = Value
        End Set
    End Property

    <System.ComponentModel.Category("Deklarit Work With ")> _
    Public Overridable Property FillByPostcodeIDPostcodeID() As Long
        Get
            Return DataGrid.FillByPostcodeIDPostcodeID
        End Get
        Set(ByVal Value As Long)
            DataGrid.FillByPostcodeIDPostcodeID = Value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Lets the host reload on demand, for example after changing a FillBy value, whatever
    ''' FillAtStartup says.
    ''' </summary>
    Sub Fill()
        DataGrid.Fill()
    End Sub

#Region "Misc Actions"

    Private Sub xAddressesUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The design-mode check stops a data fill from running while the control is opened in the
        ' designer.
        If Not (Me.DesignMode) Then
            If FillAtStartup Then
                DataGrid.Fill()
            End If
        End If
    End Sub

    Private Sub xAddressesUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

    End Sub

#End Region

#Region "Properties"

    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' -1 means no grid row is current, so Nothing is returned in place of indexing the
            ' view.
            If DataGrid.CurrentRowIndex = -1 Then Return Nothing
            ' The grid row index is used directly as a position in the DataView: index 2 gives the
            ' Row of the view's third entry.
            Return DataView(DataGrid.CurrentRowIndex).Row
        End Get
    End Property

#End Region

#Region "ISmartPartInfo Members"

    ''' <summary>
    ''' Starts out the same as the title, but each can be set on its own.
    ''' </summary>
    Private m_Description As String = "Work with xAddresses"

    Public Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
        Get
            Return m_Description
        End Get
        Set(ByVal Value As String)
            m_Description = Value
        End Set
    End Property

    Private m_Title As String = "Work with xAddresses"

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
