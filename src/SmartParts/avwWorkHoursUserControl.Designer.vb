Namespace SmartParts
Partial Public Class avwWorkHoursUserControl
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
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(avwWorkHoursUserControl))
        Me.layoutManagerformaWorkHours = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformaWorkHours.SuspendLayout()
        CType(Me.layoutManagerformaWorkHours, System.Windows.Forms.Panel).AutoSize = True
        Me.layoutManagerformaWorkHours.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaWorkHours.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaWorkHours.AutoScroll = False
        Me.layoutManagerformaWorkHours.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaWorkHours.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaWorkHours.ColumnCount = 2
        Me.layoutManagerformaWorkHours.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaWorkHours.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaWorkHours.RowCount = 2
        Me.layoutManagerformaWorkHours.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaWorkHours.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.label1lngJobID = New Infragistics.Win.Misc.UltraLabel
        Me.textlngJobID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.userControlDataGridavwWorkHours = New NetAdvantage.SmartParts.avwWorkHoursUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        CType(Me.textlngJobID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'label1lngJobID
        '
        Me.label1lngJobID.Name = "label1lngJobID"
        Me.label1lngJobID.TabIndex = 1
        Me.label1lngJobID.Tag = "labellngJobID"
        Me.label1lngJobID.AutoSize = True
        Me.label1lngJobID.StyleSetName = "FieldUltraLabel"
        Me.label1lngJobID.Text = "lng Job ID :"
        Me.label1lngJobID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1lngJobID.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        CType(Me.label1lngJobID, Infragistics.Win.Misc.ControlBase).Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformaWorkHours.Controls.Add(Me.label1lngJobID, 0, 0)
        Me.layoutManagerformaWorkHours.SetColumnSpan(Me.label1lngJobID, 1)
        Me.layoutManagerformaWorkHours.SetRowSpan(Me.label1lngJobID, 1)
        Me.label1lngJobID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1lngJobID.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'textlngJobID
        '
        Me.textlngJobID.Location = New System.Drawing.Point(0, 0)
        Me.textlngJobID.Name = "textlngJobID"
        Me.textlngJobID.Tag = "lngJobID"
        Me.textlngJobID.TabIndex = 0
        Me.textlngJobID.Size = New System.Drawing.Size(99, 22)
        CType(Me.textlngJobID, Infragistics.Win.UltraWinEditors.UltraNumericEditorBase).PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textlngJobID.Enter, AddressOf Me.numericEditor_Enter
        Me.textlngJobID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Integer]
        Me.textlngJobID.MaxValue = New Decimal(-1, -1, -1, False, 0)
        Me.textlngJobID.MinValue = New Decimal(-1, -1, -1, True, 0)
        Me.textlngJobID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Me.layoutManagerformaWorkHours.Controls.Add(Me.textlngJobID, 1, 0)
        Me.layoutManagerformaWorkHours.SetColumnSpan(Me.textlngJobID, 1)
        Me.layoutManagerformaWorkHours.SetRowSpan(Me.textlngJobID, 1)
        Me.textlngJobID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textlngJobID.MinimumSize = New System.Drawing.Size(99, 22)
        '
        'userControlDataGridavwWorkHours
        '
        Me.layoutManagerformaWorkHours.Controls.Add(Me.userControlDataGridavwWorkHours, 0, 1)
        Me.layoutManagerformaWorkHours.SetColumnSpan(Me.userControlDataGridavwWorkHours, 2)
        Me.layoutManagerformaWorkHours.SetRowSpan(Me.userControlDataGridavwWorkHours, 1)
        Me.userControlDataGridavwWorkHours.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
        Me.userControlDataGridavwWorkHours.MinimumSize = New System.Drawing.Size(100, 100)
        Me.userControlDataGridavwWorkHours.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controls.Add(Me.layoutManagerformaWorkHours)
        Me.userControlDataGridavwWorkHours.Name = "userControlDataGridavwWorkHours"
        Me.userControlDataGridavwWorkHours.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwWorkHours.DockPadding.All = 5
        Me.userControlDataGridavwWorkHours.FillAtStartup = False
        Me.userControlDataGridavwWorkHours.TabIndex = 6
        Me.userControlDataGridavwWorkHours.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwWorkHours.Size = New System.Drawing.Size(645, 350)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridavwWorkHours.DataGrid
        '
        'aWorkHoursWorkWith
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aWorkHoursWorkWith"
        Me.Text = "Work With aWorkHours"
        AddHandler Me.Load, AddressOf Me.avwWorkHoursUserControl_Load
        Me.layoutManagerformaWorkHours.ResumeLayout(False)
        Me.layoutManagerformaWorkHours.PerformLayout()
        CType(Me.textlngJobID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub
    Private layoutManagerformaWorkHours As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents label1lngJobID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textlngJobID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents userControlDataGridavwWorkHours As avwWorkHoursUserDataGrid
    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo
End Class
End Namespace
