Namespace SmartParts
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class aTraceabilityWorkWith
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aTraceabilityWorkWith))
        Me.userControlDataGridaTraceability = New NetAdvantage.SmartParts.aTraceabilityUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.SuspendLayout()
        '
        'userControlDataGridaTraceability
        '
        Me.userControlDataGridaTraceability.Name = "userControlDataGridaTraceability"
        Me.userControlDataGridaTraceability.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridaTraceability.DockPadding.All = 5
        Me.userControlDataGridaTraceability.FillAtStartup = False
        Me.userControlDataGridaTraceability.TabIndex = 6
        Me.userControlDataGridaTraceability.Size = New System.Drawing.Size(728, 400)
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridaTraceability.DataGrid
        '
        'aTraceabilityWorkWith
        '
        Me.Controls.Add(Me.userControlDataGridaTraceability)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aTraceabilityWorkWith"
        Me.Text = "Work With aTraceability"
        Me.ResumeLayout(False)

    End Sub
    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Private WithEvents userControlDataGridaTraceability As aTraceabilityUserDataGrid


End Class
End Namespace
