Namespace SmartParts
Partial Class xPostcodesWorkWith
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents userControlDataGridxPostcodes As xPostcodesUserDataGrid
    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(xPostcodesWorkWith))
        Me.userControlDataGridxPostcodes = New NetAdvantage.SmartParts.xPostcodesUserDataGrid()
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.SuspendLayout()
        '
        'userControlDataGridxPostcodes
        '
        Me.userControlDataGridxPostcodes.Name = "userControlDataGridxPostcodes"
        Me.userControlDataGridxPostcodes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridxPostcodes.DockPadding.All = 5
        Me.userControlDataGridxPostcodes.FillAtStartup = False
        Me.userControlDataGridxPostcodes.TabIndex = 6
        Me.userControlDataGridxPostcodes.Size = New System.Drawing.Size(728, 400)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridxPostcodes.DataGrid
        '
        'ultraPrintPreviewDialog1
        '
        '
        'xPostcodesWorkWith
        '
        Me.Controls.Add(Me.userControlDataGridxPostcodes)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "xPostcodesWorkWith"
        Me.Text = "Work With xPostcodes"
        AddHandler Load, AddressOf xPostcodesWorkWith_Load
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
