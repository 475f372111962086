Option Strict On
Option Explicit On

Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Printing


Namespace SmartParts
<Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Globalization", "CA1303")> _
Partial Class aEquipmentWorkWith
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
            Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aEquipmentWorkWith))
        Me.userControlDataGridaEquipment = New NetAdvantage.SmartParts.aEquipmentUserDataGrid()
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.SuspendLayout()
        '
        'userControlDataGridaEquipment
        '
        Me.userControlDataGridaEquipment.Name = "userControlDataGridaEquipment"
        Me.userControlDataGridaEquipment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridaEquipment.DockPadding.All = 5
        Me.userControlDataGridaEquipment.FillAtStartup = False
        Me.userControlDataGridaEquipment.TabIndex = 6
        Me.userControlDataGridaEquipment.Size = New System.Drawing.Size(728, 400)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridaEquipment.DataGrid
        '
        'aEquipmentWorkWith
        '
        Me.Controls.Add(Me.userControlDataGridaEquipment)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aEquipmentWorkWith"
        Me.Text = "Work With aEquipment"
        AddHandler Me.Load, AddressOf Me.aEquipmentWorkWith_Load
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents userControlDataGridaEquipment As aEquipmentUserDataGrid
    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
End Class
End Namespace
