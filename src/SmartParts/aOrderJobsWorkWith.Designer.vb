Option Strict On
Option Explicit On 

Imports Infragistics.Win
Imports DeKlarit.Win.Helper

Namespace SmartParts
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Public Class aOrderJobsWorkWith
    Inherits System.Windows.Forms.UserControl

    'Overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer

    Private components As System.ComponentModel.IContainer

    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Private WithEvents userControlDataGridaOrderJobs As aOrderJobsUserDataGrid

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aOrderJobsWorkWith))
        Me.userControlDataGridaOrderJobs = New aOrderJobsUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.SuspendLayout()
        '
        'userControlDataGridaOrderJobs
        '
        Me.userControlDataGridaOrderJobs.Name = "userControlDataGridaOrderJobs"
        Me.userControlDataGridaOrderJobs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridaOrderJobs.DockPadding.All = 5
        Me.userControlDataGridaOrderJobs.FillAtStartup = False
        Me.userControlDataGridaOrderJobs.TabIndex = 6
        Me.userControlDataGridaOrderJobs.Size = New System.Drawing.Size(728, 400)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridaOrderJobs.DataGrid
        '
        'aOrderJobsWorkWith
        '
        Me.Controls.Add(Me.userControlDataGridaOrderJobs)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aOrderJobsWorkWith"
        Me.Text = "Work With aOrderJobs"
        Me.ResumeLayout(False)

    End Sub


End Class
End Namespace
