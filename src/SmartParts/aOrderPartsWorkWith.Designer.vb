Namespace SmartParts
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class aOrderPartsWorkWith
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aOrderPartsWorkWith))
        Me.userControlDataGridaOrderParts = New NetAdvantage.SmartParts.aOrderPartsUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.SuspendLayout()
        '
        'userControlDataGridaOrderParts
        '
        Me.userControlDataGridaOrderParts.Name = "userControlDataGridaOrderParts"
        Me.userControlDataGridaOrderParts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridaOrderParts.DockPadding.All = 5
        Me.userControlDataGridaOrderParts.FillAtStartup = False
        Me.userControlDataGridaOrderParts.TabIndex = 6
        Me.userControlDataGridaOrderParts.Size = New System.Drawing.Size(728, 400)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridaOrderParts.DataGrid
        '
        'ultraPrintPreviewDialog1
        '
        '
        'aOrderPartsWorkWith
        '
        Me.Controls.Add(Me.userControlDataGridaOrderParts)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aOrderPartsWorkWith"
        Me.Text = "Work With aOrderParts"
        AddHandler Me.Load, New System.EventHandler(AddressOf Me.aOrderPartsWorkWith_Load)
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents userControlDataGridaOrderParts As NetAdvantage.SmartParts.aOrderPartsUserDataGrid
    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog

End Class
End Namespace
