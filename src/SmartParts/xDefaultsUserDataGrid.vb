' Wraps an xDefaults data grid control as a smart part that reports its title and description
' through ISmartPartInfo. Most properties (data view, paging, page size, fill method) forward
' straight to the inner grid, so that grid holds their state; only FillAtStartup, Title and
' Description are stored here. When the control loads outside the designer, it fills the grid if
' FillAtStartup is set, and Fill lets a host refill on demand. CurrentDataRow turns the grid's
' current row index into a row of the DataView.
Imports System.ComponentModel

Namespace SmartParts
#Region " "
    ''' <summary>
    ''' Grid with xDefaults information
    ''' </summary>
    ''' <remarks>
    ''' Use this control for your Windows Forms 
    ''' </remarks>
    Public Class xDefaultsUserDataGrid
        Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

        ''' <summary>
        ''' Read only by the load handler, so it must be set before the control loads to have any
        ''' effect; the default True loads data as soon as the control appears.
        ''' </summary>
        Private m_FillAtStartup As Boolean = True
        ''' <summary>
        ''' Default text returned through ISmartPartInfo until a host assigns another value.
        ''' </summary>
        Private m_Description As String = "Work with xDefaults"
        Private m_Title As String = "Work with xDefaults"

#Region " Constructors "

        Public Sub New()
            MyBase.New()
            'This call is required by the Windows Form Designer.
            InitializeComponent()
        End Sub

        ''' <summary>
        ''' DesignMode is checked first so the designer surface never runs a data fill; at run time
        ''' the fill happens only when FillAtStartup is True.
        ''' </summary>
        Private Sub xDefaultsUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
            If Not Me.DesignMode Then
                If FillAtStartup Then
                    DataGrid.Fill()
                End If
            End If
        End Sub

#End Region

#Region " Properties "
        ''' <summary>
        ''' Hidden from the property grid; the setter replaces the grid field itself, and every
        ''' forwarding property below then reads and writes the newly assigned grid.
        ''' </summary>
        <Browsable(False)> _
        Public Overridable Property DataGrid() As NetAdvantage.Controls.xDefaultsDataGrid
            Get
                Return userControlDataGridxDefaults
            End Get
            Set(ByVal Value As NetAdvantage.Controls.xDefaultsDataGrid)
                userControlDataGridxDefaults = Value
            End Set
        End Property
        <Category("Deklarit Work With "), _
         DefaultValue(True), _
         Description("True= Fill at Startup. False= Not Fill")> _
        Public Overridable Property FillAtStartup() As Boolean
            Get
                Return Me.m_FillAtStartup
            End Get
            Set(ByVal Value As Boolean)
                Me.m_FillAtStartup = Value
            End Set
        End Property
        ''' <summary>
        ''' Read through DataGrid on each call, so it always reflects the grid currently assigned,
        ''' including one swapped in through the setter.
        ''' </summary>
        <Browsable(False), Category("Deklarit Work With ")> _
        Public Overridable ReadOnly Property DataView() As System.Data.DataView
            Get
                Return DataGrid.DataView
            End Get
        End Property
        ''' <summary>
        ''' No backing field: the value lives on the inner grid, and DefaultValue only tells the
        ''' designer which value it need not serialize.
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
        ''' The converter gives the property grid its list of fill method names; the chosen name is
        ''' stored on the inner grid.
        ''' </summary>
        <Category("Deklarit Work With "), _
         TypeConverter(GetType(Deklarit.Controls.DeklaritDataGrid.FillMethodsConverter)), _
         DefaultValue("Fill")> _
        Public Overridable Property FillMethod() As String
            Get
                Return DataGrid.FillMethod
            End Get
            Set(ByVal Value As String)
                DataGrid.FillMethod = Value
            End Set
        End Property

#End Region

#Region " My built-In Events Handler "

#Region " Data Publishers "
        'This region is useful to Get Data from the Grid
        'Example a ProgrammersUserDataGrid( The Program ID data will be a source)

        ''' <summary>
        ''' Is the System Function that Fill the Information in the Grid .
        ''' This structure can be used for not refresh the grid for every 
        ''' time that will be loaded.
        ''' </summary>
        Public Sub Fill()
            ' Fills unconditionally, unlike the load handler, which respects FillAtStartup.
            DataGrid.Fill()
        End Sub

#End Region

#Region " Data Grid Events "

        Private Sub xDefaultsUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

        End Sub

        ''' <summary>
        ''' CurrentRowIndex -1 means no current row, which returns Nothing. Any other index is used
        ''' directly as a DataView position, so index 2 returns the third row of the view as
        ''' currently sorted and filtered.
        ''' </summary>
        Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
            Get
                If DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                Else
                    Return Me.DataView.Item(DataGrid.CurrentRowIndex).Row
                End If
            End Get
        End Property
#End Region
        ''' <summary>
        ''' The getter assigns to the property name, which Visual Basic returns as the result.
        ''' </summary>
        Public Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
            Get
                Description = m_Description
            End Get
            Set(ByVal Value As String)
                m_Description = Value
            End Set
        End Property

        Public Property Title() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Title
            Get
                Title = m_Title
            End Get
            Set(ByVal Value As String)
                m_Title = Value
            End Set
        End Property
#End Region


    End Class
#End Region

End Namespace
