Namespace SmartParts
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class aProceduresWorkWith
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
    Private WithEvents userControlDataGridaProcedures As aProceduresUserDataGrid

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aProceduresWorkWith))
        Me.userControlDataGridaProcedures = New aProceduresUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.SuspendLayout()
        '
        'userControlDataGridaProcedures
        '
        Me.userControlDataGridaProcedures.Name = "userControlDataGridaProcedures"
        Me.userControlDataGridaProcedures.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridaProcedures.DockPadding.All = 5
        Me.userControlDataGridaProcedures.FillAtStartup = False
        Me.userControlDataGridaProcedures.TabIndex = 6
        Me.userControlDataGridaProcedures.Size = New System.Drawing.Size(728, 400)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridaProcedures.DataGrid
        '
        'aProceduresWorkWith
        '
        Me.Controls.Add(Me.userControlDataGridaProcedures)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aProceduresWorkWith"
        Me.Text = "Work With aProcedures"
        AddHandler Load, AddressOf Me.aProceduresWorkWith_Load
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
