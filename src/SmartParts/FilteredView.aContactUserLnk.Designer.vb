Namespace SmartParts
    Partial Class aContactUserLnkWorkWith
        Inherits System.Windows.Forms.UserControl

        Private components As System.ComponentModel.IContainer = Nothing
        Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
        Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
        Private WithEvents userControlDataGridaContactUserLnk As aContactUserLnkUserDataGrid

        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        <DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aContactUserLnkWorkWith))
            Me.userControlDataGridaContactUserLnk = New aContactUserLnkUserDataGrid
            Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
            Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
            Me.SuspendLayout()
            '
            'userControlDataGridaContactUserLnk
            '
            Me.userControlDataGridaContactUserLnk.Name = "userControlDataGridaContactUserLnk"
            Me.userControlDataGridaContactUserLnk.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridaContactUserLnk.DockPadding.All = 5
            Me.userControlDataGridaContactUserLnk.FillAtStartup = False
            Me.userControlDataGridaContactUserLnk.TabIndex = 6
            Me.userControlDataGridaContactUserLnk.Size = New System.Drawing.Size(728, 400)
            '
            'ultraGridPrintDocument1
            '
            Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridaContactUserLnk.DataGrid
            '
            'aContactUserLnkWorkWith
            '
            Me.Controls.Add(Me.userControlDataGridaContactUserLnk)
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.DockPadding.All = 5
            Me.Name = "aContactUserLnkWorkWith"
            Me.Text = "Work With aContactUserLnk"
            AddHandler Me.Load, AddressOf Me.aContactUserLnkWorkWith_Load
            Me.ResumeLayout(False)

        End Sub
    End Class
End Namespace
