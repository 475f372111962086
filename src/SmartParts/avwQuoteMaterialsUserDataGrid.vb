' Hosts an avwQuoteMaterialsDataGrid inside a user control and forwards its paging, DataView and
' job-section parameter properties straight to that inner grid, keeping no copies of them. The
' load routine and the public Fill both delegate to the grid's own Fill. A default-on
' FillAtStartup flag decides whether loading fills automatically. CurrentDataRow maps the grid's
' current index onto the DataView. Title and Description fulfil ISmartPartInfo for the composite
' UI shell.
Imports DeklaritResources.StringResources
Imports NetAdvantage.Controls
Imports System.ComponentModel

Namespace SmartParts

    Public Class avwQuoteMaterialsUserDataGrid
        Inherits System.Windows.Forms.UserControl
        Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

#Region " Constructors "

        Public Sub New()

            ' This call is required by the Windows Form Designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.

        End Sub

#End Region

#Region " Protected Methods "

        ''' <summary>
        ''' Every pass-through property below reads whichever grid this holds at call time, so
        ''' assigning a new grid redirects all of them.
        ''' </summary>
        <Browsable(False)>
        Public Overridable Property DataGrid() As avwQuoteMaterialsDataGrid
            Get
                Return userControlDataGridavwQuoteMaterials
            End Get
            Set(ByVal Value As avwQuoteMaterialsDataGrid)
                userControlDataGridavwQuoteMaterials = Value
            End Set
        End Property

        ''' <summary>
        ''' Starts True to agree with the DefaultValue attribute, so the designer treats True as
        ''' unchanged.
        ''' </summary>
        Private m_FillAtStartup As Boolean = True

        <Category("Deklarit Work With ")>
        <DefaultValue(True)>
        <Description("True= Fill at Startup. False= Not Fill")>
        Public Overridable Property FillAtStartup() As Boolean
            Get
                Return m_FillAtStartup
            End Get
            Set(ByVal Value As Boolean)
                m_FillAtStartup = Value
            End Set
        End Property

        <Browsable(False)>
        <Category("Deklarit Work With ")>
        Public Overridable ReadOnly Property DataView() As DataView
            Get
                Return DataGrid.DataView
            End Get
        End Property

        ''' <summary>
        ''' Stored only on the inner grid; reading it returns the grid's current value, not a value
        ''' kept here.
        ''' </summary>
        <Category("Deklarit Work With ")>
        <DefaultValue(True)>
        Public Overridable Property FillByPage() As Boolean
            Get
                Return DataGrid.FillByPage
            End Get
            Set(ByVal Value As Boolean)
                DataGrid.FillByPage = Value
            End Set
        End Property

        <Category("Deklarit Work With ")>
        <DefaultValue(60)>
        Public Overridable Property PageSize() As Integer
            Get
                Return DataGrid.PageSize
            End Get
            Set(ByVal Value As Integer)
                DataGrid.PageSize = Value
            End Set
        End Property

        ''' <summary>
        ''' Held by the inner grid, not by this control, so it follows the grid if the grid is
        ''' replaced.
        ''' </summary>
        <Category("DeKlarit Data Provider Parameters")>
        Public Overridable Property ParameterlngJobSectionID() As Long
            Get
                Return DataGrid.ParameterlngJobSectionID
            End Get
            Set(ByVal Value As Long)
                DataGrid.ParameterlngJobSectionID = Value
            End Set
        End Property

#End Region

#Region " Private Methods "

        Private Sub avwQuoteMaterialsUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
            ' The DesignMode check stops the designer surface from running a data fill when the
            ' control is placed on a form.
            If Not Me.DesignMode Then 'Fill the grid if the user set FillAtSartup = True
                If FillAtStartup Then
                    DataGrid.Fill()
                End If
            End If
        End Sub

#End Region

        ''' <summary>
        ''' Lets callers fill on demand, for example after setting the job-section parameter while
        ''' FillAtStartup is False.
        ''' </summary>
        Public Sub Fill()
            DataGrid.Fill()
        End Sub

        Private Sub avwQuoteMaterialsUserDataGrid_InitializeRow( _
            ByVal sender As System.Object, _
            ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
        End Sub

        ''' <summary>
        ''' An index of -1 means the grid has no current row, so Nothing is returned. Otherwise the
        ''' index is applied to the DataView in view order, so index 2 yields the third row as
        ''' sorted or filtered, which may differ from table order.
        ''' </summary>
        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                If DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                Else
                    Return Me.DataView(DataGrid.CurrentRowIndex).Row()
                End If
            End Get
        End Property
#Region "ISmartPartInfo Members"

        ''' <summary>
        ''' Default text returned through ISmartPartInfo until a caller sets another description.
        ''' </summary>
        Private m_Description As String = "Work with avwQuoteMaterials"

        Public Property Description() As String _
            Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
            Get
                Return m_Description
            End Get
            Set(ByVal Value As String)
                m_Description = Value
            End Set
        End Property

        Private m_Title As String = "Work with avwQuoteMaterials"

        Public Property Title() As String _
            Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Title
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
