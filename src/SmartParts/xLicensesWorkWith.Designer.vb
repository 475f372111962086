Namespace SmartParts

    Partial Class xLicensesWorkWith
        Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "

        Private components As System.ComponentModel.IContainer = Nothing
        Private WithEvents userControlDataGridxLicenses As NetAdvantage.SmartParts.xLicensesUserDataGrid
        Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
        Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not components Is Nothing Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(xLicensesWorkWith))
            Me.userControlDataGridxLicenses = New NetAdvantage.SmartParts.xLicensesUserDataGrid
            Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
            Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
            Me.SuspendLayout()
            '
            'userControlDataGridxLicenses
            '
            Me.userControlDataGridxLicenses.Name = "userControlDataGridxLicenses"
            Me.userControlDataGridxLicenses.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridxLicenses.DockPadding.All = 5
            Me.userControlDataGridxLicenses.FillAtStartup = False
            Me.userControlDataGridxLicenses.TabIndex = 6
            Me.userControlDataGridxLicenses.Size = New System.Drawing.Size(728, 400)
            '
            'ultraGridPrintDocument1
            '
            Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridxLicenses.DataGrid
            '
            'xLicensesWorkWith
            '
            Me.Controls.Add(Me.userControlDataGridxLicenses)
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.DockPadding.All = 5
            Me.Name = "xLicensesWorkWith"
            Me.Text = "Work With xLicenses"
            AddHandler Me.Load, AddressOf Me.xLicensesWorkWith_Load
            Me.ResumeLayout(False)
        End Sub

#End Region

    End Class
End Namespace
