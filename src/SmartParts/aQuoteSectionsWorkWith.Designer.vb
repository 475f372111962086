Namespace SmartParts

    Partial Class aQuoteSectionsWorkWith
        Inherits System.Windows.Forms.UserControl

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If

            MyBase.Dispose(disposing)
        End Sub

#Region " Component Designer generated code "

        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer = Nothing

        Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
        Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog

        'associate user control with name of control to be used in the container
        Private WithEvents userControlDataGridaQuoteSections As aQuoteSectionsUserDataGrid

        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.
        'Do not modify it using the code editor.
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container()
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aQuoteSectionsWorkWith))
            Me.userControlDataGridaQuoteSections = New aQuoteSectionsUserDataGrid()
            Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
            Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
            Me.SuspendLayout()
            '
            'userControlDataGridaQuoteSections
            '
            Me.userControlDataGridaQuoteSections.Name = "userControlDataGridaQuoteSections"
            Me.userControlDataGridaQuoteSections.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridaQuoteSections.DockPadding.All = 5
            Me.userControlDataGridaQuoteSections.FillAtStartup = False
            Me.userControlDataGridaQuoteSections.TabIndex = 6
            Me.userControlDataGridaQuoteSections.Size = New System.Drawing.Size(728, 400)
            '
            'ultraGridPrintDocument1
            '
            Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridaQuoteSections.DataGrid
            '
            'aQuoteSectionsWorkWith
            '
            Me.Controls.Add(Me.userControlDataGridaQuoteSections)
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0F, 13.0F)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.DockPadding.All = 5
            Me.Name = "aQuoteSectionsWorkWith"
            Me.Text = "Work With aQuoteSections"
            AddHandler Me.Load, AddressOf Me.aQuoteSectionsWorkWith_Load
            Me.ResumeLayout(False)

        End Sub

#End Region

    End Class
End Namespace
