Option Strict Off
Option Explicit On 

Namespace SmartParts
    Partial Class xDefaultsWorkWith
        Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "
        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer = Nothing
        Private UltraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
        Private UltraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
        Private WithEvents userControlDataGridxDefaults As xDefaultsUserDataGrid

        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        'Required by the Windows Form Designer
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()

            Me.components = New System.ComponentModel.Container
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(xDefaultsWorkWith))
            Me.userControlDataGridxDefaults = New NetAdvantage.SmartParts.xDefaultsUserDataGrid
            Me.UltraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
            Me.UltraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
            Me.SuspendLayout()
            '
            'userControlDataGridxDefaults
            '
            Me.userControlDataGridxDefaults.Name = "userControlDataGridxDefaults"
            Me.userControlDataGridxDefaults.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridxDefaults.DockPadding.All = 5
            Me.userControlDataGridxDefaults.FillAtStartup = False
            Me.userControlDataGridxDefaults.TabIndex = 6
            Me.userControlDataGridxDefaults.Size = New System.Drawing.Size(728, 400)
            '
            'UltraGridPrintDocument1
            '
            Me.UltraGridPrintDocument1.Grid = Me.userControlDataGridxDefaults.DataGrid
            '
            'xDefaultsWorkWith
            '
            Me.Controls.Add(Me.userControlDataGridxDefaults)
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.DockPadding.All = 5
            Me.Name = "xDefaultsWorkWith"
            Me.Text = "Work With xDefaults"
            AddHandler Me.Load, AddressOf Me.xDefaultsWorkWith_Load
            Me.ResumeLayout(False)

        End Sub


#End Region

    End Class
End Namespace
