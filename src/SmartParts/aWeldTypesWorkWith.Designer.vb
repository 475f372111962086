Namespace SmartParts
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class aWeldTypesWorkWith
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

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer = Nothing
    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aWeldTypesWorkWith))
        Me.userControlDataGridaWeldTypes = New NetAdvantage.SmartParts.aWeldTypesUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.SuspendLayout()
        '
        'userControlDataGridaWeldTypes
        '
        Me.userControlDataGridaWeldTypes.Name = "userControlDataGridaWeldTypes"
        Me.userControlDataGridaWeldTypes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridaWeldTypes.DockPadding.All = 5
        Me.userControlDataGridaWeldTypes.FillAtStartup = False
        Me.userControlDataGridaWeldTypes.TabIndex = 6
        Me.userControlDataGridaWeldTypes.Size = New System.Drawing.Size(728, 400)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridaWeldTypes.DataGrid
        '
        'aWeldTypesWorkWith
        '
        Me.Controls.Add(Me.userControlDataGridaWeldTypes)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aWeldTypesWorkWith"
        Me.Text = "Work With aWeldTypes"
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents userControlDataGridaWeldTypes As aWeldTypesUserDataGrid

End Class
End Namespace
