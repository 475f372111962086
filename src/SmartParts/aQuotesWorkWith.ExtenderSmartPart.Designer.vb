Namespace SmartParts

    Partial Public Class aQuotesWorkWith
        Inherits System.Windows.Forms.UserControl

        Private components As System.ComponentModel.IContainer = Nothing
        Private WithEvents userControlDataGridaQuotes As NetAdvantage.SmartParts.aQuotesUserDataGrid
        Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
        Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog

        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aQuotesWorkWith))
            Me.userControlDataGridaQuotes = New NetAdvantage.SmartParts.aQuotesUserDataGrid
            Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
            Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
            Me.SuspendLayout()
            '
            'userControlDataGridaQuotes
            '
            Me.userControlDataGridaQuotes.Name = "userControlDataGridaQuotes"
            Me.userControlDataGridaQuotes.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridaQuotes.DockPadding.All = 5
            Me.userControlDataGridaQuotes.FillAtStartup = False
            Me.userControlDataGridaQuotes.TabIndex = 6
            Me.userControlDataGridaQuotes.Size = New System.Drawing.Size(728, 400)
            Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridaQuotes.DataGrid
            '
            'aQuotesWorkWith
            '
            Me.Controls.Add(Me.userControlDataGridaQuotes)
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.DockPadding.All = 5
            Me.Name = "aQuotesWorkWith"
            Me.Text = "Work With aQuotes"
            AddHandler Me.Load, AddressOf Me.aQuotesWorkWith_Load
            Me.ResumeLayout(False)

        End Sub

    End Class
End Namespace
