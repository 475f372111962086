Option Strict Off
Option Explicit On

Imports System
Imports System.Windows.Forms
Imports System.Drawing

Namespace SmartParts
Partial Class aWeldTestsWorkWith
  Inherits System.Windows.Forms.UserControl

  'UserControl overrides dispose to clean up the component list.
  Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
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
  Private WithEvents userControlDataGridaWeldTests As aWeldTestsUserDataGrid
  Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
  Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
  <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container
    Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aWeldTestsWorkWith))
    Me.userControlDataGridaWeldTests = New aWeldTestsUserDataGrid
    Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
    Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
    Me.SuspendLayout()
    '
    'userControlDataGridaWeldTests
    '
    Me.userControlDataGridaWeldTests.Name = "userControlDataGridaWeldTests"
    Me.userControlDataGridaWeldTests.Dock = System.Windows.Forms.DockStyle.Fill
    Me.userControlDataGridaWeldTests.DockPadding.All = 5
    Me.userControlDataGridaWeldTests.FillAtStartup = False
    Me.userControlDataGridaWeldTests.TabIndex = 6
    Me.userControlDataGridaWeldTests.Size = New System.Drawing.Size(728, 400)
    Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridaWeldTests.DataGrid
    '
    'aWeldTestsWorkWith
    '
    Me.Controls.Add(Me.userControlDataGridaWeldTests)
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.DockPadding.All = 5
    Me.Name = "aWeldTestsWorkWith"
    Me.Text = "Work With aWeldTests"
    AddHandler Me.Load, AddressOf Me.aWeldTestsWorkWith_Load
    Me.ResumeLayout(False)
  End Sub

End Class
End Namespace
