Imports Deklarit.Resources
Imports Infragistics.Win.UltraWinGrid
Namespace SmartParts
    Partial Public Class xCountriesWorkWith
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

        Private WithEvents userControlDataGridxCountries As xCountriesUserDataGrid
        Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
        Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog

        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(xCountriesWorkWith))
            Me.userControlDataGridxCountries = New xCountriesUserDataGrid
            Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
            Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
            Me.SuspendLayout()
            '
            'userControlDataGridxCountries
            '
            Me.userControlDataGridxCountries.Name = "userControlDataGridxCountries"
            Me.userControlDataGridxCountries.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridxCountries.DockPadding.All = 5
            Me.userControlDataGridxCountries.FillAtStartup = False
            Me.userControlDataGridxCountries.TabIndex = 6
            Me.userControlDataGridxCountries.Size = New System.Drawing.Size(728, 400)
            '
            'ultraGridPrintDocument1
            '
            Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridxCountries.DataGrid
            '
            'xCountriesWorkWith
            '
            Me.Controls.Add(Me.userControlDataGridxCountries)
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.DockPadding.All = 5
            Me.Name = "xCountriesWorkWith"
            Me.Text = "Work With xCountries"
            AddHandler Me.Load, AddressOf Me.xCountriesWorkWith_Load
            Me.ResumeLayout(False)

        End Sub

    End Class
End Namespace
