Namespace SmartParts

Partial Class xConfigurationsWorkWith
    Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "

    Private components As System.ComponentModel.IContainer = Nothing
    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Private WithEvents userControlDataGridxConfigurations As xConfigurationsUserDataGrid

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    '''     Required method for Designer support - do not modify
    '''     the contents of this method with the code editor.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(xConfigurationsWorkWith))
        Me.userControlDataGridxConfigurations = New NetAdvantage.SmartParts.xConfigurationsUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.SuspendLayout()
        '
        'userControlDataGridxConfigurations
        '
        Me.userControlDataGridxConfigurations.Name = "userControlDataGridxConfigurations"
        Me.userControlDataGridxConfigurations.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridxConfigurations.DockPadding.All = 5
        Me.userControlDataGridxConfigurations.FillAtStartup = False
        Me.userControlDataGridxConfigurations.TabIndex = 6
        Me.userControlDataGridxConfigurations.Size = New System.Drawing.Size(728, 400)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridxConfigurations.DataGrid
        '
        'xConfigurationsWorkWith
        '
        Me.Controls.Add(Me.userControlDataGridxConfigurations)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "xConfigurationsWorkWith"
        Me.Text = "Work With xConfigurations"

        AddHandler Me.Load, AddressOf Me.xConfigurationsWorkWith_Load
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
End Namespace
