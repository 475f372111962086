Imports Deklarit.Controls

Namespace SmartParts
Partial Class aProcessesWorkWith
    Inherits System.Windows.Forms.UserControl

    'UserControl1 overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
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

#Region "Declarations"

    Private WithEvents userControlDataGridaProcesses As _
            aProcessesUserDataGrid

#End Region

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aProcessesWorkWith))
        Me.userControlDataGridaProcesses = New aProcessesUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.SuspendLayout()
        '
        'userControlDataGridaProcesses
        '
        Me.userControlDataGridaProcesses.Name = "userControlDataGridaProcesses"
        Me.userControlDataGridaProcesses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridaProcesses.DockPadding.All = 5
        Me.userControlDataGridaProcesses.FillAtStartup = False
        Me.userControlDataGridaProcesses.TabIndex = 6
        Me.userControlDataGridaProcesses.Size = New System.Drawing.Size(728, 400)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridaProcesses.DataGrid
        '
        'aProcessesWorkWith
        '
        Me.Controls.Add(Me.userControlDataGridaProcesses)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aProcessesWorkWith"
        Me.Text = "Work With aProcesses"
        AddHandler Me.Load, AddressOf aProcessesWorkWith_Load
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
