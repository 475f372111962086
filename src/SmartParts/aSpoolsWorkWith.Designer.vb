Namespace SmartParts
    Partial Public Class aSpoolsWorkWith
        Inherits System.Windows.Forms.UserControl

        Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
        Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
        Private WithEvents userControlDataGridaSpools As aSpoolsUserDataGrid
        'NOTA: se requiere el siguiente procedimiento para el Diseñador de Windows Forms
        Private components As System.ComponentModel.IContainer = Nothing

        'Le da pare del dispose a los componentes.
        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        'Requerido por el Diseñador de Windows Forms
        <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aSpoolsWorkWith))
            Me.userControlDataGridaSpools = New aSpoolsUserDataGrid
            Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
            Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
            Me.SuspendLayout()
            '
            'userControlDataGridaSpools
            '
            Me.userControlDataGridaSpools.Name = "userControlDataGridaSpools"
            Me.userControlDataGridaSpools.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridaSpools.DockPadding.All = 5
            Me.userControlDataGridaSpools.FillAtStartup = False
            Me.userControlDataGridaSpools.TabIndex = 6
            Me.userControlDataGridaSpools.Size = New System.Drawing.Size(728, 400)
            '
            'ultraGridPrintDocument1
            '
            Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridaSpools.DataGrid
            '
            'aSpoolsWorkWith
            '
            Me.Controls.Add(Me.userControlDataGridaSpools)
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6, 13)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.DockPadding.All = 5
            Me.Name = "aSpoolsWorkWith"
            Me.Text = "Work With aSpools"
            AddHandler Me.Load, AddressOf Me.aSpoolsWorkWith_Load
            Me.ResumeLayout(False)

        End Sub

    End Class
End Namespace
