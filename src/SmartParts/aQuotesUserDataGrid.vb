' A Windows Forms user control that wraps an aQuotes grid and lets a composite UI shell host it
' with a title and description. Its paging, fill-method and parent-filter properties keep no state
' of their own. They read and write the wrapped grid through DataGrid, so they always act on
' whichever grid instance is current. On load, outside design mode, the grid is filled unless
' FillAtStartup was set to False before then.
Imports System
Imports System.ComponentModel
Imports System.Windows.Forms
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports DeKlarit.Win.Helper
Imports Deklarit.Resources

Namespace SmartParts
''' <summary>
''' This control is designed to work with aQuotes.
''' </summary>
Partial Public Class aQuotesUserDataGrid
    Inherits UserControl
    Implements ISmartPartInfo

    ''' <summary>
    ''' Defaults to True, so the load handler fills the grid unless a caller turns this off before
    ''' the control loads.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True
    ''' <summary>
    ''' These two strings are what the hosting shell reads through ISmartPartInfo until a caller
    ''' replaces them.
    ''' </summary>
    Private m_Description As String = "Work with aQuotes"
    Private m_Title As String = "Work with aQuotes"

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    '''  Exposes the underlying DataGrid
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property DataGrid() As NetAdvantage.Controls.aQuotesDataGrid
        Get
            Return userControlDataGridaQuotes
        End Get
        Set(ByVal Value As NetAdvantage.Controls.aQuotesDataGrid)
            ' Every pass-through property below goes through DataGrid, so replacing the grid here
            ' makes them apply to the new instance.
            userControlDataGridaQuotes = Value
        End Set
    End Property

#Region " Properties"
    ''' <summary>
    '''  Determines whether the Grid should add all records at startup
    ''' </summary>
    <Description("True= Fill at Startup. False= Not Fill"), Category("Deklarit Work With "), DefaultValue(True)> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get

        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property

    ''' <summary>
    '''  Exposes the underlying DataView
    ''' </summary>
    <Browsable(False), Category("Deklarit Work With ")> _
    Public Overridable ReadOnly Property DataView() As System.Data.DataView
        Get
            ' This is the view the grid is bound to; CurrentDataRow indexes into it rather than
            ' into the underlying table.
            Return DataGrid.DataView
        End Get
    End Property

    ''' <summary>
    '''  Determines whether the Grid should be filled by page when necesary
    ''' </summary>
    <Category("Deklarit Work With "), DefaultValue(True)> _
   Public Overridable Property FillByPage() As Boolean
        Get
            ' No backing field is kept; the value lives only on the wrapped grid, so it is lost if
            ' DataGrid is replaced.
            Return DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            DataGrid.FillByPage = Value
        End Set
    End Property

    ''' <summary>
    '''  Rows per page when fill by page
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

    ''' <summary>
    '''  Select the Fill Method to use. Use this property to create custom fill methods
    ''' </summary>
    <TypeConverter(GetType(Deklarit.Controls.DeklaritDataGrid.FillMethodsConverter)), DefaultValue("Fill"), Category("Deklarit Work With ")> _
    Public Overridable Property FillMethod() As String
        Get
            Return DataGrid.FillMethod
        End Get
        Set(ByVal Value As String)
            DataGrid.FillMethod = Value
        End Set
    End Property
#End Region

    ' Fill with filter for parent jobSectionID
    <Category("Deklarit Work With ")> _
    Public Overridable Property FillByJobSectionIDJobSectionID() As Long
        Get
            ' The value is only handed to the grid, which uses it as the parent jobSectionID when
            ' filling with that filter.
            Return DataGrid.FillByJobSectionIDJobSectionID
        End Get
        Set(ByVal Value As Long)
            DataGrid.FillByJobSectionIDJobSectionID = Value
        End Set
    End Property

    ' Fill with filter for parent quoteSectionID
    <Category("Deklarit Work With ")> _
    Public Overridable Property FillByQuoteSectionIDQuoteSectionID() As Long
        Get
            Return DataGrid.FillByQuoteSectionIDQuoteSectionID
        End Get
        Set(ByVal Value As Long)
            DataGrid.FillByQuoteSectionIDQuoteSectionID = Value
        End Set
    End Property


    Private Sub aQuotesUserDataGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Skipping the fill in design mode keeps the designer from running data access when it
        ' opens the control.
        If Not Me.DesignMode Then
            If FillAtStartup() Then
                DataGrid.Fill()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Method used to Fill the aQuotes Control
    ''' </summary>
    Public Sub Fill()
        ' This fills the grid whatever FillAtStartup is set to, so a host that disabled the
        ' startup fill can fill later.
        DataGrid.Fill()
    End Sub

    Private Sub aQuotesUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

    End Sub


    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' A CurrentRowIndex of -1 means no row is current, and callers get Nothing instead of
            ' an index error.
            If DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                ' The index is treated as a position in the view's sorted or filtered order, so an
                ' index of 2 yields the row shown third, not the table's third row.
                Return DataView(DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property


    Public Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description

        Get
            Return m_Description
        End Get
        Set(ByVal Value As String)
            m_Description = Value
        End Set
    End Property
    ''' <summary>
    ''' The shell reads this through ISmartPartInfo; a change made after the control is shown
    ''' reaches the shell only if the shell reads the value again.
    ''' </summary>
    Public Property Title() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Title
        Get
            Return m_Title
        End Get
        Set(ByVal Value As String)
            m_Title = Value
        End Set
    End Property

End Class
End Namespace
