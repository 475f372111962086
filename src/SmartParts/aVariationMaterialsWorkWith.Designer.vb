Option Strict Off
Option Explicit On 

Namespace SmartParts
Partial Class aVariationMaterialsWorkWith
    Inherits System.Windows.Forms.UserControl

#Region " Component Designer generated code "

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
    Private components As System.ComponentModel.IContainer = Nothing

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aVariationMaterialsWorkWith))
        Me.userControlDataGridaVariationMaterials = New aVariationMaterialsUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.SuspendLayout()
        '
        'userControlDataGridaVariationMaterials
        '
        Me.userControlDataGridaVariationMaterials.Name = "userControlDataGridaVariationMaterials"
        Me.userControlDataGridaVariationMaterials.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridaVariationMaterials.DockPadding.All = 5
        Me.userControlDataGridaVariationMaterials.FillAtStartup = False
        Me.userControlDataGridaVariationMaterials.TabIndex = 6
        Me.userControlDataGridaVariationMaterials.Size = New System.Drawing.Size(728, 400)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridaVariationMaterials.DataGrid
        '
        'aVariationMaterialsWorkWith
        '
        Me.Controls.Add(Me.userControlDataGridaVariationMaterials)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6, 13)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aVariationMaterialsWorkWith"
        Me.Text = "Work With aVariationMaterials"
        Me.ResumeLayout(False)

    End Sub
#End Region

    Private WithEvents userControlDataGridaVariationMaterials As aVariationMaterialsUserDataGrid
    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog


End Class
End Namespace
