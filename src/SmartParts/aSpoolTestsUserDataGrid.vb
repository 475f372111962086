' Wraps a generated spool-tests grid as a composite UI smart part that supplies its own title and
' description through ISmartPartInfo. The designer-visible properties for paging, page size, fill
' method and the two filter keys forward straight to the inner grid, so DataGrid must be set
' before any of them is read or written. The load handler runs the first fill only at run time,
' and only when FillAtStartup is true. Fill lets a host start the same fill later.
Option Strict On
Option Explicit On 

Imports System
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Imports Infragistics.Win.UltraWinGrid

Imports Microsoft.Practices.CompositeUI.SmartParts

Namespace SmartParts

    Partial Public Class aSpoolTestsUserDataGrid
        Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

        Public Sub New()
            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()
        End Sub


        ''' <summary>
        ''' Backs every forwarding property below. Replacing it changes the grid they read and
        ''' write, and setting it to Nothing makes them throw.
        ''' </summary>
        <System.ComponentModel.Browsable(False)> _
        Public Overridable Property DataGrid() As NetAdvantage.Controls.aSpoolTestsDataGrid
            Get
                Return userControlDataGridaSpoolTests
            End Get
            Set(ByVal Value As NetAdvantage.Controls.aSpoolTestsDataGrid)
                userControlDataGridaSpoolTests = Value
            End Set
        End Property

        ''' <summary>
        ''' DefaultValue only tells the designer when it can skip serializing the value, so the True
        ''' initializer on m_FillAtStartup must stay in step with it.
        ''' </summary>
        <DefaultValue(True), Category("Deklarit Work With "), Description("True= Fill at Startup. False= Not Fill")> _
        Public Overridable Property FillAtStartup() As Boolean
            Get
                Return m_FillAtStartup
            End Get
            Set(ByVal Value As Boolean)
                m_FillAtStartup = Value
            End Set
        End Property

        ''' <summary>
        ''' Read-only view over the inner grid's data; CurrentDataRow indexes into it by position.
        ''' </summary>
        <Category("Deklarit Work With "), Browsable(False)> Public Overridable ReadOnly Property DataView() As System.Data.DataView
            Get
                Return Me.DataGrid.DataView
            End Get
        End Property

        <Category("Deklarit Work With "), DefaultValue(True)> _
        Public Overridable Property FillByPage() As Boolean
            Get
                Return Me.DataGrid.FillByPage
            End Get
            Set(ByVal Value As Boolean)
                Me.DataGrid.FillByPage = Value
            End Set
        End Property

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
        ''' The type converter supplies the designer's list of fill method names. The default "Fill"
        ''' is the name the work-with control assigns for an unfiltered load.
        ''' </summary>
        <DefaultValue("Fill"), Category("Deklarit Work With "), _
        TypeConverter(GetType(Deklarit.Controls.DeklaritDataGrid.FillMethodsConverter))> _
        Public Overridable Property FillMethod() As String
            Get
                Return Me.DataGrid.FillMethod
            End Get
            Set(ByVal Value As String)
                Me.DataGrid.FillMethod = Value
            End Set
        End Property
        ''' <summary>
        ''' Key value used when FillMethod is "FillBySpoolID"; the work-with control sets the two
        ''' together.
        ''' </summary>
        <Category("Deklarit Work With ")> Public Overridable Property FillBySpoolIDSpoolID() As Long
            Get
                Return Me.DataGrid.FillBySpoolIDSpoolID
            End Get
            Set(ByVal Value As Long)
                Me.DataGrid.FillBySpoolIDSpoolID = Value
            End Set
        End Property
        ''' <summary>
        ''' Key value used when FillMethod is "FillByTestID", set together with it in the same way.
        ''' </summary>
        <Category("Deklarit Work With ")> Public Overridable Property FillByTestIDTestID() As Long
            Get
                Return Me.DataGrid.FillByTestIDTestID
            End Get
            Set(ByVal Value As Long)
                Me.DataGrid.FillByTestIDTestID = Value
            End Set
        End Property

#Region "Event Handlers"

        ''' <summary>
        ''' The DesignMode check keeps the designer from running a data fill while the control sits
        ''' on a design surface. At run time, a FillAtStartup of False leaves the grid empty until
        ''' Fill is called.
        ''' </summary>
        Private Sub aSpoolTestsUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
            If Not Me.DesignMode Then
                If Me.FillAtStartup Then
                    Me.DataGrid.Fill()
                End If
            End If
        End Sub

        Public Sub Fill()
            Me.DataGrid.Fill()
        End Sub

        Private Sub aSpoolTestsUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

        End Sub

#End Region

#Region " Properties & Functions "
        ''' <summary>
        ''' Maps the grid's current row index to a DataRow by using the index as a position in
        ''' DataView. An index of -1 means there is no current row and yields Nothing.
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

#Region " Data Fields "
        ''' <summary>
        ''' The initializer True matches the DefaultValue attribute on FillAtStartup.
        ''' </summary>
        Private m_FillAtStartup As Boolean = True
        ''' <summary>
        ''' Title and Description start with the same text and can be changed independently
        ''' afterwards.
        ''' </summary>
        Private m_Description As String = "Work with aSpoolTests"
        Private m_Title As String = "Work with aSpoolTests"
        Public Property Title() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Title
            Get
                Return m_Title
            End Get
            Set(ByVal Value As String)
                m_Title = Value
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
#End Region

    End Class

End Namespace
