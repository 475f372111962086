Namespace SmartParts
    Partial Class xCompaniesWorkWith
        Inherits System.Windows.Forms.UserControl

        Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
        Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
        Private WithEvents userControlDataGridxCompanies As NetAdvantage.SmartParts.xCompaniesUserDataGrid

        Private components As System.ComponentModel.IContainer = Nothing

#Region " Windows Form Designer generated code "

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
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(xCompaniesWorkWith))
            Me.userControlDataGridxCompanies = New NetAdvantage.SmartParts.xCompaniesUserDataGrid
            Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
            Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
            Me.SuspendLayout()
            '
            'userControlDataGridxCompanies
            '
            Me.userControlDataGridxCompanies.Name = "userControlDataGridxCompanies"
            Me.userControlDataGridxCompanies.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridxCompanies.DockPadding.All = 5
            Me.userControlDataGridxCompanies.FillAtStartup = False
            Me.userControlDataGridxCompanies.TabIndex = 6
            Me.userControlDataGridxCompanies.Size = New System.Drawing.Size(728, 400)
            Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridxCompanies.DataGrid
            Me.Controls.Add(Me.userControlDataGridxCompanies)
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6, 13)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.DockPadding.All = 5
            Me.Name = "xCompaniesWorkWith"
            Me.Text = "Work With xCompanies"
            AddHandler Me.Load, New System.EventHandler(AddressOf Me.xCompaniesWorkWith_Load)
            Me.ResumeLayout(False)
        End Sub

#End Region

    End Class
End Namespace
