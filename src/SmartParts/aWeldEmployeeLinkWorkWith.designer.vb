Namespace SmartParts
Partial Class aWeldEmployeeLinkWorkWith
    Inherits UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer = Nothing

    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Private WithEvents userControlDataGridaWeldEmployeeLink As aWeldEmployeeLinkUserDataGrid

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aWeldEmployeeLinkWorkWith))
        Me.userControlDataGridaWeldEmployeeLink = New NetAdvantage.SmartParts.aWeldEmployeeLinkUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.SuspendLayout()
        '
        'userControlDataGridaWeldEmployeeLink
        '
        Me.userControlDataGridaWeldEmployeeLink.Name = "userControlDataGridaWeldEmployeeLink"
        Me.userControlDataGridaWeldEmployeeLink.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridaWeldEmployeeLink.DockPadding.All = 5
        Me.userControlDataGridaWeldEmployeeLink.FillAtStartup = False
        Me.userControlDataGridaWeldEmployeeLink.TabIndex = 6
        Me.userControlDataGridaWeldEmployeeLink.Size = New System.Drawing.Size(728, 400)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridaWeldEmployeeLink.DataGrid
        '
        'aWeldEmployeeLinkWorkWith
        '
        Me.Controls.Add(Me.userControlDataGridaWeldEmployeeLink)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aWeldEmployeeLinkWorkWith"
        Me.Text = "Work With aWeldEmployeeLink"
        AddHandler Me.Load, AddressOf Me.aWeldEmployeeLinkWorkWith_Load
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
