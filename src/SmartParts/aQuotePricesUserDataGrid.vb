' Wraps the aQuotePrices grid in a user control that also reports its own title and description to
' the composite UI. Nearly every public property forwards to the inner grid returned by DataGrid,
' so reads and writes go straight to whichever grid instance that property currently holds. On
' load it fills the grid once, but only at run time and only when FillAtStartup is True. Fill
' refills the grid on demand with whatever FillMethod and filter value are set at that moment.
Imports DeKlarit.Data
Imports DeKlarit.Win.Helper
Imports Deklarit.Controls
Imports Infragistics.Win.UltraWinGrid
Imports NetAdvantage.Controls

Namespace SmartParts
    Partial Public Class aQuotePricesUserDataGrid
        Inherits System.Windows.Forms.UserControl
        Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

        Public Sub New()
            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()

            'Add any initialization after the InitializeComponent() call

        End Sub

        ''' <summary>
        ''' Backs FillAtStartup. It starts True, matching that property's DefaultValue attribute, so
        ''' a designer that leaves it unchanged stores nothing and the grid still fills on load.
        ''' </summary>
        Private m_FillAtStartup As Boolean = True
        Private Sub aQuotePricesUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
            ' DesignMode is True inside the designer, so the grid never runs a data fill while the
            ' form is being edited.
            If Not Me.DesignMode Then
                If FillAtStartup Then
                    Me.DataGrid.Fill()
                End If
            End If
        End Sub

        ''' <summary>
        ''' Always fills, whatever FillAtStartup holds; callers set FillMethod and any filter value
        ''' before calling this.
        ''' </summary>
        Public Sub Fill()
            Me.DataGrid.Fill()
        End Sub

        Private Sub aQuotePricesUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

        End Sub

        ''' <summary>
        ''' Gives the DataRow under the grid's current position, or Nothing when CurrentRowIndex is
        ''' -1 (no current row).
        ''' </summary>
        Private ReadOnly Property CurrentDataRow As DataRow
            Get
                If DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                Else
                    ' The index is a position in the DataView, so it follows the view's sorting
                    ' and filtering and not the order of rows in the underlying table.
                    Return DataView(DataGrid.CurrentRowIndex).Row
                End If
            End Get
        End Property
        '
        ' Set the Description and Title of our SmartPartInfo when the object is created
        '
        Private m_Description As String = "Work with aQuotePrices"
        ''' <summary>
        ''' Both strings are returned through the ISmartPartInfo members below and can be replaced
        ''' at run time through their setters.
        ''' </summary>
        Private m_Title As String = "Work with aQuotePrices"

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

        <System.ComponentModel.Browsable(False)> _
        Public Overridable Property DataGrid() As NetAdvantage.Controls.aQuotePricesDataGrid
            Get
                ' Replacing the grid through the setter retargets every forwarding property below
                ' (DataView, FillByPage, PageSize, FillMethod, FillByJobIDJobID) to the new
                ' instance.
                Return userControlDataGridaQuotePrices
            End Get
            Set(ByVal Value As NetAdvantage.Controls.aQuotePricesDataGrid)
                userControlDataGridaQuotePrices = Value
            End Set
        End Property

        <System.ComponentModel.Category("Deklarit Work With "), System.ComponentModel.Description("True= Fill at Startup. False= Not Fill"), System.ComponentModel.DefaultValue(True)> _
        Public Overridable Property FillAtStartup() As Boolean
            Get
                Return m_FillAtStartup
            End Get
            Set(ByVal Value As Boolean)
                m_FillAtStartup = Value
            End Set
        End Property
        <System.ComponentModel.Browsable(False), System.ComponentModel.Category("Deklarit Work With ")> _
        Public Overridable ReadOnly Property DataView() As System.Data.DataView
            Get
                ' Read-only and stored nowhere else; it is whatever view the inner grid exposes
                ' when this is read.
                Return Me.DataGrid.DataView
            End Get
        End Property
        <System.ComponentModel.Category("Deklarit Work With "), System.ComponentModel.DefaultValue(True)> _
        Public Overridable Property FillByPage() As Boolean
            Get
                ' The DefaultValue attribute only affects designer serialization; the live value
                ' always comes from the grid.
                Return Me.DataGrid.FillByPage
            End Get
            Set(ByVal Value As Boolean)
                Me.DataGrid.FillByPage = Value
            End Set
        End Property
        <System.ComponentModel.Category("Deklarit Work With "), System.ComponentModel.DefaultValue(60)> _
        Public Overridable Property PageSize() As Integer
            Get
                Return Me.DataGrid.PageSize
            End Get
            Set(ByVal Value As Integer)
                Me.DataGrid.PageSize = Value
            End Set
        End Property
        ''' <summary>
        ''' The TypeConverter gives the property window a list of fill methods to choose from
        ''' instead of free text.
        ''' </summary>
        <System.ComponentModel.Category("Deklarit Work With "), System.ComponentModel.DefaultValue("Fill"), System.ComponentModel.TypeConverter(GetType(Deklarit.Controls.DeklaritDataGrid.FillMethodsConverter))> _
        Public Overridable Property FillMethod() As String
            Get
                Return Me.DataGrid.FillMethod
            End Get
            Set(ByVal Value As String)
                Me.DataGrid.FillMethod = Value
            End Set
        End Property
        <System.ComponentModel.Category("Deklarit Work With ")> _
        Public Overridable Property FillByJobIDJobID() As Long
            Get
                ' Holds the JobID filter value, which is only used when FillMethod is
                ' "FillByJobID".
                Return Me.DataGrid.FillByJobIDJobID
            End Get
            Set(ByVal Value As Long)
                Me.DataGrid.FillByJobIDJobID = Value
            End Set
        End Property

    End Class
End Namespace
