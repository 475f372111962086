Namespace SmartParts
  Partial Class aQuoteMaterialsWorkWith
    Inherits System.Windows.Forms.UserControl

    'Control overrides dispose to clean up the component list.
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
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
      Me.components = New System.ComponentModel.Container
      Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aQuoteMaterialsWorkWith))
      Me.userControlDataGridaQuoteMaterials = New aQuoteMaterialsUserDataGrid
      Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
      Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
      Me.SuspendLayout()
      '
      'userControlDataGridaQuoteMaterials
      '
      Me.userControlDataGridaQuoteMaterials.Name = "userControlDataGridaQuoteMaterials"
      Me.userControlDataGridaQuoteMaterials.Dock = System.Windows.Forms.DockStyle.Fill
      Me.userControlDataGridaQuoteMaterials.DockPadding.All = 5
      Me.userControlDataGridaQuoteMaterials.FillAtStartup = False
      Me.userControlDataGridaQuoteMaterials.TabIndex = 6
      Me.userControlDataGridaQuoteMaterials.Size = New System.Drawing.Size(728, 400)
      '
      'ultraGridPrintDocument1
      '
      Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridaQuoteMaterials.DataGrid
      '
      'aQuoteMaterialsWorkWith
      '
      Me.Controls.Add(Me.userControlDataGridaQuoteMaterials)
      Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
      Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
      Me.DockPadding.All = 5
      Me.Name = "aQuoteMaterialsWorkWith"
      Me.Text = "Work With aQuoteMaterials"
      AddHandler Me.Load, AddressOf aQuoteMaterialsWorkWith_Load
      Me.ResumeLayout(False)

    End Sub
    Private WithEvents userControlDataGridaQuoteMaterials As aQuoteMaterialsUserDataGrid
    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog

  End Class
End Namespace
