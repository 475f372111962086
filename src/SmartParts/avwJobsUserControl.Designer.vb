Namespace SmartParts
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class avwJobsUserControl
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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

    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Private layoutManagerformaJobs As System.Windows.Forms.TableLayoutPanel

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(avwJobsUserControl))
        Me.layoutManagerformaJobs = New System.Windows.Forms.TableLayoutPanel()
        Me.layoutManagerformaJobs.SuspendLayout()
        Me.layoutManagerformaJobs.AutoSize = True
        Me.layoutManagerformaJobs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaJobs.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaJobs.AutoScroll = False
        Me.layoutManagerformaJobs.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaJobs.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaJobs.ColumnCount = 2
        Me.layoutManagerformaJobs.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformaJobs.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformaJobs.RowCount = 4
        Me.layoutManagerformaJobs.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaJobs.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaJobs.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaJobs.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.label1strJobNumber = New Infragistics.Win.Misc.UltraLabel()
        Me.textstrJobNumber = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.label1strDescription = New Infragistics.Win.Misc.UltraLabel()
        Me.textstrDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.label1lngStatusID = New Infragistics.Win.Misc.UltraLabel()
        Me.textlngStatusID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.userControlDataGridavwJobs = New NetAdvantage.SmartParts.avwJobsUserDataGrid()
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        CType(Me.textstrJobNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textstrDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textlngStatusID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'label1strJobNumber
        '
        Me.label1strJobNumber.Name = "label1strJobNumber"
        Me.label1strJobNumber.TabIndex = 1
        Me.label1strJobNumber.Tag = "labelstrJobNumber"
        Me.label1strJobNumber.AutoSize = True
        Me.label1strJobNumber.StyleSetName = "FieldUltraLabel"
        Me.label1strJobNumber.Text = "str Job Number    :"
        Me.label1strJobNumber.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1strJobNumber.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1strJobNumber.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformaJobs.Controls.Add(Me.label1strJobNumber, 0, 0)
        Me.layoutManagerformaJobs.SetColumnSpan(Me.label1strJobNumber, 1)
        Me.layoutManagerformaJobs.SetRowSpan(Me.label1strJobNumber, 1)
        Me.label1strJobNumber.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1strJobNumber.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'textstrJobNumber
        '
        Me.textstrJobNumber.Location = New System.Drawing.Point(0, 0)
        Me.textstrJobNumber.Name = "textstrJobNumber"
        Me.textstrJobNumber.Tag = "strJobNumber"
        Me.textstrJobNumber.TabIndex = 0
        Me.textstrJobNumber.Size = New System.Drawing.Size(576, 66)
        Me.textstrJobNumber.MaxLength = 250
        Me.textstrJobNumber.Multiline = True
        Me.layoutManagerformaJobs.Controls.Add(Me.textstrJobNumber, 1, 0)
        Me.layoutManagerformaJobs.SetColumnSpan(Me.textstrJobNumber, 1)
        Me.layoutManagerformaJobs.SetRowSpan(Me.textstrJobNumber, 1)
        Me.textstrJobNumber.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textstrJobNumber.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textstrJobNumber.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1strDescription
        '
        Me.label1strDescription.Name = "label1strDescription"
        Me.label1strDescription.TabIndex = 1
        Me.label1strDescription.Tag = "labelstrDescription"
        Me.label1strDescription.AutoSize = True
        Me.label1strDescription.StyleSetName = "FieldUltraLabel"
        Me.label1strDescription.Text = "str Description    :"
        Me.label1strDescription.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1strDescription.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1strDescription.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformaJobs.Controls.Add(Me.label1strDescription, 0, 1)
        Me.layoutManagerformaJobs.SetColumnSpan(Me.label1strDescription, 1)
        Me.layoutManagerformaJobs.SetRowSpan(Me.label1strDescription, 1)
        Me.label1strDescription.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1strDescription.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'textstrDescription
        '
        Me.textstrDescription.Location = New System.Drawing.Point(0, 0)
        Me.textstrDescription.Name = "textstrDescription"
        Me.textstrDescription.Tag = "strDescription"
        Me.textstrDescription.TabIndex = 1
        Me.textstrDescription.Size = New System.Drawing.Size(576, 66)
        Me.textstrDescription.MaxLength = 250
        Me.textstrDescription.Multiline = True
        Me.layoutManagerformaJobs.Controls.Add(Me.textstrDescription, 1, 1)
        Me.layoutManagerformaJobs.SetColumnSpan(Me.textstrDescription, 1)
        Me.layoutManagerformaJobs.SetRowSpan(Me.textstrDescription, 1)
        Me.textstrDescription.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textstrDescription.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textstrDescription.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1lngStatusID
        '
        Me.label1lngStatusID.Name = "label1lngStatusID"
        Me.label1lngStatusID.TabIndex = 1
        Me.label1lngStatusID.Tag = "labellngStatusID"
        Me.label1lngStatusID.AutoSize = True
        Me.label1lngStatusID.StyleSetName = "FieldUltraLabel"
        Me.label1lngStatusID.Text = "lng Status ID :"
        Me.label1lngStatusID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1lngStatusID.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1lngStatusID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformaJobs.Controls.Add(Me.label1lngStatusID, 0, 2)
        Me.layoutManagerformaJobs.SetColumnSpan(Me.label1lngStatusID, 1)
        Me.layoutManagerformaJobs.SetRowSpan(Me.label1lngStatusID, 1)
        Me.label1lngStatusID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1lngStatusID.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'textlngStatusID
        '
        Me.textlngStatusID.Location = New System.Drawing.Point(0, 0)
        Me.textlngStatusID.Name = "textlngStatusID"
        Me.textlngStatusID.Tag = "lngStatusID"
        Me.textlngStatusID.TabIndex = 2
        Me.textlngStatusID.Size = New System.Drawing.Size(99, 22)
        Me.textlngStatusID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textlngStatusID.Enter, AddressOf Me.numericEditor_Enter
        Me.textlngStatusID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textlngStatusID.MaxValue = Decimal.MaxValue
        Me.textlngStatusID.MinValue = Decimal.MinValue
        Me.textlngStatusID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Me.layoutManagerformaJobs.Controls.Add(Me.textlngStatusID, 1, 2)
        Me.layoutManagerformaJobs.SetColumnSpan(Me.textlngStatusID, 1)
        Me.layoutManagerformaJobs.SetRowSpan(Me.textlngStatusID, 1)
        Me.textlngStatusID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textlngStatusID.MinimumSize = New System.Drawing.Size(99, 22)
        '
        'userControlDataGridavwJobs
        '
        Me.layoutManagerformaJobs.Controls.Add(Me.userControlDataGridavwJobs, 0, 3)
        Me.layoutManagerformaJobs.SetColumnSpan(Me.userControlDataGridavwJobs, 2)
        Me.layoutManagerformaJobs.SetRowSpan(Me.userControlDataGridavwJobs, 1)
        Me.userControlDataGridavwJobs.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
        Me.userControlDataGridavwJobs.MinimumSize = New System.Drawing.Size(100, 100)
        Me.userControlDataGridavwJobs.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'avwJobsUserControl
        '
        Me.Controls.Add(Me.layoutManagerformaJobs)
        Me.userControlDataGridavwJobs.Name = "userControlDataGridavwJobs"
        Me.userControlDataGridavwJobs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwJobs.DockPadding.All = 5
        Me.userControlDataGridavwJobs.FillAtStartup = False
        Me.userControlDataGridavwJobs.TabIndex = 6
        Me.userControlDataGridavwJobs.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwJobs.Size = New System.Drawing.Size(645, 350)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridavwJobs.DataGrid
        '
        'avwJobsUserControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aJobsWorkWith"
        Me.Text = "Work With aJobs"
        AddHandler Me.Load, AddressOf Me.avwJobsUserControl_Load
        Me.layoutManagerformaJobs.ResumeLayout(False)
        Me.layoutManagerformaJobs.PerformLayout()
        CType(Me.textstrJobNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textstrDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textlngStatusID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Protected WithEvents label1strJobNumber As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textstrJobNumber As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1strDescription As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textstrDescription As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1lngStatusID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textlngStatusID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents userControlDataGridavwJobs As NetAdvantage.SmartParts.avwJobsUserDataGrid
End Class
End Namespace
