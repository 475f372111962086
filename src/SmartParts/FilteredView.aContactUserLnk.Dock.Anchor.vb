' A user control that wraps an aContactUserLnk data grid and acts as a ready-made "work with"
' panel. Paging, fill-method and filter-key properties are passed straight through to the inner
' grid, so setting them here sets them on the grid. Title and description are kept locally and
' served through ISmartPartInfo. When the Load handler runs outside design mode, it fills the grid
' if FillAtStartup is set.
Imports System.ComponentModel

Namespace SmartParts
    Partial Public Class aContactUserLnkUserDataGrid
        Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

        ''' <summary>
        ''' Read only by the Load handler. Because it defaults to True, the grid fills as soon as
        ''' the control loads at run time unless this is turned off first.
        ''' </summary>
        Private m_FillAtStartup As Boolean = True
        ''' <summary>
        ''' Returned through ISmartPartInfo.Description and starts out the same as the title. The
        ''' two are stored separately, so changing one leaves the other as it was.
        ''' </summary>
        Private m_Description As String = "Work with aContactUserLnk"
        Private m_Title As String = "Work with aContactUserLnk"

        Public Sub New()
            InitializeComponent()
        End Sub

        ''' <summary>
        ''' Hidden from the designer's property grid. Every pass-through property below reads and
        ''' writes this grid, so assigning another grid here sends all of them to the new one.
        ''' </summary>
        <Browsable(False)> _
        Public Overridable Property DataGrid() As NetAdvantage.Controls.aContactUserLnkDataGrid
            Get
                Return userControlDataGridaContactUserLnk
            End Get
            Set(ByVal Value As NetAdvantage.Controls.aContactUserLnkDataGrid)
                userControlDataGridaContactUserLnk = Value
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

        Private Sub aContactUserLnkUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
            ' Skipping the fill in design mode stops the designer from running a data fill while
            ' the control sits on a design surface.
            If Not Me.DesignMode Then
                If FillAtStartup Then DataGrid.Fill()
            End If
        End Sub


        ''' <summary>
        ''' Fills with whatever FillMethod, paging settings and filter keys were last set on the
        ''' grid; nothing is reset first.
        ''' </summary>
        Public Sub Fill()
            DataGrid.Fill()
        End Sub

        Private Sub aContactUserLnkUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

        End Sub


        ''' <summary>
        ''' A CurrentRowIndex of -1 means there is no current row. Any other index is looked up in
        ''' DataView, so it counts rows in the view's current sort and filter order. For example,
        ''' index 2 returns the third row as the view presents it, not the third row of the table.
        ''' </summary>
        Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
            Get
                If DataGrid.CurrentRowIndex = -1 Then Return Nothing
                Return DataView(DataGrid.CurrentRowIndex).Row
            End Get
        End Property

        <Category("Deklarit Work With "), Browsable(False)> _
        Public Overridable ReadOnly Property DataView() As DataView
            Get
                Return DataGrid.DataView
            End Get
        End Property

        ''' <summary>
        ''' DefaultValue only tells the designer which value to treat as the default. The actual
        ''' value always comes from the inner grid.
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
        ''' The TypeConverter gives the designer a list of fill method names to pick from. The
        ''' chosen name is stored on the grid, not in this control.
        ''' </summary>
        <Category("Deklarit Work With "), DefaultValue("Fill"), TypeConverter(GetType(Deklarit.Controls.DeklaritDataGrid.FillMethodsConverter))> _
        Public Overridable Property FillMethod() As String
            Get
                Return DataGrid.FillMethod
            End Get
            Set(ByVal Value As String)
                DataGrid.FillMethod = Value
            End Set
        End Property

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

        ''' <summary>
        ''' Key the grid filters on when FillMethod is "FillByContactID". It has no effect under any
        ''' other fill method.
        ''' </summary>
        <Category("Deklarit Work With ")> _
        Public Overridable Property FillByContactIDContactID() As Long
            Get
                Return DataGrid.FillByContactIDContactID
            End Get
            Set(ByVal Value As Long)
                DataGrid.FillByContactIDContactID = Value
            End Set
        End Property

        ''' <summary>
        ''' Key the grid filters on when FillMethod is "FillByUserID". It is set the same way as
        ''' FillByContactIDContactID.
        ''' </summary>
        <Category("Deklarit Work With ")> _
        Public Overridable Property FillByUserIDUserID() As Long
            Get
                Return DataGrid.FillByUserIDUserID
            End Get
            Set(ByVal Value As Long)
                DataGrid.FillByUserIDUserID = Value
            End Set
        End Property
    End Class
End Namespace
