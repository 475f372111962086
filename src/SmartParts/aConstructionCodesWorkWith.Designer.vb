Namespace SmartParts
Partial Public Class aConstructionCodesWorkWith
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
    Private components As System.ComponentModel.IContainer = Nothing
    Private WithEvents userControlDataGridaConstructionCodes As NetAdvantage.SmartParts.aConstructionCodesUserDataGrid
    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog

    'Required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aConstructionCodesWorkWith))
        Me.userControlDataGridaConstructionCodes = New NetAdvantage.SmartParts.aConstructionCodesUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.SuspendLayout()
        '
        'userControlDataGridaConstructionCodes
        '
        Me.userControlDataGridaConstructionCodes.Name = "userControlDataGridaConstructionCodes"
        Me.userControlDataGridaConstructionCodes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridaConstructionCodes.DockPadding.All = 5
        Me.userControlDataGridaConstructionCodes.FillAtStartup = False
        Me.userControlDataGridaConstructionCodes.TabIndex = 6
        Me.userControlDataGridaConstructionCodes.Size = New System.Drawing.Size(728, 400)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridaConstructionCodes.DataGrid
        '
        'aConstructionCodesWorkWith
        '
        Me.Controls.Add(Me.userControlDataGridaConstructionCodes)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aConstructionCodesWorkWith"
        Me.Text = "Work With aConstructionCodes"
        AddHandler Me.Load, AddressOf Me.aConstructionCodesWorkWith_Load
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
