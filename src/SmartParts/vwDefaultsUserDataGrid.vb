' A smart part that wraps a vwDefaultsDataGrid control and exposes its paging settings, key
' parameter and data view through its own properties, so a host works with one panel. Its load
' handler, outside the designer, fills the grid only when FillAtStartup is True. Otherwise the
' host must call Fill itself. Title and description text reach the composite UI through
' ISmartPartInfo, and the grid's current row index can be mapped back to the underlying DataRow.
Imports System.Drawing
Imports System.Windows.Forms
Imports System.ComponentModel

Imports System.Data.SqlClient

Imports System.Resources
Imports Infragistics.Win.UltraWinGrid

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinMaskedEdit

Imports Microsoft.Practices.CompositeUI.SmartParts

Imports SteelManufacturingSystemBusinessFramework.ApplicationBusinessObjects
Imports DeKlarit.Resources
Imports DeKlarit.Win.Helper

Namespace SmartParts
Partial Public Class vwDefaultsUserDataGrid
    Implements ISmartPartInfo


#Region "Attributes "
    ''' <summary>
    ''' Defaults to True, matching the DefaultValue attribute, so data loads at startup unless a
    ''' host sets this to False before the load handler runs.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True
#End Region

#Region "Properties "
    ''' <summary>
    ''' The delegating properties below read and write this grid directly, so the grid must already
    ''' exist when they are used.
    ''' </summary>
    <Browsable(False)> Public Overridable Property DataGrid() As NetAdvantage.Controls.vwDefaultsDataGrid
        Get
            Return userControlDataGridvwDefaults
        End Get
        Set(ByVal Value As NetAdvantage.Controls.vwDefaultsDataGrid)
            userControlDataGridvwDefaults = Value
        End Set
    End Property
    <Category("Deklarit Work With "), Description("True= Fill at Startup. False= Not Fill"), DefaultValue(True)> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property
    <Browsable(False), Category("Deklarit Work With ")> _
    Public Overridable ReadOnly Property DataView() As DataView
        Get
            ' CurrentDataRow combines this view with the grid's CurrentRowIndex, so both refer to
            ' the same grid.
            Return DataGrid.DataView
        End Get
    End Property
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
    Public Overridable Property PageSize() As Int32
        Get
            Return DataGrid.PageSize
        End Get
        Set(ByVal Value As Int32)
            DataGrid.PageSize = Value
        End Set
    End Property
    <Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterstrKey() As String
        Get
            Return DataGrid.ParameterstrKey
        End Get
        Set(ByVal Value As String)
            DataGrid.ParameterstrKey = Value
        End Set
    End Property
#End Region

    Private m_Description As String = "Work with vwDefaults"
    Private m_Title As String = "Work with vwDefaults"

    Private Sub vwDefaultsUserDataGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The DesignMode check stops the grid from being filled while the control is open in the
        ' designer.
        If Not DesignMode Then
            If FillAtStartup Then
                DataGrid.Fill()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Public way to fill the grid when FillAtStartup is False or the data must be loaded again.
    ''' </summary>
    Public Sub Fill()
        DataGrid.Fill()
    End Sub
    Private Sub vwDefaultsUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

    End Sub

#Region "Data Base Access "
    ''' <summary>
    ''' An index of -1 means no row is selected and gives Nothing. Any other index is used on
    ''' DataView, so index 3 returns DataView(3).Row.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            If DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return DataView(DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property
#End Region

#Region "ISmartPartInfo Members "

    ''' <summary>
    ''' The values returned here and from Title start as the defaults set in the fields above until
    ''' a host replaces them.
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
