Namespace SmartParts
Partial Class xCompanyTypesWorkWith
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
    Private components As System.ComponentModel.IContainer = Nothing
    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog

    Private WithEvents userControlDataGridxCompanyTypes As xCompanyTypesUserDataGrid

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(xCompanyTypesWorkWith))
        Me.userControlDataGridxCompanyTypes = New xCompanyTypesUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.SuspendLayout()
        '
        'userControlDataGridxCompanyTypes
        '
        Me.userControlDataGridxCompanyTypes.Name = "userControlDataGridxCompanyTypes"
        Me.userControlDataGridxCompanyTypes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridxCompanyTypes.DockPadding.All = 5
        Me.userControlDataGridxCompanyTypes.FillAtStartup = False
        Me.userControlDataGridxCompanyTypes.TabIndex = 6
        Me.userControlDataGridxCompanyTypes.Size = New System.Drawing.Size(728, 400)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridxCompanyTypes.DataGrid
        '
        'xCompanyTypesWorkWith
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridxCompanyTypes})
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "xCompanyTypesWorkWith"
        Me.Text = "Work With xCompanyTypes"
        AddHandler Me.Load, AddressOf Me.xCompanyTypesWorkWith_Load
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
