Namespace SmartParts
Partial Class aTestTypesWorkWith
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aTestTypesWorkWith))
        Me.userControlDataGridaTestTypes = New NetAdvantage.SmartParts.aTestTypesUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.SuspendLayout()
        '
        'userControlDataGridaTestTypes
        '
        Me.userControlDataGridaTestTypes.Name = "userControlDataGridaTestTypes"
        Me.userControlDataGridaTestTypes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridaTestTypes.DockPadding.All = 5
        Me.userControlDataGridaTestTypes.FillAtStartup = False
        Me.userControlDataGridaTestTypes.TabIndex = 6
        Me.userControlDataGridaTestTypes.Size = New System.Drawing.Size(728, 400)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridaTestTypes.DataGrid
        '
        'aTestTypesWorkWith
        '
        Me.Controls.Add(Me.userControlDataGridaTestTypes)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6, 13)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aTestTypesWorkWith"
        Me.Text = "Work With aTestTypes"
        AddHandler Me.Load, AddressOf Me.aTestTypesWorkWith_Load
        Me.ResumeLayout(False)

    End Sub
#Region " Data Grid "
    Private WithEvents userControlDataGridaTestTypes As aTestTypesUserDataGrid
#End Region
End Class
End Namespace
