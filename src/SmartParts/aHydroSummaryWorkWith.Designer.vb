Namespace SmartParts
Partial Public Class aHydroSummaryWorkWith
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer = Nothing
    ' Required by Microsoft Windows Form Designer
    Private WithEvents userControlDataGridaHydroSummary As aHydroSummaryUserDataGrid
    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument

    'Used for print
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog

    ' UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    ' Required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aHydroSummaryWorkWith))
        Me.userControlDataGridaHydroSummary = New NetAdvantage.SmartParts.aHydroSummaryUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.SuspendLayout()
        '
        'userControlDataGridaHydroSummary
        '
        Me.userControlDataGridaHydroSummary.Name = "userControlDataGridaHydroSummary"
        Me.userControlDataGridaHydroSummary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridaHydroSummary.DockPadding.All = 5
        Me.userControlDataGridaHydroSummary.FillAtStartup = False
        Me.userControlDataGridaHydroSummary.TabIndex = 6
        Me.userControlDataGridaHydroSummary.Size = New System.Drawing.Size(728, 400)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridaHydroSummary.DataGrid
        '
        'aHydroSummaryWorkWith
        '
        Me.Controls.Add(Me.userControlDataGridaHydroSummary)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aHydroSummaryWorkWith"
        Me.Text = "Work With aHydroSummary"
        AddHandler Me.Load, AddressOf Me.aHydroSummaryWorkWith_Load
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
