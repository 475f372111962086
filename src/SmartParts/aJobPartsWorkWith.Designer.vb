Namespace SmartParts
    Partial Class aJobPartsWorkWith
        Inherits System.Windows.Forms.UserControl

        ' Método requerido para la compatibilidad con el diseñador 
        ' No modificarlo con el editor de código.

        Private components As System.ComponentModel.IContainer = Nothing

        Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
        Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
        Private WithEvents userControlDataGridaJobParts As aJobPartsUserDataGrid

        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not components Is Nothing Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aJobPartsWorkWith))
            Me.userControlDataGridaJobParts = New aJobPartsUserDataGrid
            Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(components)
            Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(components)
            Me.SuspendLayout()
            '
            'userControlDataGridaJobParts
            '
            Me.userControlDataGridaJobParts.Name = "userControlDataGridaJobParts"
            Me.userControlDataGridaJobParts.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridaJobParts.DockPadding.All = 5
            Me.userControlDataGridaJobParts.FillAtStartup = False
            Me.userControlDataGridaJobParts.TabIndex = 6
            Me.userControlDataGridaJobParts.Size = New System.Drawing.Size(728, 400)
            '
            'ultraGridPrintDocument1
            '
            Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridaJobParts.DataGrid
            '
            'aJobPartsWorkWith
            '
            Me.Controls.Add(Me.userControlDataGridaJobParts)
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.DockPadding.All = 5
            Me.Name = "aJobPartsWorkWith"
            Me.Text = CType(resources.GetObject("$this.Text"), String)
            AddHandler Me.Load, AddressOf Me.aJobPartsWorkWith_Load
            Me.ResumeLayout(False)
        End Sub

    End Class
End Namespace
