Namespace SmartParts
Partial Class aMaterialsWorkWith
    Inherits System.Windows.Forms.UserControl


#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer = Nothing


    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog

    Private WithEvents userControlDataGridaMaterials As aMaterialsUserDataGrid
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

        'Required by  WorkWith
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aMaterialsWorkWith))
        Me.userControlDataGridaMaterials = New aMaterialsUserDataGrid()
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.SuspendLayout()
        '
        'userControlDataGridaMaterials
        '
        Me.userControlDataGridaMaterials.Name = "userControlDataGridaMaterials"
        Me.userControlDataGridaMaterials.Dock = DockStyle.Fill
        Me.userControlDataGridaMaterials.DockPadding.All = 5
        Me.userControlDataGridaMaterials.FillAtStartup = False
        Me.userControlDataGridaMaterials.TabIndex = 6
        Me.userControlDataGridaMaterials.Size = New System.Drawing.Size(728, 400)

        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridaMaterials.DataGrid

        Me.Controls.Add(Me.userControlDataGridaMaterials)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aMaterialsWorkWith"
        Me.Text = "Work With aMaterials"

        AddHandler Me.Load, AddressOf aMaterialsWorkWith_Load

        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
End Namespace
