' Wraps a generated aProcedures grid control in a user control that can be shown as a smart part.
' Its paging, fill-method and data-view properties hold no state of their own and simply forward
' to the inner grid. Fill and the Load handler both end in the inner grid's Fill. The Load handler
' fills only outside design mode and only while FillAtStartup is True. Title and Description are
' plain stored strings that satisfy the smart-part info interface.
Imports System.ComponentModel.Design
Imports System.ComponentModel.Design.Serialization

Namespace SmartParts
Public Class aProceduresUserDataGrid
    Inherits System.Windows.Forms.UserControl
    Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

    ''' <summary>
    ''' Read by the Load handler. It defaults to True so the grid fills itself as soon as the
    ''' control loads at run time.
    ''' </summary>
    Private m_FillAtStartup As Boolean = True
    ''' <summary>
    ''' Handed out through Description until a caller replaces it. Title has its own field with the
    ''' same starting text.
    ''' </summary>
    Private m_Description As String = "Work with aProcedures"
    Private m_Title As String = "Work with aProcedures"

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    'myIWorkWithGridDeclaration
    <System.ComponentModel.Browsable(False)> _
    Public Overridable Property DataGrid() As NetAdvantage.Controls.aProceduresDataGrid
        Get
            ' Returns the designer-created grid field. The setter replaces that field, so every
            ' forwarding property below then acts on the new grid.
            Return userControlDataGridaProcedures
        End Get
        Set(ByVal Value As NetAdvantage.Controls.aProceduresDataGrid)
            userControlDataGridaProcedures = Value
        End Set
    End Property
    'myIWorkWithGridDeclarationEnd
    'myFillAtStartupDeclaration
    <System.ComponentModel.Category("Deklarit Work With "), _
       System.ComponentModel.DefaultValue(True), _
       System.ComponentModel.Description("True= Fill at Startup. False= Not Fill")> _
    Public Overridable Property FillAtStartup() As Boolean
        Get
            Return m_FillAtStartup
        End Get
        Set(ByVal Value As Boolean)
            m_FillAtStartup = Value
        End Set
    End Property
    'myFillAtStartupDeclarationEnd

    'myDataViewDeclaration
    <System.ComponentModel.Browsable(False), _
         System.ComponentModel.Category("Deklarit Work With ")> _
      Public Overridable ReadOnly Property DataView() As System.Data.DataView
        Get
            ' CurrentDataRow maps the grid's current row index through this view, so the index and
            ' the view's positions must refer to the same rows.
            Return DataGrid.DataView
        End Get
    End Property
    'myDataViewDeclarationEnd

    'myFillByPageDeclaration
    <System.ComponentModel.Category("Deklarit Work With "), _
    System.ComponentModel.DefaultValue(True)> _
 Public Overridable Property FillByPage() As Boolean
        Get
            ' No backing field here. The DefaultValue attribute only tells the designer what to
            ' treat as default, and the real value always comes from the inner grid.
            Return DataGrid.FillByPage
        End Get
        Set(ByVal Value As Boolean)
            DataGrid.FillByPage = Value
        End Set
    End Property
    'myFillByPageDeclarationEnd

    'myPageSizeDeclaration
    <System.ComponentModel.Category("Deklarit Work With "), _
    System.ComponentModel.DefaultValue(60)> _
Public Overridable Property PageSize() As Integer
        Get
            ' Forwards to the inner grid, so the 60 in the attribute is only the designer's
            ' default marker and is not applied by this class.
            Return DataGrid.PageSize
        End Get
        Set(ByVal Value As Integer)
            DataGrid.PageSize = Value
        End Set
    End Property
    'myPageSizeDeclarationEnd

    'myFillMethodDeclaration

    <System.ComponentModel.Category("Deklarit Work With "), _
        System.ComponentModel.TypeConverter(GetType(Deklarit.Controls.DeklaritDataGrid.FillMethodsConverter)), _
    System.ComponentModel.DefaultValue("Fill")> _
Public Overridable Property FillMethod() As String
        Get
            ' The type converter supplies the designer's list of fill method names. The chosen
            ' string is passed straight to the inner grid.
            Return DataGrid.FillMethod
        End Get
        Set(ByVal Value As String)
            DataGrid.FillMethod = Value
        End Set
    End Property
    'myFillMethodDeclarationEnd

    'myFillDeclaration
    Public Sub Fill()
        DataGrid.Fill()
    End Sub
    'myFillDeclarationEnd
    'myDataGrid_InitializeLayout
    Private Sub aProceduresUserDataGrid_InitializeRow(ByVal sender As Object, _
                                             ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
    End Sub

    'myDataGrid_InitializeLayout

    Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
        Get
            ' A CurrentRowIndex of -1 means no row is current, so Nothing is returned instead of
            ' indexing the view. For index 3 the result is DataView.Item(3).Row.
            If DataGrid.CurrentRowIndex = -1 Then
                Return Nothing
            Else
                Return DataView.Item(DataGrid.CurrentRowIndex).Row
            End If
        End Get
    End Property

    Private Sub aProceduresUserDataGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The DesignMode test stops the data fill from running while the control is hosted in the
        ' forms designer.
        If Not DesignMode Then
            If FillAtStartup Then
                DataGrid.Fill()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Stored value returned to the smart-part workspace. It has no link to the grid's contents.
    ''' </summary>
    Public Property Description() As String Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo.Description
        Get
            Return m_Description
        End Get
        Set(ByVal Value As String)
            m_Description = Value
        End Set
    End Property

    ' Returns a string that represents the Title for the user control.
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
