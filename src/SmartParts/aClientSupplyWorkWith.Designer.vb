Namespace SmartParts
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class aClientSupplyWorkWith
  Inherits System.Windows.Forms.UserControl

  'UserControl reemplaza a Dispose para limpiar la lista de componentes.
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing Then
      If Not (components Is Nothing) Then
        components.Dispose()
      End If
    End If
    MyBase.Dispose(disposing)
  End Sub

  'Requerido por el Diseñador de Windows Forms
  Private components As System.ComponentModel.IContainer
  Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
  Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
  Private WithEvents userControlDataGridaClientSupply As aClientSupplyUserDataGrid

  'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
  'Se puede modificar usando el Diseñador de Windows Forms.  
  'No lo modifique con el editor de código.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container
    Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aClientSupplyWorkWith))
    Me.userControlDataGridaClientSupply = New NetAdvantage.SmartParts.aClientSupplyUserDataGrid
    Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
    Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
    Me.SuspendLayout()
    '
    'userControlDataGridaClientSupply
    '
    Me.userControlDataGridaClientSupply.Name = "userControlDataGridaClientSupply"
    Me.userControlDataGridaClientSupply.Dock = System.Windows.Forms.DockStyle.Fill
    Me.userControlDataGridaClientSupply.DockPadding.All = 5
    Me.userControlDataGridaClientSupply.FillAtStartup = False
    Me.userControlDataGridaClientSupply.TabIndex = 6
    Me.userControlDataGridaClientSupply.Size = New System.Drawing.Size(728, 400)
    Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridaClientSupply.DataGrid
    '
    'aClientSupplyWorkWith
    '
    Me.Controls.Add(Me.userControlDataGridaClientSupply)
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.DockPadding.All = 5
    Me.Name = "aClientSupplyWorkWith"
    Me.Text = "Work With aClientSupply"
    AddHandler Load, New System.EventHandler(AddressOf Me.aClientSupplyWorkWith_Load)
    Me.ResumeLayout(False)

  End Sub

End Class
End Namespace
