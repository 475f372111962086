' Wraps an aTestTypes data grid in a user control so it can be placed on forms and shown as a
' smart part. The paging and fill properties keep no state of their own: each reads or writes
' straight through to whichever grid the DataGrid property holds at that moment. On load the grid
' fills itself once, unless the control is in design mode or FillAtStartup was turned off
' beforehand, and Fill lets a host reload it later. Title and Description are plain strings held
' here to satisfy ISmartPartInfo.
Imports Infragistics.Win.UltraWinGrid
Imports NetAdvantage.Controller
Imports Deklarit.Controls.Interfaces
Imports Deklarit.Practices.CompositeUI
Imports Deklarit.Controls

Namespace SmartParts
Public Class aTestTypesUserDataGrid
    Inherits System.Windows.Forms.UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

    ''' <summary>
    ''' Starts True to agree with the DefaultValue(True) on FillAtStartup, and it must be set to
    ''' False before Load to suppress the initial fill.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region "DataGrid"
    <System.ComponentModel.Browsable(False)> _
     Public Overridable Property DataGrid() As Controls.aTestTypesDataGrid
        Get
            Return Me.userControlDataGridaTestTypes
        End Get
        Set(ByVal Value As Controls.aTestTypesDataGrid)
            ' Replacing the inner grid redirects every forwarding property below, since none of
            ' them caches the old grid.
            Me.userControlDataGridaTestTypes = Value
        End Set
    End Property
#End Region


    ''' <summary>
    ''' FillAtStartup Property
    ''' </summary>
    <System.ComponentModel.Category("Deklarit Work With "), _
     System.ComponentModel.Description("True= Fill at Startup. False= Not Fill"), _
     System.ComponentModel.DefaultValue(True)> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return Me.m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            Me.m_FillAtStartup = Value
        End Set
    End Property

    <System.ComponentModel.Category("Deklarit Work With "), _
        System.ComponentModel.Browsable(False)> _
    Public Overridable ReadOnly Property DataView() As System.Data.DataView
        Get
            ' Exposes the inner grid's view directly, so positions from the grid's CurrentRowIndex
            ' can be used as indexes into it.
            Return DataGrid.DataView
        End Get
    End Property

    ''' <summary>
    ''' FillByPage Property
    ''' </summary>
    <System.ComponentModel.Category("Deklarit Work With "), _
    System.ComponentModel.DefaultValue(True)> _
    Public Overridable Property FillByPage() As Boolean
        Get
            Return Me.DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            Me.DataGrid.FillByPage = Value
        End Set
    End Property

    ''' <summary>
    ''' Page Size Property
    ''' </summary>
    <System.ComponentModel.Category("Deklarit Work With "), _
    System.ComponentModel.DefaultValue(60)> _
    Public Overridable Property PageSize() As Integer
        Get
            ' The DefaultValue(60) attribute only steers designer serialization and reset; the
            ' real starting page size is whatever the inner grid holds.
            Return DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            DataGrid.PageSize = Value
        End Set
    End Property

    ''' <summary>
    ''' FillMethod Property
    ''' </summary>
    <System.ComponentModel.Category("Deklarit Work With "), _
     System.ComponentModel.DefaultValue("Fill"), _
     System.ComponentModel.TypeConverter(GetType(Deklarit.Controls.DeklaritDataGrid.FillMethodsConverter))> _
   Public Overridable Property FillMethod() As String
        Get
            Return DataGrid.FillMethod
        End Get
        Set(ByVal Value As String)
            DataGrid.FillMethod = Value
        End Set
    End Property

    Private Sub aTestTypesUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The DesignMode check keeps the designer from loading data when the control is placed on
        ' a form.
        If Not Me.DesignMode AndAlso Me.FillAtStartup Then
            Me.DataGrid.Fill()

        End If

    End Sub
    Public Sub Fill()
        Me.DataGrid.Fill()
    End Sub
    Private Sub aTestTypesUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)


    End Sub
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' -1 is the grid's no-current-row value; returning Nothing lets callers detect an
            ' empty or unselected grid without indexing the view.
            If DataGrid.CurrentRowIndex = -1 Then Return Nothing
            Return DataView(DataGrid.CurrentRowIndex).Row
        End Get
    End Property
#Region " IRepeateFor "
    Private m_Description As String = "Work with aTestTypes"
    Public Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
        Get
            Return m_Description
        End Get
        Set(ByVal Value As String)
            m_Description = Value
        End Set
    End Property

    Private m_Title As String = "Work with aTestTypes"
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
