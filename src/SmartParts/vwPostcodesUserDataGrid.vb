' Hosts a vwPostcodes grid control inside a Composite UI smart part and supplies the title and
' description that ISmartPartInfo requires. On load, outside the designer and only while
' FillAtStartup is True, it asks the inner grid to fill itself, and Fill lets callers do the same
' later. Paging settings, the postcode number parameter and the DataView are not stored here. They
' are passed straight through to whichever grid DataGrid currently references. CurrentDataRow
' translates that grid's current row index into the matching row of its view.
Imports DeKlarit.Win.Helper
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Windows.Forms
Imports SteelManufacturingSystemBusinessFramework.BusinessEntities
Imports SteelManufacturingSystemBusinessFramework.DataProviders
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors


Namespace SmartParts
Public Class vwPostcodesUserDataGrid
    Implements ISmartPartInfo

    ' Methods
    Public Sub New()
        Me.components = Nothing
        ' FillAtStartup starts True to agree with its DefaultValue(True) attribute, because the
        ' designer skips serializing values equal to that default and a mismatch would change the
        ' value after a reload.
        Me.m_FillAtStartup = True
        Me.m_Description = "Work with vwPostcodes"
        Me.m_Title = "Work with vwPostcodes"
        Me.InitializeComponent()
    End Sub

    Private Sub vwPostcodesUserDataGrid_Load(ByVal sender As Object, ByVal e As EventArgs)
        ' Skips the fill while the control is hosted in the designer, so no data is loaded at
        ' design time.
        If Me.DesignMode = False Then
            If Me.FillAtStartup Then
                Me.DataGrid.Fill()
            End If
        End If
    End Sub

    Public Sub Fill()
        Me.DataGrid.Fill()
    End Sub

    Private Sub vwPostcodesUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
    End Sub

    Public Property Description() As String Implements ISmartPartInfo.Description
        Get
            Return Me.m_Description
        End Get
        Set(ByVal Value As String)
            Me.m_Description = Value
        End Set
    End Property

    Public Property Title() As String Implements ISmartPartInfo.Title
        Get
            Return Me.m_Title
        End Get
        Set(ByVal Value As String)
            Me.m_Title = Value
        End Set
    End Property

    ' Properties
    <Browsable(False)> _
    Public Overridable Property DataGrid() As NetAdvantage.Controls.vwPostcodesDataGrid
        Get
            Return Me.userControlDataGridvwPostcodes
        End Get
        Set(ByVal Value As NetAdvantage.Controls.vwPostcodesDataGrid)
            ' Replacing the inner grid retargets every pass-through property, so FillByPage,
            ' PageSize and the parameter set on the old grid are replaced by the new grid's own
            ' values.
            Me.userControlDataGridvwPostcodes = Value
        End Set
    End Property


    <Description("True= Fill at Startup. False= Not Fill"), Category("Deklarit Work With "), DefaultValue(True)> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return Me.m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            Me.m_FillAtStartup = Value
        End Set
    End Property

    <Browsable(False), Category("Deklarit Work With ")> _
    Public Overridable ReadOnly Property DataView() As DataView
        Get
            Return Me.DataGrid.DataView
        End Get
    End Property


    <Category("Deklarit Work With "), DefaultValue(True)> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return Me.DataGrid.FillByPage()
        End Get
        Set(ByVal Value As Boolean)
            Me.DataGrid.FillByPage = Value
        End Set
    End Property

    <DefaultValue(60), Category("Deklarit Work With ")> _
    Public Overridable Property PageSize() As Integer
        Get
            Return Me.DataGrid.PageSize()
        End Get
        Set(ByVal Value As Integer)
            Me.DataGrid.PageSize = Value
        End Set
    End Property

    <Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterstrPostcodeNumber() As String
        Get
            Return Me.DataGrid.ParameterstrPostcodeNumber
        End Get
        Set(ByVal Value As String)
            Me.DataGrid.ParameterstrPostcodeNumber = Value
        End Set
    End Property


    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' A CurrentRowIndex of -1 means there is no current row and yields Nothing. Otherwise
            ' an index of 3 returns the DataRow at position 3 of the view, which follows the
            ' view's sort and filter rather than the table's order.
            If DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return DataView.Item(DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property


    ' Fields
    Private m_FillAtStartup As Boolean
    Private m_Description As String
    Private m_Title As String

End Class
End Namespace
