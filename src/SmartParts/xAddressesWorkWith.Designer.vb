Imports Infragistics.Win.UltraWinGrid

Namespace SmartParts
Partial Class xAddressesWorkWith
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(xAddressesWorkWith))
        Me.userControlDataGridxAddresses = New xAddressesUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.SuspendLayout()
        '
        'userControlDataGridxAddresses
        '
        Me.userControlDataGridxAddresses.Name = "userControlDataGridxAddresses"
        Me.userControlDataGridxAddresses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridxAddresses.DockPadding.All = 5
        Me.userControlDataGridxAddresses.FillAtStartup = False
        Me.userControlDataGridxAddresses.TabIndex = 6
        Me.userControlDataGridxAddresses.Size = New System.Drawing.Size(728, 400)
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridxAddresses.DataGrid
        '
        'xAddressesWorkWith
        '
        Me.Controls.Add(Me.userControlDataGridxAddresses)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "xAddressesWorkWith"
        Me.Text = "Work With xAddresses"
        AddHandler Load, AddressOf Me.xAddressesWorkWith_Load
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents userControlDataGridxAddresses As xAddressesUserDataGrid
    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
End Class
End Namespace
