Option Strict On
Option Explicit On

Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.Printing

Namespace SmartParts
Partial Class aMeasureUnitsWorkWith
    Inherits System.Windows.Forms.UserControl

#Region " Component Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer = Nothing

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If (Not (components) Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Private WithEvents userControlDataGridaMeasureUnits As aMeasureUnitsUserDataGrid

    '' NOTE: The following procedure is required by the Windows Form Designer
    '' It can be modified using the Windows Form Designer.
    '' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aMeasureUnitsWorkWith))

        Me.userControlDataGridaMeasureUnits = New aMeasureUnitsUserDataGrid

        Me.ultraGridPrintDocument1 = _
            New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = _
         New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)

        Me.SuspendLayout()
        '''''''''''''''''''''''''''''''''''''''''''''
        ' userControlDataGridaMeasureUnits
        '''''''''''''''''''''''''''''''''''''''''''''
        Me.userControlDataGridaMeasureUnits.Name = "userControlDataGridaMeasureUnits"
        Me.userControlDataGridaMeasureUnits.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridaMeasureUnits.DockPadding.All = 5
        Me.userControlDataGridaMeasureUnits.FillAtStartup = False
        Me.userControlDataGridaMeasureUnits.TabIndex = 6
        Me.userControlDataGridaMeasureUnits.Size = New System.Drawing.Size(728, 400)

        ' 
        '  ultraGridPrintDocument1
        ' 
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridaMeasureUnits.DataGrid

        ' 
        ' aMeasureUnitsWorkWith
        ' 
        Me.Controls.Add(Me.userControlDataGridaMeasureUnits)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6, 13)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aMeasureUnitsWorkWith"
        Me.Text = "Work With aMeasureUnits"
        AddHandler Me.Load, AddressOf Me.aMeasureUnitsWorkWith_Load
        Me.ResumeLayout(False)
    End Sub


#End Region

End Class
End Namespace
