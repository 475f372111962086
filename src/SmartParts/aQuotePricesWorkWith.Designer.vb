Imports Deklarit.Win.Helper
Imports Deklarit.Controls
Imports Infragistics.Win.UltraWinGrid

Namespace SmartParts
    Partial Public Class aQuotePricesWorkWith

#Region " Windows Form Designer generated code "

        'required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer = Nothing

        'UserControl overrides dispose to clean up the component list.
        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aQuotePricesWorkWith))
            Me.userControlDataGridaQuotePrices = New NetAdvantage.SmartParts.aQuotePricesUserDataGrid
            Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
            Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
            Me.SuspendLayout()
            '
            'userControlDataGridaQuotePrices
            '
            Me.userControlDataGridaQuotePrices.Name = "userControlDataGridaQuotePrices"
            Me.userControlDataGridaQuotePrices.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridaQuotePrices.DockPadding.All = 5
            Me.userControlDataGridaQuotePrices.FillAtStartup = False
            Me.userControlDataGridaQuotePrices.TabIndex = 6
            Me.userControlDataGridaQuotePrices.Size = New System.Drawing.Size(728, 400)
            '
            'ultraGridPrintDocument1
            '
            Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridaQuotePrices.DataGrid
            '
            'aQuotePricesWorkWith
            '
            Me.Controls.Add(Me.userControlDataGridaQuotePrices)
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.DockPadding.All = 5
            Me.Name = "aQuotePricesWorkWith"
            Me.Text = "Work With aQuotePrices"
            AddHandler Me.Load, AddressOf Me.aQuotePricesWorkWith_Load
            Me.ResumeLayout(False)

        End Sub

        Private WithEvents userControlDataGridaQuotePrices As aQuotePricesUserDataGrid
        Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
        Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog

#End Region

    End Class
End Namespace
