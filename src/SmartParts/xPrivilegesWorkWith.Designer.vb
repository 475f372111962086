Namespace SmartParts
Partial Class xPrivilegesWorkWith
		Inherits System.Windows.Forms.UserControl

        Private WithEvents userControlDataGridxPrivileges As xPrivilegesUserDataGrid

    Private components As System.ComponentModel.IContainer = Nothing

    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(xPrivilegesWorkWith))
        Me.userControlDataGridxPrivileges = New NetAdvantage.SmartParts.xPrivilegesUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.SuspendLayout()
        '
        'userControlDataGridxPrivileges
        '
        Me.userControlDataGridxPrivileges.Name = "userControlDataGridxPrivileges"
        Me.userControlDataGridxPrivileges.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridxPrivileges.DockPadding.All = 5
        Me.userControlDataGridxPrivileges.FillAtStartup = False
        Me.userControlDataGridxPrivileges.TabIndex = 6
        Me.userControlDataGridxPrivileges.Size = New System.Drawing.Size(728, 400)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridxPrivileges.DataGrid
        '
        'xPrivilegesWorkWith
        '
        Me.Controls.Add(Me.userControlDataGridxPrivileges)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "xPrivilegesWorkWith"
        Me.Text = "Work With xPrivileges"
        AddHandler Load, AddressOf Me.xPrivilegesWorkWith_Load
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
