' Wraps a job-details grid control as a composite UI smart part. Its paging, page size, job ID
' parameter and data view are exposed as designer properties that read and write straight through
' to the inner grid. Because those properties keep no state of their own, the inner grid must be
' assigned before any of them is used. On load, outside the designer, the grid is filled once when
' FillAtStartup is true, and Fill lets callers reload it later. Title and Description supply the
' text a hosting workspace shows for this part.
Imports DeKlarit.Windows.WinGrid
Imports DeKlarit.Practices.CompositeUI.NetAdvantage.SmartParts

Namespace SmartParts
    Partial Public Class avwJobDetailsUserDataGrid
        Inherits System.Windows.Forms.UserControl
        Implements Microsoft.Practices.CompositeUI.SmartParts.ISmartPartInfo

#Region " Fields "
        ''' <summary>
        ''' Read only by the Load handler, so changing it after the control has loaded has no effect
        ''' until Fill is called.
        ''' </summary>
        Private m_FillAtStartup As Boolean = True
        ''' <summary>
        ''' Default text returned through ISmartPartInfo; hosts can replace it with the Description
        ''' and Title properties.
        ''' </summary>
        Private m_Description As String = "Work with avwJobDetails"
        Private m_Title As String = "Work with avwJobDetails"
#End Region

        Public Sub New()
            InitializeComponent()
        End Sub

#Region " Public Interface "

        ''' <summary>
        ''' Hidden from the property grid; assigning another instance redirects every pass-through
        ''' property below to that grid.
        ''' </summary>
        <System.ComponentModel.Browsable(False)> _
        Public Overridable Property DataGrid() As Controls.avwJobDetailsDataGrid
            Get
                Return userControlDataGridavwJobDetails
            End Get
            Set(ByVal Value As Controls.avwJobDetailsDataGrid)
                userControlDataGridavwJobDetails = Value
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
      Public Overridable ReadOnly Property DataView() As _
          System.Data.DataView
            Get
                Return DataGrid.DataView
            End Get
        End Property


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
        ''' Forwards the value to the inner grid; this control triggers no reload when it changes,
        ''' so pair it with Fill to show rows for the new job.
        ''' </summary>
        <System.ComponentModel.Category("DeKlarit Data Provider Parameters")> _
            Public Overridable Property ParameterlngJobID() As Long
            Get
                Return DataGrid.ParameterlngJobID
            End Get
            Set(ByVal Value As Long)
                DataGrid.ParameterlngJobID = Value
            End Set
        End Property


#End Region

        Public Sub Fill()
            DataGrid.Fill()
        End Sub

        Private Sub avwJobDetailsUserDataGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
            ' The DesignMode guard keeps the designer from loading data when the control is placed
            ' on a form.
            If Not Me.DesignMode Then
                If FillAtStartup Then
                    DataGrid.Fill()
                End If
            End If
        End Sub

        Private Sub avwJobDetailsUserDataGrid_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
        End Sub

        Private ReadOnly Property CurrentDataRow() As System.Data.DataRow
            Get
                ' An index of -1 means no current row, so Nothing is returned. Otherwise the index
                ' is looked up in DataView, so it must follow the view's current sort and filter
                ' order; for example, index 2 yields the third row as the view shows it.
                If DataGrid.CurrentRowIndex = -1 Then
                    Return Nothing
                Else
                    Return Me.DataView.Item(DataGrid.CurrentRowIndex).Row
                End If
            End Get
        End Property


        ''' <summary>
        ''' Implements ISmartPartInfo; the setter only stores text and does not update any display
        ''' itself.
        ''' </summary>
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
    End Class
End Namespace
