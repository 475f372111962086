Namespace SmartParts

    Partial Class xSuburbsWorkWith
        Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "

        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            ' Do not change this method.  Put cleanup code in Dispose(ByVal disposing As Boolean) below.
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer

        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
        Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
        Private WithEvents userControlDataGridxSuburbs As xSuburbsUserDataGrid
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(xSuburbsWorkWith))
            Me.userControlDataGridxSuburbs = New NetAdvantage.SmartParts.xSuburbsUserDataGrid
            Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
            Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
            Me.SuspendLayout()
            '
            'userControlDataGridxSuburbs
            '
            Me.userControlDataGridxSuburbs.Name = "userControlDataGridxSuburbs"
            Me.userControlDataGridxSuburbs.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridxSuburbs.DockPadding.All = 5
            Me.userControlDataGridxSuburbs.FillAtStartup = False
            Me.userControlDataGridxSuburbs.TabIndex = 6
            Me.userControlDataGridxSuburbs.Size = New System.Drawing.Size(728, 400)
            Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridxSuburbs.DataGrid
            '
            'xSuburbsWorkWith
            '
            Me.Controls.Add(Me.userControlDataGridxSuburbs)
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0F, 13.0F)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.DockPadding.All = 5
            Me.Name = "xSuburbsWorkWith"
            Me.Text = "Work With xSuburbs"
            AddHandler MyBase.Load, New System.EventHandler(AddressOf xSuburbsWorkWith_Load)
            Me.ResumeLayout(False)

        End Sub

#End Region

    End Class

End Namespace
