Namespace SmartParts
    Partial Class xAttachmentTypeWorkWith
        Inherits System.Windows.Forms.UserControl

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub
        Private components As System.ComponentModel.IContainer = Nothing

        Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
        Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
        Private WithEvents userControlDataGridxAttachmentType As xAttachmentTypeUserDataGrid

        'NOTE: the following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        <DebuggerStepThrough()> Private Sub InitializeComponent()
            components = New System.ComponentModel.Container
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(xAttachmentTypeWorkWith))
            Me.userControlDataGridxAttachmentType = New xAttachmentTypeUserDataGrid
            Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(components)
            Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(components)
            Me.SuspendLayout()
            '
            'userControlDataGridxAttachmentType
            '
            Me.userControlDataGridxAttachmentType.Name = "userControlDataGridxAttachmentType"
            Me.userControlDataGridxAttachmentType.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridxAttachmentType.DockPadding.All = 5
            Me.userControlDataGridxAttachmentType.FillAtStartup = False
            Me.userControlDataGridxAttachmentType.TabIndex = 6
            Me.userControlDataGridxAttachmentType.Size = New System.Drawing.Size(728, 400)
            '
            'ultraGridPrintDocument1
            '
            Me.ultraGridPrintDocument1.Grid = userControlDataGridxAttachmentType.DataGrid
            '
            'xAttachmentTypeWorkWith
            '
            Me.Controls.Add(Me.userControlDataGridxAttachmentType)
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.DockPadding.All = 5
            Me.Name = "xAttachmentTypeWorkWith"
            Me.Text = "Work With xAttachmentType"
            AddHandler Me.Load, AddressOf Me.xAttachmentTypeWorkWith_Load
            Me.ResumeLayout(False)

        End Sub

    End Class
End Namespace
