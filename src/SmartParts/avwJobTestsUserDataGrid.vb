' Hosts a grid of job-test rows as a smart part that the Composite UI can show with a title and
' description. Most public properties pass straight through to the wrapped grid held in DataGrid,
' so paging, page size and the job and test ID parameters live on that grid. On load, outside
' design mode, the grid is filled once if FillAtStartup is set, and Fill lets callers refill it
' later after changing parameters.
Imports Microsoft.Practices.CompositeUI.SmartParts

Namespace SmartParts
Public Class avwJobTestsUserDataGrid
    Implements ISmartPartInfo


    ''' <summary>
    ''' Checked only when the control loads, so setting it afterwards neither starts nor cancels a
    ''' fill.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True
    Private m_Description As String = "Work with avwJobTests"
    Private m_Title As String = "Work with avwJobTests"

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region " Declarations "

    ''' <summary>
    ''' Hidden from the designer's property grid. Every pass-through property below reads the grid
    ''' through here, so assigning a different grid redirects them all.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public Overridable Property DataGrid() As NetAdvantage.Controls.avwJobTestsDataGrid
        Get
            Return userControlDataGridavwJobTests
        End Get
        Set(ByVal Value As NetAdvantage.Controls.avwJobTestsDataGrid)
            userControlDataGridavwJobTests = Value
        End Set
    End Property
#End Region

#Region " Properties "

    <System.ComponentModel.DefaultValue(True), _
       System.ComponentModel.Category("Deklarit Work With "), _
       System.ComponentModel.Description("True= Fill at Startup. False= Not Fill")> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property

    <System.ComponentModel.Category("Deklarit Work With "), _
       System.ComponentModel.Browsable(False)> _
       Public Overridable ReadOnly Property DataView() As System.Data.DataView
        Get
            Return Me.DataGrid.DataView
        End Get
    End Property

    <System.ComponentModel.Category("Deklarit Work With "), _
        System.ComponentModel.DefaultValue(True)> _
        Public Overridable Property FillByPage() As Boolean
        Get
            Return Me.DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            Me.DataGrid.FillByPage = Value
        End Set
    End Property

    <System.ComponentModel.Category("Deklarit Work With "), _
        System.ComponentModel.DefaultValue(60)> _
        Public Overridable Property PageSize() As Integer
        Get
            Return Me.DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            Me.DataGrid.PageSize = Value
        End Set
    End Property
    ''' <summary>
    ''' Stored on the grid, not here. Set the parameters before calling Fill, or before load when
    ''' FillAtStartup is True, so they are in place when the grid fills.
    ''' </summary>
    <System.ComponentModel.Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterintJobID() As Long
        Get
            Return Me.DataGrid.ParameterintJobID
        End Get
        Set(ByVal Value As Long)
            Me.DataGrid.ParameterintJobID = Value
        End Set
    End Property

    <System.ComponentModel.Category("DeKlarit Data Provider Parameters")> _
    Public Overridable Property ParameterintTestID() As Long
        Get
            Return Me.DataGrid.ParameterintTestID
        End Get
        Set(ByVal Value As Long)
            Me.DataGrid.ParameterintTestID = Value
        End Set
    End Property

#End Region

    Private Sub avwJobTestsUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)

        ' DesignMode is checked first so that the designer does not fill the grid while the
        ' control is being edited.
        If Not (Me.DesignMode) Then
            If Me.FillAtStartup Then
                DataGrid.Fill()
            End If
        End If
    End Sub
    Public Sub Fill()
        DataGrid.Fill()
    End Sub

    Private Sub avwJobTestsUserDataGrid_InitializeRow(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
    End Sub

    Private ReadOnly Property CurrentDataRow() As DataRow
        Get
            ' A value of -1 means the grid has no current row, so Nothing is returned instead of
            ' indexing the view.
            If DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                ' The index is applied to the DataView, so under a sort or filter an index of 2 is
                ' the third row in view order, and .Row gives its underlying DataRow.
                Return Me.DataView.Item(DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property

#Region " interface IParent implementation "

    ''' <summary>
    ''' Description and Title are kept on this control, not on the grid. Both start as the same text
    ''' from the field initialisers.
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

End Class 'avwJobTestsUserDataGrid
End Namespace
