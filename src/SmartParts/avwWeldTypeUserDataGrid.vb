' Wraps a weld-type data grid in a user control and exposes it as a smart part with a title and
' description. The paging and parameter properties keep no state of their own and pass straight
' through to the wrapped grid. When the load handler runs outside the designer, it fills the grid
' if FillAtStartup is True. Otherwise callers refill through Fill. CurrentDataRow maps the grid's
' current row index into the grid's DataView.
Imports DeKlarit.Win.Helper

Imports System.ComponentModel
Imports Microsoft.Practices.CompositeUI.SmartParts


Namespace SmartParts    
    Public Class avwWeldTypeUserDataGrid
        Inherits System.Windows.Forms.UserControl

        Implements ISmartPartInfo

#Region "Properties related to the Work With todo"
        

#Region "Deklarit Work With Properties"
        ''' <summary>
        ''' Starts True to match the DefaultValue(True) on FillAtStartup, so the designer only
        ''' serializes the property when it is changed.
        ''' </summary>
        Private m_FillAtStartup As Boolean = True
        ''' <summary>
        ''' Backing values for the ISmartPartInfo Description and Title members at the end of the
        ''' class; both can be changed at runtime.
        ''' </summary>
        Private m_Description As String = "Work with avwWeldType"
        Private m_Title As String = "Work with avwWeldType"

#End Region

#End Region

        Public Sub New()

            InitializeComponent()

        End Sub


#Region " Class Members "

        'This properties is not browsable so the Winform User Control DataGrid dont appears twice
        <Browsable(False)> _
        Public Overridable Property DataGrid() As NetAdvantage.Controls.avwWeldTypeDataGrid
            Get
                ' Every forwarding property reads the grid through this getter, so assigning
                ' another grid redirects all of them.
                Return userControlDataGridavwWeldType
            End Get
            Set(ByVal value As NetAdvantage.Controls.avwWeldTypeDataGrid)
                userControlDataGridavwWeldType = value
            End Set
        End Property


#Region "Deklarit Work With Properties Work"


        <DefaultValue(True), Category("Deklarit Work With "), Description("True= Fill at Startup. False= Not Fill")> _
        Public Overridable Property FillAtStartup() As Boolean
            Get
                Return m_FillAtStartup
            End Get
            Set(ByVal value As Boolean)
                m_FillAtStartup = value
            End Set
        End Property
        <Category("Deklarit Work With "), Browsable(False)> _
         Public Overridable ReadOnly Property DataView() As DataView
            Get
                ' CurrentDataRow indexes into this view, so positions follow the view's row order
                ' rather than the underlying table's.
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
        ''' <summary>
        ''' DefaultValue(60) only tells the designer what counts as unchanged. The value actually in
        ''' effect is whatever the grid holds.
        ''' </summary>
        <Category("Deklarit Work With "), DefaultValue(60)> _
        Public Overridable Property PageSize() As Integer
            Get
                Return DataGrid.PageSize
            End Get
            Set(ByVal Value As Integer)
                DataGrid.PageSize = Value
            End Set
        End Property

#Region "DeKlarit Data Provider Parameters"
        <Category("DeKlarit Data Provider Parameters")> _
        Public Overridable Property ParameterstrType() As String
            Get
                Return DataGrid.ParameterstrType
            End Get
            Set(ByVal Value As String)
                ' Stored on the grid itself, so it applies to whichever grid DataGrid returns at
                ' the time it is set.
                DataGrid.ParameterstrType = Value
            End Set
        End Property

#End Region
#End Region

        Private Sub avwWeldTypeUserDataGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
            ' Skipping the fill in design mode keeps the designer from loading data when it hosts
            ' the control.
            If Not DesignMode Then
                If Me.FillAtStartup Then
                    Me.DataGrid.Fill()
                End If
            End If

        End Sub

        ''' <summary>
        ''' Used to load or reload the grid on demand, for example when FillAtStartup is False.
        ''' </summary>
        Public Sub Fill()
            Me.DataGrid.Fill()


        End Sub

        Private Sub avwWeldTypeUserDataGrid_InitializeRow(ByVal sender As System.Object, ByVal e As Infragistics.win.UltraWinGrid.InitializeRowEventArgs)

        End Sub


        Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
            Get
                ' An index of -1 means no row is current, so the property returns Nothing. An
                ' index of 3 returns the DataRow behind the fourth row of the DataView.
                If (Me.DataGrid.CurrentRowIndex() = -1) Then
                    Return Nothing
                Else
                    Return Me.DataView(Me.DataGrid.CurrentRowIndex).Row
                End If
            End Get
        End Property

#End Region  ' Class Members

#Region "ISmartPartInfo Members"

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
