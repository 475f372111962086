Option Explicit On
Option Strict On 
Namespace SmartParts
Partial Class avwHydroHoursUserControl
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
    Private components As System.ComponentModel.IContainer = Nothing

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(avwHydroHoursUserControl))
        Me.layoutManagerformaHydroHours = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformaHydroHours.SuspendLayout()
        Me.layoutManagerformaHydroHours.AutoSize = True
        Me.layoutManagerformaHydroHours.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaHydroHours.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaHydroHours.AutoScroll = False
        Me.layoutManagerformaHydroHours.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaHydroHours.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaHydroHours.ColumnCount = 2
        Me.layoutManagerformaHydroHours.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaHydroHours.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaHydroHours.RowCount = 2
        Me.layoutManagerformaHydroHours.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaHydroHours.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.label1intJobID = New Infragistics.Win.Misc.UltraLabel
        Me.textintJobID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.userControlDataGridavwHydroHours = New NetAdvantage.SmartParts.avwHydroHoursUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        CType(Me.textintJobID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'label1intJobID
        '
        Me.label1intJobID.Name = "label1intJobID"
        Me.label1intJobID.TabIndex = 1
        Me.label1intJobID.Tag = "labelintJobID"
        Me.label1intJobID.AutoSize = True
        Me.label1intJobID.StyleSetName = "FieldUltraLabel"
        Me.label1intJobID.Text = "int Job ID    :"
        Me.label1intJobID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1intJobID.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1intJobID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformaHydroHours.Controls.Add(Me.label1intJobID, 0, 0)
        Me.layoutManagerformaHydroHours.SetColumnSpan(Me.label1intJobID, 1)
        Me.layoutManagerformaHydroHours.SetRowSpan(Me.label1intJobID, 1)
        Me.label1intJobID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1intJobID.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'textintJobID
        '
        Me.textintJobID.Location = New System.Drawing.Point(0, 0)
        Me.textintJobID.Name = "textintJobID"
        Me.textintJobID.Tag = "intJobID"
        Me.textintJobID.TabIndex = 0
        Me.textintJobID.Size = New System.Drawing.Size(99, 22)
        Me.textintJobID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textintJobID.Enter, AddressOf Me.numericEditor_Enter
        Me.textintJobID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textintJobID.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textintJobID.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textintJobID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Me.layoutManagerformaHydroHours.Controls.Add(Me.textintJobID, 1, 0)
        Me.layoutManagerformaHydroHours.SetColumnSpan(Me.textintJobID, 1)
        Me.layoutManagerformaHydroHours.SetRowSpan(Me.textintJobID, 1)
        Me.textintJobID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textintJobID.MinimumSize = New System.Drawing.Size(99, 22)
        '
        'userControlDataGridavwHydroHours
        '
        Me.layoutManagerformaHydroHours.Controls.Add(Me.userControlDataGridavwHydroHours, 0, 1)
        Me.layoutManagerformaHydroHours.SetColumnSpan(Me.userControlDataGridavwHydroHours, 2)
        Me.layoutManagerformaHydroHours.SetRowSpan(Me.userControlDataGridavwHydroHours, 1)
        Me.userControlDataGridavwHydroHours.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
        Me.userControlDataGridavwHydroHours.MinimumSize = New System.Drawing.Size(100, 100)
        Me.userControlDataGridavwHydroHours.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controls.Add(Me.layoutManagerformaHydroHours)
        Me.userControlDataGridavwHydroHours.Name = "userControlDataGridavwHydroHours"
        Me.userControlDataGridavwHydroHours.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwHydroHours.DockPadding.All = 5
        Me.userControlDataGridavwHydroHours.FillAtStartup = False
        Me.userControlDataGridavwHydroHours.TabIndex = 6
        Me.userControlDataGridavwHydroHours.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwHydroHours.Size = New System.Drawing.Size(645, 350)
        Me.ultraGridPrintDocument1.Grid = userControlDataGridavwHydroHours.DataGrid
        '
        'avwHydroHoursUserControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aHydroHoursWorkWith"
        Me.Text = "Work With aHydroHours"
        AddHandler Me.Load, AddressOf Me.avwHydroHoursUserControl_Load
        Me.layoutManagerformaHydroHours.ResumeLayout(False)
        Me.layoutManagerformaHydroHours.PerformLayout()
        CType(Me.textintJobID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Private layoutManagerformaHydroHours As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents label1intJobID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textintJobID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents userControlDataGridavwHydroHours As NetAdvantage.SmartParts.avwHydroHoursUserDataGrid
End Class
End Namespace
