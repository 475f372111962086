Namespace SmartParts
Partial Public Class aOrdersWorkWith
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

    Private WithEvents userControlDataGridaOrders As NetAdvantage.SmartParts.aOrdersUserDataGrid


    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aOrdersWorkWith))
        Me.userControlDataGridaOrders = New NetAdvantage.SmartParts.aOrdersUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.SuspendLayout()
        '
        'userControlDataGridaOrders
        '
        Me.userControlDataGridaOrders.Name = "userControlDataGridaOrders"
        Me.userControlDataGridaOrders.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridaOrders.DockPadding.All = 5
        Me.userControlDataGridaOrders.FillAtStartup = False
        Me.userControlDataGridaOrders.TabIndex = 6
        Me.userControlDataGridaOrders.Size = New System.Drawing.Size(728, 400)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridaOrders.DataGrid
        '
        'aOrdersWorkWith
        '
        Me.Controls.Add(Me.userControlDataGridaOrders)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.DockPadding.All = 5
        Me.Name = "aOrdersWorkWith"
        Me.Text = "Work With aOrders"

        AddHandler Me.Load, AddressOf aOrdersWorkWith_Load
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
