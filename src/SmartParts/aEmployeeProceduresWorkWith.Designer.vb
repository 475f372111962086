Namespace SmartParts
Partial Class aEmployeeProceduresWorkWith
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog

#Region "Sub-Controls"

    Private WithEvents userControlDataGridaEmployeeProcedures As NetAdvantage.SmartParts.aEmployeeProceduresUserDataGrid

#End Region

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aEmployeeProceduresWorkWith))
        Me.userControlDataGridaEmployeeProcedures = New NetAdvantage.SmartParts.aEmployeeProceduresUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.SuspendLayout()
        '
        'userControlDataGridaEmployeeProcedures
        '
        Me.userControlDataGridaEmployeeProcedures.Name = "userControlDataGridaEmployeeProcedures"
        Me.userControlDataGridaEmployeeProcedures.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridaEmployeeProcedures.DockPadding.All = 5
        Me.userControlDataGridaEmployeeProcedures.FillAtStartup = False
        Me.userControlDataGridaEmployeeProcedures.TabIndex = 6
        Me.userControlDataGridaEmployeeProcedures.Size = New System.Drawing.Size(728, 400)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridaEmployeeProcedures.DataGrid
        '
        'aEmployeeProceduresWorkWith
        '
        Me.Controls.Add(Me.userControlDataGridaEmployeeProcedures)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aEmployeeProceduresWorkWith"
        Me.Text = "Work With aEmployeeProcedures"
        AddHandler Me.Load, AddressOf aEmployeeProceduresWorkWith_Load
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
