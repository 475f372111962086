Option Strict Off
Option Explicit On

Namespace SmartParts
Partial Class xStatesWorkWith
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

    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Private WithEvents userControlDataGridxStates As NetAdvantage.SmartParts.xStatesUserDataGrid

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(xStatesWorkWith))
        Me.userControlDataGridxStates = New NetAdvantage.SmartParts.xStatesUserDataGrid()
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.SuspendLayout()
        '
        'userControlDataGridxStates
        '
        Me.userControlDataGridxStates.Name = "userControlDataGridxStates"
        Me.userControlDataGridxStates.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridxStates.DockPadding.All = 5
        Me.userControlDataGridxStates.FillAtStartup = False
        Me.userControlDataGridxStates.TabIndex = 6
        Me.userControlDataGridxStates.Size = New System.Drawing.Size(728, 400)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridxStates.DataGrid
        '
        'xStatesWorkWith
        '
        Me.Controls.Add(Me.userControlDataGridxStates)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "xStatesWorkWith"
        Me.Text = "Work With xStates"
        AddHandler Me.Load, AddressOf Me.xStatesWorkWith_Load
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
