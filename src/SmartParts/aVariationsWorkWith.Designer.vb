Option Strict Off
Option Explicit On
Namespace SmartParts
Partial Class aVariationsWorkWith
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

    Private WithEvents userControlDataGridaVariations As aVariationsUserDataGrid
    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aVariationsWorkWith))
        Me.userControlDataGridaVariations = New aVariationsUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.SuspendLayout()
        '
        'userControlDataGridaVariations
        '
        Me.userControlDataGridaVariations.Name = "userControlDataGridaVariations"
        Me.userControlDataGridaVariations.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridaVariations.DockPadding.All = 5
        Me.userControlDataGridaVariations.FillAtStartup = False
        Me.userControlDataGridaVariations.TabIndex = 6
        Me.userControlDataGridaVariations.Size = New System.Drawing.Size(728, 400)
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridaVariations.DataGrid
        '
        'aVariationsWorkWith
        '
        Me.Controls.Add(Me.userControlDataGridaVariations)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aVariationsWorkWith"
        Me.Text = "Work With aVariations"
        Me.ResumeLayout(False)

    End Sub


End Class
End Namespace
