Namespace SmartParts

    Partial Class aSpoolTestsWorkWith
        Inherits System.Windows.Forms.UserControl

#Region "Windows Form Designer generated code"
        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer = Nothing
        Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
        Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
        Private WithEvents userControlDataGridaSpoolTests As aSpoolTestsUserDataGrid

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
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aSpoolTestsWorkWith))
            Me.userControlDataGridaSpoolTests = New NetAdvantage.SmartParts.aSpoolTestsUserDataGrid()
            Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
            Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
            Me.SuspendLayout()
            '
            'userControlDataGridaSpoolTests
            '
            Me.userControlDataGridaSpoolTests.Name = "userControlDataGridaSpoolTests"
            Me.userControlDataGridaSpoolTests.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridaSpoolTests.DockPadding.All = 5
            Me.userControlDataGridaSpoolTests.FillAtStartup = False
            Me.userControlDataGridaSpoolTests.TabIndex = 6
            Me.userControlDataGridaSpoolTests.Size = New System.Drawing.Size(728, 400)
            '
            'ultraGridPrintDocument1
            '
            Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridaSpoolTests.DataGrid
            '
            'aSpoolTestsWorkWith
            '
            Me.Controls.Add(Me.userControlDataGridaSpoolTests)
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.DockPadding.All = 5
            Me.Name = "aSpoolTestsWorkWith"
            Me.Text = "Work With aSpoolTests"
            AddHandler Me.Load, New System.EventHandler(AddressOf Me.aSpoolTestsWorkWith_Load)

            Me.ResumeLayout(False)
        End Sub

#End Region

    End Class

End Namespace
