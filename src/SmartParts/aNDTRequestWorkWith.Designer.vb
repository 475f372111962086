Namespace SmartParts
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class aNDTRequestWorkWith
    Inherits System.Windows.Forms.UserControl

    'Control reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aNDTRequestWorkWith))
        Me.userControlDataGridaNDTRequest = New aNDTRequestUserDataGrid()
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.SuspendLayout()
        '
        'userControlDataGridaNDTRequest
        '
        Me.userControlDataGridaNDTRequest.Name = "userControlDataGridaNDTRequest"
        Me.userControlDataGridaNDTRequest.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridaNDTRequest.DockPadding.All = 5
        Me.userControlDataGridaNDTRequest.FillAtStartup = False
        Me.userControlDataGridaNDTRequest.TabIndex = 6
        Me.userControlDataGridaNDTRequest.Size = New System.Drawing.Size(728, 400)
        '
        'printDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridaNDTRequest.DataGrid
        '
        'aNDTRequestWorkWith
        '
        Me.Controls.Add(Me.userControlDataGridaNDTRequest)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aNDTRequestWorkWith"
        Me.Text = "Work With aNDTRequest"
        AddHandler Me.Load, New System.EventHandler(AddressOf Me.aNDTRequestWorkWith_Load)
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents userControlDataGridaNDTRequest As NetAdvantage.SmartParts.aNDTRequestUserDataGrid

    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
End Class
End Namespace
