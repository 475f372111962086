Namespace SmartParts

Partial Class aJobsWorkWith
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

    Private WithEvents userControlDataGridaJobs As aJobsUserDataGrid
    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer = Nothing

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aJobsWorkWith))
        Me.userControlDataGridaJobs = New aJobsUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.SuspendLayout()
        '
        'userControlDataGridaJobs
        '
        Me.userControlDataGridaJobs.Name = "userControlDataGridaJobs"
        Me.userControlDataGridaJobs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridaJobs.DockPadding.All = 5
        Me.userControlDataGridaJobs.FillAtStartup = False
        Me.userControlDataGridaJobs.TabIndex = 6
        Me.userControlDataGridaJobs.Size = New System.Drawing.Size(728, 400)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridaJobs.DataGrid
        '
        'aJobsWorkWith
        '
        Me.Controls.Add(Me.userControlDataGridaJobs)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aJobsWorkWith"
        Me.Text = "Work With aJobs"
        Me.ResumeLayout(False)

    End Sub


End Class
End Namespace
