Imports Infragistics.Win.UltraWinGrid
Namespace SmartParts
Partial Class aReceivedOrderWorkWith
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim ResourceManager As New System.Resources.ResourceManager(GetType(aReceivedOrderWorkWith))
        Me.userControlDataGridaReceivedOrder = New aReceivedOrderUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.SuspendLayout()
        '
        'userControlDataGridaReceivedOrder
        '
        Me.userControlDataGridaReceivedOrder.Name = "userControlDataGridaReceivedOrder"
        Me.userControlDataGridaReceivedOrder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridaReceivedOrder.DockPadding.All = 5
        Me.userControlDataGridaReceivedOrder.FillAtStartup = False
        Me.userControlDataGridaReceivedOrder.TabIndex = 6
        Me.userControlDataGridaReceivedOrder.Size = New System.Drawing.Size(728, 400)
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridaReceivedOrder.DataGrid
        '
        'aReceivedOrderWorkWith
        '
        Me.Controls.Add(Me.userControlDataGridaReceivedOrder)

        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aReceivedOrderWorkWith"
        Me.Text = "Work With aReceivedOrder"
        AddHandler Me.Load, AddressOf Me.aReceivedOrderWorkWith_Load
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents userControlDataGridaReceivedOrder As aReceivedOrderUserDataGrid
    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
 
End Class

End Namespace
