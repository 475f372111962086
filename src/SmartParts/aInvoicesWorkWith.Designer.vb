Namespace SmartParts

    Partial Class aInvoicesWorkWith
        Inherits System.Windows.Forms.UserControl

        Private components As System.ComponentModel.IContainer
        Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
        Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog

        Private WithEvents userControlDataGridaInvoices As aInvoicesUserDataGrid

        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If components IsNot Nothing Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aInvoicesWorkWith))
            Me.userControlDataGridaInvoices = New aInvoicesUserDataGrid
            Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(components)
            Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(components)
            Me.SuspendLayout()
            '
            'userControlDataGridaInvoices
            '
            Me.userControlDataGridaInvoices.Name = "userControlDataGridaInvoices"
            Me.userControlDataGridaInvoices.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridaInvoices.DockPadding.All = 5
            Me.userControlDataGridaInvoices.FillAtStartup = False
            Me.userControlDataGridaInvoices.TabIndex = 6
            Me.userControlDataGridaInvoices.Size = New System.Drawing.Size(728, 400)
            '
            'ultraGridPrintDocument1
            '
            Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridaInvoices.DataGrid
            '
            'aInvoicesWorkWith
            '
            Me.Controls.Add(Me.userControlDataGridaInvoices)
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.DockPadding.All = 5
            Me.Name = "aInvoicesWorkWith"
            Me.Text = "Work With aInvoices"
            AddHandler Me.Load, AddressOf Me.aInvoicesWorkWith_Load
            Me.ResumeLayout(False)

        End Sub

    End Class

End Namespace
