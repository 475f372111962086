Namespace SmartParts
Partial Class xDepartmentWorkWith
  Inherits System.Windows.Forms.UserControl

  'UserControl overrides dispose to clean up component list.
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

  Private WithEvents userControlDataGridxDepartment As xDepartmentUserDataGrid

  Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument

  Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer. 
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container
    Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(xDepartmentWorkWith))
    Me.userControlDataGridxDepartment = New NetAdvantage.SmartParts.xDepartmentUserDataGrid
    Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
    Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
    Me.SuspendLayout()
    '
    'userControlDataGridxDepartment
    '
    Me.userControlDataGridxDepartment.Name = "userControlDataGridxDepartment"
    Me.userControlDataGridxDepartment.Dock = System.Windows.Forms.DockStyle.Fill
    Me.userControlDataGridxDepartment.DockPadding.All = 5
    Me.userControlDataGridxDepartment.FillAtStartup = False
    Me.userControlDataGridxDepartment.TabIndex = 6
    Me.userControlDataGridxDepartment.Size = New System.Drawing.Size(728, 400)
    '
    'ultraGridPrintDocument1
    '
    Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridxDepartment.DataGrid
    '
    'xDepartmentWorkWith
    '
    Me.Controls.Add(Me.userControlDataGridxDepartment)
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6, 13)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.DockPadding.All = 5
    Me.Name = "xDepartmentWorkWith"
    Me.Text = "Work With xDepartment"
    AddHandler Load, AddressOf Me.xDepartmentWorkWith_Load
    Me.ResumeLayout(False)

  End Sub


End Class
End Namespace
