' Wraps a typed xAttachmentType data grid in a user control so that hosts can place it and
' configure it in the designer. Most properties forward straight to the inner grid, so paging and
' fill settings live on that grid instance and not in this class. On load the grid fills itself
' unless the control is in design mode or FillAtStartup is off; Fill lets a host reload it later.
' The class also implements ISmartPartInfo, giving a composite UI shell a title and a description
' to show.
Imports System.ComponentModel

Namespace SmartParts
    Public Class xAttachmentTypeUserDataGrid
        Inherits System.Windows.Forms.UserControl
        Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

        ''' <summary>
        ''' Starts as True to match DefaultValue(True) on FillAtStartup, so the designer only writes
        ''' this setting when it differs from the default.
        ''' </summary>
        Private m_FillAtStartup As Boolean = True

        Public Sub New()
            MyBase.New()
            InitializeComponent()
        End Sub

#Region " Public properties "
        ''' <summary>
        ''' Every forwarding property below reads this grid, so replacing it leaves earlier
        ''' FillByPage, PageSize and FillMethod settings on the old instance.
        ''' </summary>
        <Browsable(False)> _
         Public Overridable Property DataGrid() As NetAdvantage.Controls.xAttachmentTypeDataGrid
            Get
                Return userControlDataGridxAttachmentType
            End Get
            Set(ByVal Value As NetAdvantage.Controls.xAttachmentTypeDataGrid)
                userControlDataGridxAttachmentType = Value
            End Set
        End Property
        <Category("Deklarit Work With "), _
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
#End Region

#Region " Public Data Methods "

        ''' <summary>
        ''' Exposes the grid's own view; CurrentDataRow indexes into it, so both rely on the same
        ''' row order.
        ''' </summary>
        <Browsable(False), Category("Deklarit Work With ")> _
        Public Overridable ReadOnly Property DataView() As System.Data.DataView
            Get
                Return Me.DataGrid.DataView
            End Get
        End Property

#End Region

#Region " Public Properties associated with Fill "

        <Category("Deklarit Work With "), DefaultValue(True)> _
        Public Overridable Property FillByPage() As Boolean
            Get
                Return Me.DataGrid.FillByPage
            End Get
            Set(ByVal Value As Boolean)
                Me.DataGrid.FillByPage = Value
            End Set
        End Property

        ''' <summary>
        ''' No backing field: the value lives on the grid, and DefaultValue(60) only tells the
        ''' designer which value to leave unserialized.
        ''' </summary>
        <Category("Deklarit Work With "), DefaultValue(60)> _
        Public Overridable Property PageSize() As Integer
            Get
                Return Me.DataGrid.PageSize
            End Get
            Set(ByVal Value As Integer)
                Me.DataGrid.PageSize = Value
            End Set
        End Property

        ''' <summary>
        ''' The type converter lets the property grid offer the grid's fill method names as choices;
        ''' the chosen name is stored on the grid.
        ''' </summary>
        <Category("Deklarit Work With "), DefaultValue("Fill"), _
         TypeConverter(GetType(Deklarit.Controls.DeklaritDataGrid.FillMethodsConverter))> _
        Public Overridable Property FillMethod() As String
            Get
                Return Me.DataGrid.FillMethod
            End Get
            Set(ByVal Value As String)
                Me.DataGrid.FillMethod = Value
            End Set
        End Property

#End Region

        Private Sub xAttachmentTypeUserDataGrid_Load(ByVal sender As Object, ByVal e As EventArgs)
            ' Skipping the fill in design mode keeps the designer from running a data load while
            ' the form is edited.
            If Not Me.DesignMode AndAlso Me.FillAtStartup Then
                DataGrid.Fill()
            End If
        End Sub

        Public Sub Fill()
            DataGrid.Fill()
        End Sub

        Private Sub xAttachmentTypeUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

        End Sub

        ''' <summary>
        ''' An index of -1 means no current row, which yields Nothing. Otherwise the index is
        ''' applied to DataView, so index 2 yields the third DataRowView and then its underlying
        ''' DataRow.
        ''' </summary>
        Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
            Get
                If Me.DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                End If
                Return CType(DataView(DataGrid.CurrentRowIndex), System.Data.DataRowView).Row
            End Get
        End Property

        '----------------
        'ISmartPartInfo implementation
        '----------------
        Dim m_Description As String = "Work with xAttachmentType"
        ''' <summary>
        ''' Title and description start with the same text, and the setters let a host replace
        ''' either one.
        ''' </summary>
        Dim m_Title As String = "Work with xAttachmentType"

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
