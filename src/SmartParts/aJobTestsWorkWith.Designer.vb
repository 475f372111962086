Namespace SmartParts
Partial Class aJobTestsWorkWith
    Inherits System.Windows.Forms.UserControl


#Region " Windows Form Designer generated code "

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
    Private WithEvents userControlDataGridaJobTests As aJobTestsUserDataGrid

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer = Nothing

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aJobTestsWorkWith))
        Me.userControlDataGridaJobTests = New NetAdvantage.SmartParts.aJobTestsUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.SuspendLayout()
        '
        'userControlDataGridaJobTests
        '
        Me.userControlDataGridaJobTests.Name = "userControlDataGridaJobTests"
        Me.userControlDataGridaJobTests.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridaJobTests.DockPadding.All = 5
        Me.userControlDataGridaJobTests.FillAtStartup = False
        Me.userControlDataGridaJobTests.TabIndex = 6
        Me.userControlDataGridaJobTests.Size = New System.Drawing.Size(728, 400)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridaJobTests.DataGrid
        '
        'aJobTestsWorkWith
        '
        Me.Controls.Add(Me.userControlDataGridaJobTests)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6, 13)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aJobTestsWorkWith"
        Me.Text = "Work With " + "aJobTests"
        AddHandler MyBase.Load, AddressOf aJobTestsWorkWith_Load
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
End Namespace
