' Wraps a vwAddressTypesDataGrid in a user control that a Composite UI workspace can host, and
' supplies its title and description through ISmartPartInfo. The paging and data provider
' parameter properties hold no state of their own. Each one reads or writes the wrapped grid on
' every call, so they follow whichever grid DataGrid currently holds. Filling happens either
' through the public Fill method or through the load handler, which skips it in the designer or
' when FillAtStartup is False.
Imports NetAdvantage.Controls
Imports Microsoft.Practices.CompositeUI.SmartParts

Namespace SmartParts
Public Class vwAddressTypesUserDataGrid
    Implements ISmartPartInfo

    ''' <summary>
    ''' Starts True to agree with the DefaultValue(True) on FillAtStartup, so the designer only
    ''' serializes the property when it has been turned off.
    ''' </summary>
    Dim m_FillAtStartup As Boolean = True

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call


    End Sub

    ''' <summary>
    ''' Replacing the grid redirects every forwarding property below. While it is Nothing, those
    ''' properties and Fill throw a NullReferenceException.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public Overridable Property DataGrid() As NetAdvantage.Controls.vwAddressTypesDataGrid
        Get
            Return userControlDataGridvwAddressTypes
        End Get
        Set(ByVal Value As NetAdvantage.Controls.vwAddressTypesDataGrid)
            userControlDataGridvwAddressTypes = Value
        End Set
    End Property

    <System.ComponentModel.DefaultValue(True), _
    System.ComponentModel.Description("True= Fill at Startup. False= Not Fill"), _
    System.ComponentModel.Category("Deklarit Work With ")> _
Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property

    <System.ComponentModel.Category("Deklarit Work With "), System.ComponentModel.Browsable(False)> _
    Public Overridable ReadOnly Property DataView() As System.Data.DataView
        Get
            Return DataGrid.DataView
        End Get
    End Property

    <System.ComponentModel.DefaultValue(True), System.ComponentModel.Category("Deklarit Work With ")> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            DataGrid.FillByPage = Value
        End Set
    End Property

    <System.ComponentModel.DefaultValue(60), System.ComponentModel.Category("Deklarit Work With ")> _
    Public Overridable Property PageSize() As Integer
        Get
            Return DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            DataGrid.PageSize = Value
        End Set
    End Property

    <System.ComponentModel.Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterstrAddressType() As String
        Get
            Return DataGrid.ParameterstrAddressType
        End Get
        Set(ByVal Value As String)
            DataGrid.ParameterstrAddressType = Value
        End Set
    End Property

    <System.ComponentModel.Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterblnIsActive() As Boolean
        Get
            Return DataGrid.ParameterblnIsActive
        End Get
        Set(ByVal Value As Boolean)
            DataGrid.ParameterblnIsActive = Value
        End Set
    End Property

    Private Sub vwAddressTypesUserDataGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' DesignMode is checked first so that opening the control in the designer never calls Fill
        ' on the grid.
        If Not Me.DesignMode Then
            If Me.FillAtStartup Then
                DataGrid.Fill()
            End If
        End If
    End Sub

    Public Sub Fill()
        DataGrid.Fill()
    End Sub

    Private Sub vwAddressTypesUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

    End Sub

    Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
        Get
            ' A CurrentRowIndex of -1 means there is no current row and yields Nothing. Otherwise
            ' the index is taken in the DataView's sorted and filtered order, so index 2 returns
            ' the DataRow behind the view's third row.
            If DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return DataView(DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property

    ''' <summary>
    ''' These are the default texts reported through ISmartPartInfo, and the Description and Title
    ''' properties can overwrite them.
    ''' </summary>
    Dim m_Description As String = "Work with vwAddressTypes"
    Dim m_Title As String = "Work with vwAddressTypes"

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
