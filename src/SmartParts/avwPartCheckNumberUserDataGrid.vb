' Hosts an avwPartCheckNumberDataGrid inside a user control that a CompositeUI workspace can show
' as a smart part, and supplies the tab Title and Description through ISmartPartInfo. Paging, page
' size, the strNumber parameter and the data view are not stored here. They are read and written
' straight through the DataGrid property, so they always act on whichever grid that property
' currently holds. Data is loaded only through the grid's Fill, either from the Load handler when
' FillAtStartup is set or on demand through the public Fill method.
#Region " Imports "

Imports System

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Imports DeKlarit.Windows.Controls
Imports DeKlarit.Win.Helper

Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.SmartParts

Imports NetAdvantage.Controls
Imports SteelManufacturingSystemBusinessFramework

#End Region

#Region " Namespace "

Namespace SmartParts
#End Region
Public Class avwPartCheckNumberUserDataGrid
Inherits System.Windows.Forms.UserControl
Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo


#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
#End Region

#Region "Constant & var members"

#Region "Constants"

#End Region

#Region "Variables"

    ''' <summary>
    ''' Consulted only by the Load handler; the public Fill method ignores it.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True

#End Region
#End Region

#Region "Properties"

''' <summary>
''' Assigning a different grid here redirects every forwarding property and both fill paths, since
''' each one reads DataGrid anew on every call.
''' </summary>
<System.ComponentModel.Browsable(False)> Public Overridable Property DataGrid() As NetAdvantage.Controls.avwPartCheckNumberDataGrid
        Get
            Return userControlDataGridavwPartCheckNumber
        End Get
        Set(ByVal Value As NetAdvantage.Controls.avwPartCheckNumberDataGrid)
            userControlDataGridavwPartCheckNumber = Value
        End Set
    End Property

        <System.ComponentModel.Category("Deklarit Work With ")> _
        <System.ComponentModel.Description("True= Fill at Startup. False= Not Fill")> _
        <System.ComponentModel.DefaultValue(True)> _
        Public Overridable Property FillAtStartup() As Boolean
            Get
                Return m_FillAtStartup
            End Get
            Set(ByVal Value As Boolean)
                m_FillAtStartup = Value
            End Set
        End Property

        <System.ComponentModel.Category("Deklarit Work With ")> _
        <System.ComponentModel.Browsable(False)> _
        Public Overridable ReadOnly Property DataView() As System.Data.DataView
            Get
                ' Read through DataGrid on each access, so it follows any grid assigned later;
                ' CurrentDataRow indexes rows in this view.
                Return DataGrid.DataView
            End Get
        End Property

        <System.ComponentModel.Category("Deklarit Work With ")> _
        <System.ComponentModel.DefaultValue(True)> _
        Public Overridable Property FillByPage() As Boolean
            Get
                Return DataGrid.FillByPage
            End Get
            Set(ByVal Value As Boolean)
                DataGrid.FillByPage = Value
            End Set
        End Property

        <System.ComponentModel.Category("Deklarit Work With ")> _
        <System.ComponentModel.DefaultValue(60)> _
        Public Overridable Property PageSize() As Integer
            Get
                Return DataGrid.PageSize
            End Get
            Set(ByVal Value As Integer)
                DataGrid.PageSize = Value
            End Set
        End Property

       <System.ComponentModel.Category("DeKlarit Data Provider Parameters")> _
         Overridable Property ParameterstrNumber() As String
            Get
                Return DataGrid.ParameterstrNumber
            End Get
            Set(ByVal Value As String)
                DataGrid.ParameterstrNumber = Value
            End Set
        End Property

#End Region

#Region " Control event handlers "

    Private Sub avwPartCheckNumberUserDataGrid_Load(ByVal sender As Object, ByVal e As EventArgs)
        ' Skipping the fill in design mode keeps the designer from running a data fetch when the
        ' control is placed on a form.
        If Not Me.DesignMode Then
            If Me.FillAtStartup Then
                Me.DataGrid.Fill()
            End If
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Fills regardless of FillAtStartup or design mode, so callers can load the grid when they
    ''' choose, for example after setting ParameterstrNumber.
    ''' </summary>
    Public Sub Fill()
        Me.DataGrid.Fill()
    End Sub

#Region "Custom Methods"

    Private Sub avwPartCheckNumberUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
    End Sub

#End Region


#Region "Properties"

    ''' <summary>
    ''' Maps the grid's current row index onto DataView: an index of -1 means no current row and
    ''' yields Nothing, while an index of 3 returns the underlying DataRow of the fourth row in the
    ''' view.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
        Get
            If Me.DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return Me.DataView.Item(Me.DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property

#End Region

#Region "ISmartPartInfo members"

    'We set here what will be our tab title.
    Private m_Description As String = "Work with avwPartCheckNumber"
    ''' <summary>
    ''' Both fields start with the same text but are independent, so setting Title leaves
    ''' Description unchanged and the other way round.
    ''' </summary>
    Private m_Title As String = "Work with avwPartCheckNumber"

    Public Property Description() As String Implements ISmartPartInfo.Description
        Get
            Return m_Description
        End Get
        Set(ByVal Value As String)
            m_Description = Value
        End Set
    End Property

    Public Property Title() As String Implements ISmartPartInfo.Title
        Get
            Return m_Title
        End Get
        Set(ByVal Value As String)
            m_Title = Value
        End Set
    End Property

#End Region

End Class

#Region " End Namespace "
End Namespace
#End Region
