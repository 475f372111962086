Imports Infragistics.Win.UltraWinGrid

Namespace SmartParts

Partial Class aOrderSuppliersWorkWith
    Inherits System.Windows.Forms.UserControl

    Private components As System.ComponentModel.IContainer = Nothing

    Private WithEvents userControlDataGridaOrderSuppliers As aOrderSuppliersUserDataGrid
    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog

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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aOrderSuppliersWorkWith))
        Me.userControlDataGridaOrderSuppliers = New aOrderSuppliersUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.SuspendLayout()
        '
        'userControlDataGridaOrderSuppliers
        '
        Me.userControlDataGridaOrderSuppliers.Name = "userControlDataGridaOrderSuppliers"
        Me.userControlDataGridaOrderSuppliers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridaOrderSuppliers.DockPadding.All = 5
        Me.userControlDataGridaOrderSuppliers.FillAtStartup = False
        Me.userControlDataGridaOrderSuppliers.TabIndex = 6
        Me.userControlDataGridaOrderSuppliers.Size = New System.Drawing.Size(728, 400)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridaOrderSuppliers.DataGrid
        '
        'aOrderSuppliersWorkWith
        '
        Me.Controls.Add(Me.userControlDataGridaOrderSuppliers)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aOrderSuppliersWorkWith"
        Me.Text = "Work With aOrderSuppliers"
        AddHandler Me.Load, New System.EventHandler(AddressOf Me.aOrderSuppliersWorkWith_Load)
        Me.ResumeLayout(False)

    End Sub

End Class

End Namespace
