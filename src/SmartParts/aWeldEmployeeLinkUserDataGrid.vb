' A user control that wraps one aWeldEmployeeLinkDataGrid and exposes its fill and paging settings
' as designer properties that forward to that inner grid. Only the startup flag, title and
' description are stored here; every other property reads or writes the grid directly. When the
' load handler runs outside the designer, it fills the grid if FillAtStartup is set. Title and
' Description are offered to the hosting composite UI shell through ISmartPartInfo.
Imports System.Windows.Forms

Imports NetAdvantage.Controls

Namespace SmartParts
Partial Public Class aWeldEmployeeLinkUserDataGrid
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

#Region " Declarations "

        ''' <summary>
        ''' When set to False, the load handler skips the fill, so callers must call Fill
        ''' themselves.
        ''' </summary>
        Private m_FillAtStartup As Boolean = True
        ''' <summary>
        ''' This string and the title below are returned through ISmartPartInfo until a caller
        ''' assigns other text.
        ''' </summary>
        Private m_Description As String = "Work with aWeldEmployeeLink"
        Private m_Title As String = "Work with aWeldEmployeeLink"
#End Region

#Region " Constructors "

	Public Sub New()
		' This call is required by the Windows Form Designer.
        InitializeComponent()
	End Sub

#End Region

#Region " Properties "

        ''' <summary>
        ''' Replacing the grid through this setter changes which grid every forwarding property
        ''' below and CurrentDataRow use.
        ''' </summary>
        <System.ComponentModel.Browsable(False)> _
        Public Overridable Property DataGrid() As aWeldEmployeeLinkDataGrid
            Get
                Return userControlDataGridaWeldEmployeeLink
            End Get
            Set(ByVal Value As aWeldEmployeeLinkDataGrid)
                userControlDataGridaWeldEmployeeLink = Value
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
        Public Overridable ReadOnly Property DataView() As DataView
            Get
                Return DataGrid.DataView
            End Get
        End Property

        ''' <summary>
        ''' This and the next properties keep no state of their own. Their DefaultValue attributes
        ''' only guide the designer and do not set the grid's values.
        ''' </summary>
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

        ''' <summary>
        ''' The type converter supplies the list of choices shown in the designer for this string.
        ''' </summary>
        <System.ComponentModel.Category("Deklarit Work With ")> _
        <System.ComponentModel.DefaultValue("Fill")> _
        <System.ComponentModel.TypeConverter(GetType(Deklarit.Controls.DeklaritDataGrid.FillMethodsConverter))> _
        Public Overridable Property FillMethod() As String
            Get
                Return DataGrid.FillMethod
            End Get
            Set(ByVal Value As String)
                DataGrid.FillMethod = Value
            End Set
        End Property

        <System.ComponentModel.Category("Deklarit Work With ")> _
        Public Overridable Property FillByWeldIDWeldID() As Long
            Get
                Return DataGrid.FillByWeldIDWeldID
            End Get
            Set(ByVal Value As Long)
                DataGrid.FillByWeldIDWeldID = Value
            End Set
        End Property

#End Region

#Region " Methods "

    ''' <summary>
    ''' The DesignMode check keeps a data fill from running while the control is open in the
    ''' designer.
    ''' </summary>
    Private Sub aWeldEmployeeLinkUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not Me.DesignMode Then
            If FillAtStartup Then
                DataGrid.Fill()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Use this to load or reload the grid when startup filling is off.
    ''' </summary>
    Public Sub Fill()
        DataGrid.Fill()
    End Sub

    Private Sub aWeldEmployeeLinkUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

    End Sub

    ''' <summary>
    ''' Returns Nothing when the grid reports index -1. Otherwise the index is a position in the
    ''' view, which can be sorted or filtered. For index 3 it returns the table row behind the
    ''' fourth row of the view.
    ''' </summary>
    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            If DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return DataView.Item(DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property

#End Region

#Region " ISmartPartInfo Members "

    ''' <summary>
    ''' The shell reads this and Title when it shows the control.
    ''' </summary>
    Public Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
        Get
            Return Me.m_Description
        End Get
        Set(ByVal Value As String)
            Me.m_Description = Value
        End Set
    End Property

    Public Property Title() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Title
        Get
            Return Me.m_Title
        End Get
        Set(ByVal Value As String)
            Me.m_Title = Value
        End Set
    End Property

#End Region

End Class
End Namespace
