Option Strict Off
Option Explicit On

Namespace SmartParts
    Partial Public Class xStatusWorkWith
        Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "

        Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
        Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog

        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer = Nothing

        'xStatusWorkWith overrides dispose to clean up the component list.
        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        Private WithEvents userControlDataGridxStatus As xStatusUserDataGrid

        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(xStatusWorkWith))
            Me.userControlDataGridxStatus = New xStatusUserDataGrid
            Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
            Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
            Me.SuspendLayout()
            '
            'userControlDataGridxStatus
            '
            Me.userControlDataGridxStatus.Name = "userControlDataGridxStatus"
            Me.userControlDataGridxStatus.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridxStatus.DockPadding.All = 5
            Me.userControlDataGridxStatus.FillAtStartup = False
            Me.userControlDataGridxStatus.Size = New System.Drawing.Size(728, 400)
            Me.userControlDataGridxStatus.TabIndex = 6
            '
            'ultraGridPrintDocument1
            '
            Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridxStatus.DataGrid
            '
            'xStatusWorkWith
            '
            Me.Controls.Add(Me.userControlDataGridxStatus)
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.DockPadding.All = 5
            Me.Name = "xStatusWorkWith"
            Me.Text = "Work With xStatus"
            AddHandler Me.Load, AddressOf Me.xStatusWorkWith_Load
            Me.ResumeLayout(False)

        End Sub

#End Region

    End Class
End Namespace
