Namespace SmartParts
Partial Class xAttachmentWorkWith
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer = Nothing

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(xAttachmentWorkWith))
        Me.userControlDataGridxAttachment = New NetAdvantage.SmartParts.xAttachmentUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.SuspendLayout()
        '
        'userControlDataGridxAttachment
        '
        Me.userControlDataGridxAttachment.Name = "userControlDataGridxAttachment"
        Me.userControlDataGridxAttachment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridxAttachment.DockPadding.All = 5
        Me.userControlDataGridxAttachment.FillAtStartup = False
        Me.userControlDataGridxAttachment.TabIndex = 6
        Me.userControlDataGridxAttachment.Size = New System.Drawing.Size(728, 400)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridxAttachment.DataGrid
        '
        'Controls
        '
        Me.Controls.Add(Me.userControlDataGridxAttachment)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "xAttachmentWorkWith"
        Me.Text = "Work With xAttachment"
        AddHandler Me.Load, AddressOf Me.xAttachmentWorkWith_Load
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents userControlDataGridxAttachment As NetAdvantage.SmartParts.xAttachmentUserDataGrid
    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog

End Class
End Namespace
