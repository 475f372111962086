' Wraps an address-types grid in a user control that exposes its fill and paging settings as
' designer properties, and serves as a smart part with its own title and description. Most
' properties forward straight to the inner grid, so they read and write the grid's state rather
' than fields of their own. Only FillAtStartup, Title and Description are stored locally. On load
' outside the designer, the grid fills itself when FillAtStartup is true, and Fill lets a host
' start the same load later.
Imports DeKlarit.DeklaritException
Imports NetAdvantage.Controllers
Imports NetAdvantage.Services
Imports NetAdvantage.WorkItems
Imports DeKlarit.Practices.CompositeUI

Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.EventBroker
Imports Microsoft.Practices.CompositeUI.SmartParts

Imports NetAdvantage.Business
Imports Deklarit.Practices.CompositeUI.Services
Imports Deklarit.Practices.CompositeUI.Infragistics

Namespace SmartParts

    Public Class xAddressTypesUserDataGrid
        Inherits System.Windows.Forms.UserControl
        Implements ISmartPartInfo

        Public Sub New()
            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()
        End Sub

        ''' <summary>
        ''' Defaults to True, so a newly placed control loads its data on Load unless a host clears
        ''' this before the control loads.
        ''' </summary>
        Private m_FillAtStartup As Boolean = True

        ''' <summary>
        ''' The setter swaps the inner grid field itself, so every forwarding property below then
        ''' acts on the replacement grid.
        ''' </summary>
        <System.ComponentModel.Browsable(False)> _
        Public Overridable Property DataGrid() As NetAdvantage.Controls.xAddressTypesDataGrid
            Get
                Return userControlDataGridxAddressTypes
            End Get
            Set(ByVal Value As NetAdvantage.Controls.xAddressTypesDataGrid)
                userControlDataGridxAddressTypes = Value
            End Set
        End Property

        <System.ComponentModel.Category("Deklarit Work With "), _
         System.ComponentModel.Description("True= Fill at Startup. False= Not Fill"), _
         System.ComponentModel.DefaultValue(True)> _
        Public Overridable Property FillAtStartup() As Boolean
            Get
                Return m_FillAtStartup
            End Get
            Set(ByVal Value As Boolean)
                m_FillAtStartup = Value
            End Set
        End Property

        <System.ComponentModel.Browsable(False), _
         System.ComponentModel.Category("Deklarit Work With ")> _
        Public Overridable ReadOnly Property DataView() As System.Data.DataView
            Get
                ' This is the grid's own view, so the positions returned by the grid's
                ' CurrentRowIndex index into it.
                Return DataGrid.DataView
            End Get
        End Property

        ''' <summary>
        ''' There is no backing field here; DefaultValue only tells the designer which value to
        ''' leave out of serialization, while the real value is whatever the grid holds.
        ''' </summary>
        <System.ComponentModel.Category("Deklarit Work With "), _
         System.ComponentModel.DefaultValue(True)> _
        Public Overridable Property FillByPage() As Boolean
            Get
                Return DataGrid.FillByPage
            End Get
            Set(ByVal Value As Boolean)
                DataGrid.FillByPage = Value
            End Set
        End Property

        <System.ComponentModel.Category("Deklarit Work With "), _
         System.ComponentModel.DefaultValue(60)> _
        Public Overridable Property PageSize() As Integer
            Get
                Return DataGrid.PageSize
            End Get
            Set(ByVal Value As Integer)
                DataGrid.PageSize = Value
            End Set
        End Property

        ''' <summary>
        ''' The type converter gives the designer a list of fill method names to choose from; the
        ''' chosen string is passed to the grid unchanged.
        ''' </summary>
        <System.ComponentModel.TypeConverter(GetType(Deklarit.Controls.DeklaritDataGrid.FillMethodsConverter)), _
         System.ComponentModel.Category("Deklarit Work With "), _
         System.ComponentModel.DefaultValue("Fill")> _
        Public Overridable Property FillMethod() As String
            Get
                Return DataGrid.FillMethod
            End Get
            Set(ByVal Value As String)
                DataGrid.FillMethod = Value
            End Set
        End Property

        Private Sub xAddressTypesUserDataGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
            ' The DesignMode check stops a data fill from running while the control is shown on a
            ' design surface.
            If Me.DesignMode = False Then
                If FillAtStartup = True Then
                    Me.DataGrid.Fill()
                End If

            End If
        End Sub

        ''' <summary>
        ''' Fills the grid regardless of FillAtStartup, using whatever FillMethod and paging
        ''' settings the grid currently holds.
        ''' </summary>
        Public Sub Fill()
            DataGrid.Fill()
        End Sub

#Region " Insert, Update and Copy default code "
        Private Sub xAddressTypesUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
        End Sub
#End Region

        'This property is used in the implementation of the commands UpdateHandler, ViewHandler and DeleteHandler
        Private ReadOnly Property CurrentDataRow() As DataRow
            Get
                ' An index of -1 means no current row, so callers must expect Nothing. Otherwise,
                ' for an index of 3, item 3 of the view is taken and its underlying Row is
                ' returned, which follows view order rather than table order.
                If Me.DataGrid.CurrentRowIndex() = -1 Then
                    Return Nothing
                Else
                    Return Me.DataView.Item(Me.DataGrid.CurrentRowIndex).Row
                End If
            End Get
        End Property


        ''' <summary>
        ''' Title and Description start with the same text and back the ISmartPartInfo members that
        ''' the hosting workspace reads.
        ''' </summary>
        Private m_Description As String = "Work with xAddressTypes"
        Public Property Description() As String Implements ISmartPartInfo.Description
            Get
                Return m_Description
            End Get
            Set(ByVal Value As String)
                m_Description = Value
            End Set
        End Property
        Private m_Title As String = "Work with xAddressTypes"
        Public Property Title() As String Implements ISmartPartInfo.Title
            Get
                Return m_Title
            End Get
            Set(ByVal Value As String)
                m_Title = Value
            End Set
        End Property

    End Class

End Namespace
