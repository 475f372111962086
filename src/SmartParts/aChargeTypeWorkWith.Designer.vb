Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Printing

Namespace SmartParts
    Partial Class aChargeTypeWorkWith
        Inherits System.Windows.Forms.UserControl

        Private components As System.ComponentModel.IContainer
        Private ultraGridPrintDocument1 As UltraGridPrintDocument
        Private ultraPrintPreviewDialog1 As UltraPrintPreviewDialog
        Private WithEvents userControlDataGridaChargeType As aChargeTypeUserDataGrid

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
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
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aChargeTypeWorkWith))
            Me.userControlDataGridaChargeType = New aChargeTypeUserDataGrid
            Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
            Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
            Me.SuspendLayout()
            '
            'userControlDataGridaChargeType
            '
            Me.userControlDataGridaChargeType.Name = "userControlDataGridaChargeType"
            Me.userControlDataGridaChargeType.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridaChargeType.DockPadding.All = 5
            Me.userControlDataGridaChargeType.FillAtStartup = False
            Me.userControlDataGridaChargeType.TabIndex = 6
            Me.userControlDataGridaChargeType.Size = New System.Drawing.Size(728, 400)
            '
            'ultraGridPrintDocument1
            '
            Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridaChargeType.DataGrid
            Me.Controls.Add(Me.userControlDataGridaChargeType)
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.DockPadding.All = 5
            Me.Name = "aChargeTypeWorkWith"
            Me.Text = "Work With aChargeType"
            AddHandler Me.Load, AddressOf Me.aChargeTypeWorkWith_Load

            Me.ResumeLayout(False)

        End Sub

    End Class
End Namespace
