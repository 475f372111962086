' Wraps an aLocationsDataGrid in a user control and passes its paging, fill method and DataView
' straight through to that inner grid. Only FillAtStartup, Title and Description are stored in the
' control itself. When the load handler runs outside the designer and FillAtStartup is True, it
' fills the grid right away. Title and Description are exposed through ISmartPartInfo so a smart
' part workspace can show them.
Option Explicit On 

Imports NetAdvantage.Controls
Imports ValtatiaGeneric
Imports DeKlarit.Win.Helper
Imports DeKlarit.Win
Imports Deklarit.Practices.CompositeUI
Imports DeklaritLibrary


Namespace SmartParts

    Public Class aLocationsUserDataGrid
        Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

        Public Sub New()
            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()

        End Sub

        ''' <summary>
        ''' Starts as True to match the DefaultValue(True) attribute on FillAtStartup, so the
        ''' designer only writes a value when it has been changed.
        ''' </summary>
        Private m_FillAtStartup As Boolean = True
        Private m_Description As String = "Work with aLocations"
        Private m_Title As String = "Work with aLocations"

        ''' <summary>
        ''' Every forwarding property and Fill reach the inner grid through this property, so
        ''' swapping the grid redirects all of them. A Nothing value makes them throw
        ''' NullReferenceException.
        ''' </summary>
        <System.ComponentModel.Browsable(False)> _
       Public Overridable Property DataGrid() As aLocationsDataGrid
            Get
                Return userControlDataGridaLocations
            End Get
            Set(ByVal Value As aLocationsDataGrid)
                userControlDataGridaLocations = Value
            End Set
        End Property

        <System.ComponentModel.Description("True= Fill at Startup. False= Not Fill"), _
        System.ComponentModel.DefaultValue(True), _
        System.ComponentModel.Category("Deklarit Work With ")> _
        Public Overridable Property FillAtStartup() As Boolean
            Get
                Return m_FillAtStartup
            End Get
            Set(ByVal Value As Boolean)
                m_FillAtStartup = Value
            End Set
        End Property

        <System.ComponentModel.Category("Deklarit Work With "), _
             System.ComponentModel.Browsable(False)> _
         Public Overridable ReadOnly Property DataView() As System.Data.DataView
            Get
                ' Taken straight from the inner grid, so its order and filter are whatever the
                ' grid currently applies. CurrentDataRow indexes into it.
                Return DataGrid.DataView
            End Get
        End Property

        <System.ComponentModel.Category("Deklarit Work With "), _
            System.ComponentModel.DefaultValue(True)> _
     Public Overridable Property FillByPage() As Boolean
            Get
                ' No local copy is kept, so the getter always reflects the inner grid's current
                ' setting.
                Return DataGrid.FillByPage
            End Get
            Set(ByVal Value As Boolean)
                DataGrid.FillByPage = Value
            End Set
        End Property

        <System.ComponentModel.DefaultValue(60), _
         System.ComponentModel.Category("Deklarit Work With ")> _
        Public Overridable Property PageSize() As Integer
            Get
                Return DataGrid.PageSize
            End Get
            Set(ByVal Value As Integer)
                DataGrid.PageSize = Value
            End Set
        End Property

        <System.ComponentModel.DefaultValue("Fill"), _
        System.ComponentModel.Category("Deklarit Work With "), _
        System.ComponentModel.TypeConverter(GetType(Deklarit.Controls.DeklaritDataGrid.FillMethodsConverter))> _
        Public Overridable Property FillMethod() As String
            Get
                Return DataGrid.FillMethod
            End Get
            Set(ByVal Value As String)
                DataGrid.FillMethod = Value
            End Set
        End Property

        ''' <summary>
        ''' The DesignMode check keeps the form designer from running a real data fill while the
        ''' control is being edited.
        ''' </summary>
        Private Sub aLocationsUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
            If Not Me.DesignMode Then
                If FillAtStartup Then
                    DataGrid.Fill()
                End If
            End If
        End Sub

        Public Sub Fill()
            DataGrid.Fill()
        End Sub

        Private Sub aLocationsUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

        End Sub

        ''' <summary>
        ''' CurrentRowIndex of -1 means no current row and yields Nothing. Otherwise the index is a
        ''' position in the DataView: an index of 2 returns the row behind the view's third
        ''' DataRowView, in the view's current sort order.
        ''' </summary>
        Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
            Get
                If DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                End If

                Return Me.DataView(DataGrid.CurrentRowIndex).Row
            End Get

        End Property
        ''' <summary>
        ''' Description and Title start with the same text but are stored separately, so setting one
        ''' leaves the other unchanged.
        ''' </summary>
        Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
            Get
                Return m_Description
            End Get
            Set(ByVal Value As String)
                m_Description = Value
            End Set
        End Property
        Property Title() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Title
            Get
                Return m_Title
            End Get
            Set(ByVal Value As String)
                m_Title = Value
            End Set
        End Property
    End Class
End Namespace
