Namespace SmartParts

Partial Public Class xLicenseServerWorkWith

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer = Nothing

    'The user control containing the grid
    Private WithEvents userControlDataGridxLicenseServer As NetAdvantage.SmartParts.xLicenseServerUserDataGrid

    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(xLicenseServerWorkWith))
        Me.userControlDataGridxLicenseServer = New NetAdvantage.SmartParts.xLicenseServerUserDataGrid()
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.SuspendLayout()
        '
        'userControlDataGridxLicenseServer
        '
        Me.userControlDataGridxLicenseServer.Name = "userControlDataGridxLicenseServer"
        Me.userControlDataGridxLicenseServer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridxLicenseServer.DockPadding.All = 5
        Me.userControlDataGridxLicenseServer.FillAtStartup = False
        Me.userControlDataGridxLicenseServer.TabIndex = 6
        Me.userControlDataGridxLicenseServer.Size = New System.Drawing.Size(728, 400)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridxLicenseServer.DataGrid
        '
        'xLicenseServerWorkWith
        '
        Me.Controls.Add(Me.userControlDataGridxLicenseServer)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "xLicenseServerWorkWith"
        Me.Text = "Work With xLicenseServer"
        AddHandler Me.Load, AddressOf Me.xLicenseServerWorkWith_Load
        Me.ResumeLayout(False)

    End Sub

End Class

End Namespace
