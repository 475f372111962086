' Wraps an xCompanyTypesDataGrid in a user control that forwards its paging and fill-method
' settings to that grid, exposes the grid's DataView, and supplies a title and description to the
' composite UI through ISmartPartInfo. When the Load handler runs outside the designer, it fills
' the grid at once unless FillAtStartup is False; in that case callers must call Fill themselves.
' CurrentDataRow turns the grid's current row index into a row of the exposed DataView.
Namespace SmartParts
Partial Public Class xCompanyTypesUserDataGrid
    Inherits System.Windows.Forms.UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

#Region "PRIVATE vars"
    ''' <summary>
    ''' Read only by the Load handler, so changing it after Load has run does not trigger or cancel
    ''' a fill.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True
#End Region

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

#Region "Public properties"

    '*--------------------------------------------------------------------*
    '*DataGrid property
    '*--------------------------------------------------------------------*
    <System.ComponentModel.Browsable(False)> _
    Public Overridable Property DataGrid() As Global.NetAdvantage.Controls.xCompanyTypesDataGrid
        Get
            ' Every forwarding property below goes through this property, so assigning a different
            ' grid redirects all of them; if it were Nothing, those members would throw a
            ' NullReferenceException.
            Return userControlDataGridxCompanyTypes
        End Get
        Set(ByVal Value As Global.NetAdvantage.Controls.xCompanyTypesDataGrid)
            userControlDataGridxCompanyTypes = Value
        End Set
    End Property

    '*--------------------------------------------------------------------*
    '*FillAtStartup property
    '*--------------------------------------------------------------------*
    <System.ComponentModel.DefaultValue(True)> _
    <System.ComponentModel.Description("True= Fill at Startup. False= Not Fill")> _
    <System.ComponentModel.Category("Deklarit Work With ")> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property

    '*--------------------------------------------------------------------*
    '*DataView property
    '*--------------------------------------------------------------------*
    <System.ComponentModel.Browsable(False)> _
    <System.ComponentModel.Category("Deklarit Work With ")> _
    Public Overridable ReadOnly Property DataView() As System.Data.DataView
        Get
            ' Comes from the grid, so it reflects the grid's current sorting and filtering;
            ' CurrentDataRow indexes into this view, not into the underlying table.
            Return Me.DataGrid.DataView
        End Get
    End Property

    '*--------------------------------------------------------------------*
    '*FillByPage property
    '*--------------------------------------------------------------------*
    <System.ComponentModel.DefaultValue(True)> _
    <System.ComponentModel.Category("Deklarit Work With ")> _
    Public Overridable Property FillByPage() As Boolean
        Get
            ' The DefaultValue attribute only affects designer serialization; the effective value
            ' is whatever the inner grid holds.
            Return Me.DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            Me.DataGrid.FillByPage = Value
        End Set
    End Property

    '*--------------------------------------------------------------------*
    '*PageSize property
    '*--------------------------------------------------------------------*
    <System.ComponentModel.DefaultValue(60)> _
    <System.ComponentModel.Category("Deklarit Work With ")> _
    Public Overridable Property PageSize() As Integer
        Get
            ' The DefaultValue of 60 only tells the designer what counts as default; the grid's
            ' own PageSize is what is returned and changed.
            Return Me.DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            Me.DataGrid.PageSize = Value
        End Set
    End Property

    '*--------------------------------------------------------------------*
    '*FillMethod property
    '*--------------------------------------------------------------------*
    <System.ComponentModel.DefaultValue("Fill")> _
    <System.ComponentModel.Category("Deklarit Work With ")> _
    <System.ComponentModel.TypeConverter(GetType(Deklarit.Controls.DeklaritDataGrid.FillMethodsConverter))> _
    Public Overridable Property FillMethod() As String
        Get
            ' The TypeConverter gives the designer a list of fill method names to choose from; the
            ' chosen string is stored on the inner grid, not in this control.
            Return Me.DataGrid.FillMethod
        End Get
        Set(ByVal Value As String)
            Me.DataGrid.FillMethod = Value
        End Set
    End Property
#End Region

#Region "Events overrides"

    '*--------------------------------------------------------------------*
    '*OnEvents overrides
    '*--------------------------------------------------------------------*
    Private Sub xCompanyTypesUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Skipping the fill in design mode keeps the designer from running data access while the
        ' form is being edited.
        If Not Me.DesignMode Then
            If FillAtStartup Then

                Me.DataGrid.Fill()

            End If
        End If
    End Sub

#End Region

#Region "Methods"

    '*--------------------------------------------------------------------*
    '*Methods
    '*--------------------------------------------------------------------*

    Public Sub Fill()
        ' Use this to load or reload when FillAtStartup is False, or after fill settings have
        ' changed.
        DataGrid.Fill()
    End Sub

    Private Sub xCompanyTypesUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
    End Sub

#Region "Properties"
    Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
        Get
            ' An index of -1 means the grid has no current row, so Nothing is returned instead of
            ' indexing the view; for example, an index of 2 yields the third row in the view's
            ' sorted and filtered order.
            If Me.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return Me.DataView(Me.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property
#End Region

#End Region

#Region "ISmartPartInfo Members"
    ''' <summary>
    ''' Both fields start with the same text, but each can be set on its own through Description and
    ''' Title.
    ''' </summary>
    Private m_Description As String = "Work with xCompanyTypes"
    Private m_Title As String = "Work with xCompanyTypes"


    '*--------------------------------------------------------------------*
    '*Description Property
    '*--------------------------------------------------------------------*
    Public Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
        Get

            Return m_Description

        End Get
        Set(ByVal Value As String)

            m_Description = Value

        End Set
    End Property

    '*--------------------------------------------------------------------*
    '*Title Property
    '*--------------------------------------------------------------------*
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
