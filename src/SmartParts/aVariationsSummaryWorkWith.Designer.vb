Namespace SmartParts

Partial Class aVariationsSummaryWorkWith
    Inherits System.Windows.Forms.UserControl

    Private components As System.ComponentModel.IContainer = Nothing
    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Private WithEvents userControlDataGridaVariationsSummary As aVariationsSummaryUserDataGrid

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If components IsNot Nothing Then components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region "Component Designer generated code"
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()

        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aVariationsSummaryWorkWith))
        Me.userControlDataGridaVariationsSummary = New aVariationsSummaryUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(components)
        Me.SuspendLayout()
        '
        'userControlDataGridaVariationsSummary
        '
        Me.userControlDataGridaVariationsSummary.Name = "userControlDataGridaVariationsSummary"
        Me.userControlDataGridaVariationsSummary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridaVariationsSummary.DockPadding.All = 5
        Me.userControlDataGridaVariationsSummary.FillAtStartup = False
        Me.userControlDataGridaVariationsSummary.TabIndex = 6
        Me.userControlDataGridaVariationsSummary.Size = New System.Drawing.Size(728, 400)

        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridaVariationsSummary.DataGrid

        Me.Controls.Add(Me.userControlDataGridaVariationsSummary)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aVariationsSummaryWorkWith"
        Me.Text = "Work With aVariationsSummary"
        AddHandler Me.Load, AddressOf Me.aVariationsSummaryWorkWith_Load
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class

End Namespace
