Namespace SmartParts
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class aWorkHoursWorkWith
    Inherits System.Windows.Forms.UserControl

    'UserControl é substituído para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private WithEvents userControlDataGridaWorkHours As aWorkHoursUserDataGrid
    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aWorkHoursWorkWith))
        Me.userControlDataGridaWorkHours = New NetAdvantage.SmartParts.aWorkHoursUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.SuspendLayout()
        '
        'userControlDataGridaWorkHours
        '
        Me.userControlDataGridaWorkHours.Name = "userControlDataGridaWorkHours"
        Me.userControlDataGridaWorkHours.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridaWorkHours.DockPadding.All = 5
        Me.userControlDataGridaWorkHours.FillAtStartup = False
        Me.userControlDataGridaWorkHours.TabIndex = 6
        Me.userControlDataGridaWorkHours.Size = New System.Drawing.Size(728, 400)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridaWorkHours.DataGrid
        '
        'aWorkHoursWorkWith
        '
        Me.Controls.Add(Me.userControlDataGridaWorkHours)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aWorkHoursWorkWith"
        Me.Text = "Work With aWorkHours"

        AddHandler Me.Load, AddressOf Me.aWorkHoursWorkWith_Load

        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
