Namespace SmartParts
    Partial Class aLocationsWorkWith
        Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "

        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer = Nothing

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        Private WithEvents userControlDataGridaLocations As aLocationsUserDataGrid
        Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
        Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog

        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

            Me.components = New System.ComponentModel.Container()
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aLocationsWorkWith))
            Me.userControlDataGridaLocations = New aLocationsUserDataGrid()
            Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
            Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
            Me.SuspendLayout()
            '
            'userControlDataGridaLocations
            '
            Me.userControlDataGridaLocations.Name = "userControlDataGridaLocations"
            Me.userControlDataGridaLocations.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridaLocations.DockPadding.All = 5
            Me.userControlDataGridaLocations.FillAtStartup = False
            Me.userControlDataGridaLocations.TabIndex = 6
            Me.userControlDataGridaLocations.Size = New System.Drawing.Size(728, 400)
            Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridaLocations.DataGrid
            '
            'aLocationsWorkWith
            '
            Me.Controls.Add(Me.userControlDataGridaLocations)
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.DockPadding.All = 5
            Me.Name = "aLocationsWorkWith"
            Me.Text = "Work With aLocations"
            AddHandler Me.Load, New System.EventHandler(AddressOf Me.aLocationsWorkWith_Load)
            Me.ResumeLayout(False)

        End Sub

#End Region

    End Class
End Namespace
