Namespace SmartParts

Partial Public Class aInventoryWorkWith

    ' UserControl1 overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Private WithEvents userControlDataGridaInventory As aInventoryUserDataGrid
    ' Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer = Nothing

    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.   
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aInventoryWorkWith))
        Me.userControlDataGridaInventory = New NetAdvantage.SmartParts.aInventoryUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.SuspendLayout()
        '
        'userControlDataGridaInventory
        '
        Me.userControlDataGridaInventory.Name = "userControlDataGridaInventory"
        Me.userControlDataGridaInventory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridaInventory.DockPadding.All = 5
        Me.userControlDataGridaInventory.FillAtStartup = False
        Me.userControlDataGridaInventory.TabIndex = 6
        Me.userControlDataGridaInventory.Size = New System.Drawing.Size(728, 400)
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridaInventory.DataGrid
        Me.Controls.Add(Me.userControlDataGridaInventory)
        '
        'aInventoryWorkWith
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aInventoryWorkWith"
        Me.Text = "Work With aInventory"
        AddHandler Me.Load, AddressOf Me.aInventoryWorkWith_Load
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
