Namespace SmartParts
    Partial Class aQuoteSummaryWorkWith
        Inherits System.Windows.Forms.UserControl

        'UserControl overrides dispose to clean up the component list.
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If (Not components Is Nothing) Then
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
            Me.components = New System.ComponentModel.Container()
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aQuoteSummaryWorkWith))
            Me.userControlDataGridaQuoteSummary = New NetAdvantage.SmartParts.aQuoteSummaryUserDataGrid
            Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
            Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
            Me.SuspendLayout()
            '
            'userControlDataGridaQuoteSummary
            '
            Me.userControlDataGridaQuoteSummary.Name = "userControlDataGridaQuoteSummary"
            Me.userControlDataGridaQuoteSummary.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridaQuoteSummary.DockPadding.All = 5
            Me.userControlDataGridaQuoteSummary.FillAtStartup = False
            Me.userControlDataGridaQuoteSummary.TabIndex = 6
            Me.userControlDataGridaQuoteSummary.Size = New System.Drawing.Size(728, 400)
            '
            'ultraGridPrintDocument1
            '
            Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridaQuoteSummary.DataGrid
            '
            'aQuoteSummaryWorkWith
            '
            Me.Controls.Add(Me.userControlDataGridaQuoteSummary)
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.DockPadding.All = 5
            Me.Name = "aQuoteSummaryWorkWith"
            Me.Text = "Work With aQuoteSummary"
            AddHandler Me.Load, AddressOf Me.aQuoteSummaryWorkWith_Load
            Me.ResumeLayout(False)

        End Sub

        Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
        Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
        Private WithEvents userControlDataGridaQuoteSummary As aQuoteSummaryUserDataGrid

End Class
End Namespace
