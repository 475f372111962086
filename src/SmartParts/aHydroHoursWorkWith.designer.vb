Option Strict On
Option Explicit On 

Imports System
Imports System.ComponentModel

Namespace SmartParts
Partial Class aHydroHoursWorkWith
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer = Nothing

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent() 
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aHydroHoursWorkWith))
        Me.userControlDataGridaHydroHours = New NetAdvantage.SmartParts.aHydroHoursUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.SuspendLayout()
        '
        'userControlDataGridaHydroHours
        '
        Me.userControlDataGridaHydroHours.Name = "userControlDataGridaHydroHours"
        Me.userControlDataGridaHydroHours.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridaHydroHours.DockPadding.All = 5
        Me.userControlDataGridaHydroHours.FillAtStartup = False
        Me.userControlDataGridaHydroHours.TabIndex = 6
        Me.userControlDataGridaHydroHours.Size = New System.Drawing.Size(728, 400)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridaHydroHours.DataGrid
        '
        'aHydroHoursWorkWith
        '
        Me.Controls.Add(Me.userControlDataGridaHydroHours)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6, 13)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aHydroHoursWorkWith"
        Me.Text = "Work With aHydroHours"
        AddHandler Me.Load, AddressOf Me.aHydroHoursWorkWith_Load
        Me.ResumeLayout(False)

    End Sub

    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo
    Private WithEvents userControlDataGridaHydroHours As aHydroHoursUserDataGrid
End Class
End Namespace
