Option Explicit On
Option Strict On

Namespace SmartParts
Partial Class xContactsWorkWith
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(xContactsWorkWith))
        Me.userControlDataGridxContacts = New NetAdvantage.SmartParts.xContactsUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.SuspendLayout()
        '
        'userControlDataGridxContacts
        '
        Me.userControlDataGridxContacts.Name = "userControlDataGridxContacts"
        Me.userControlDataGridxContacts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridxContacts.DockPadding.All = 5
        Me.userControlDataGridxContacts.FillAtStartup = False
        Me.userControlDataGridxContacts.TabIndex = 6
        Me.userControlDataGridxContacts.Size = New System.Drawing.Size(728, 400)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridxContacts.DataGrid
        '
        'xContactsWorkWith
        '
        Me.Controls.Add(Me.userControlDataGridxContacts)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "xContactsWorkWith"
        Me.Text = "Work With xContacts"
        AddHandler Me.Load, AddressOf Me.xContactsWorkWith_Load
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents userControlDataGridxContacts As xContactsUserDataGrid
    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
End Class
End Namespace
