Namespace SmartParts
Partial Class aPassesWorkWith
    Inherits System.Windows.Forms.UserControl

    Private components As System.ComponentModel.IContainer = Nothing

    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Private WithEvents userControlDataGridaPasses As aPassesUserDataGrid

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aPassesWorkWith))
        Me.userControlDataGridaPasses = New NetAdvantage.SmartParts.aPassesUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(components)
        Me.SuspendLayout()
        '
        'userControlDataGridaPasses
        '
        Me.userControlDataGridaPasses.Name = "userControlDataGridaPasses"
        Me.userControlDataGridaPasses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridaPasses.DockPadding.All = 5
        Me.userControlDataGridaPasses.FillAtStartup = False
        Me.userControlDataGridaPasses.TabIndex = 6
        Me.userControlDataGridaPasses.Size = New System.Drawing.Size(728, 400)
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridaPasses.DataGrid

        Me.Controls.Add(Me.userControlDataGridaPasses)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(CType(6, Single), CType(13, Single))
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = CType(5, Integer)
        Me.Name = "aPassesWorkWith"
        Me.Text = "Work With aPasses"
        AddHandler Me.Load, AddressOf Me.aPassesWorkWith_Load
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
End Namespace
