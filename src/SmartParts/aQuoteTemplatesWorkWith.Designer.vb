Imports System
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Printing

Namespace SmartParts
    Partial Class aQuoteTemplatesWorkWith
        Inherits System.Windows.Forms.UserControl

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
        Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
        Private WithEvents userControlDataGridaQuoteTemplates As aQuoteTemplatesUserDataGrid

        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer = Nothing

        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aQuoteTemplatesWorkWith))
            Me.userControlDataGridaQuoteTemplates = New aQuoteTemplatesUserDataGrid
            Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
            Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
            Me.SuspendLayout()
            '
            'userControlDataGridaQuoteTemplates
            '
            Me.userControlDataGridaQuoteTemplates.Name = "userControlDataGridaQuoteTemplates"
            Me.userControlDataGridaQuoteTemplates.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridaQuoteTemplates.DockPadding.All = 5
            Me.userControlDataGridaQuoteTemplates.FillAtStartup = False
            Me.userControlDataGridaQuoteTemplates.TabIndex = 6
            Me.userControlDataGridaQuoteTemplates.Size = New System.Drawing.Size(728, 400)
            '
            'ultraGridPrintDocument1
            '
            Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridaQuoteTemplates.DataGrid
            '
            'aQuoteTemplatesWorkWith
            '
            Me.Controls.Add(Me.userControlDataGridaQuoteTemplates)
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6, 13)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.DockPadding.All = 5
            Me.Name = "aQuoteTemplatesWorkWith"
            Me.Text = "Work With aQuoteTemplates"
            AddHandler Load, AddressOf aQuoteTemplatesWorkWith_Load
            Me.ResumeLayout(False)

        End Sub

    End Class
End Namespace
