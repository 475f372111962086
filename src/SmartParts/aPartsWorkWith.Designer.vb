Imports DeKlarit.Win.Helper
Namespace SmartParts
Partial Class aPartsWorkWith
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
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aPartsWorkWith))
        Me.userControlDataGridaParts = New NetAdvantage.SmartParts.aPartsUserDataGrid()
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.SuspendLayout()
        '
        'userControlDataGridaParts
        '
        Me.userControlDataGridaParts.Name = "userControlDataGridaParts"
        Me.userControlDataGridaParts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridaParts.DockPadding.All = 5
        Me.userControlDataGridaParts.FillAtStartup = False
        Me.userControlDataGridaParts.TabIndex = 6
        Me.userControlDataGridaParts.Size = New System.Drawing.Size(728, 400)
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridaParts.DataGrid

        Me.Controls.Add(Me.userControlDataGridaParts)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aPartsWorkWith"
        Me.Text = "Work With aParts"
        AddHandler Me.Load, New System.EventHandler(AddressOf Me.aPartsWorkWith_Load)
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents userControlDataGridaParts As aPartsUserDataGrid
    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
End Class
End Namespace
