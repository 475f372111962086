Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors

Namespace SmartParts
Partial Class avwJobDetailsUserControl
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
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As New System.Resources.ResourceManager(GetType(avwJobDetailsUserControl))
        Me.layoutManagerformaJobs = New System.Windows.Forms.TableLayoutPanel()
        Me.layoutManagerformaJobs.SuspendLayout()
        Me.layoutManagerformaJobs.AutoSize = True
        Me.layoutManagerformaJobs.Dock = DockStyle.Fill
        Me.layoutManagerformaJobs.AutoSizeMode = Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaJobs.AutoScroll = False
        Me.layoutManagerformaJobs.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaJobs.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaJobs.ColumnCount = 2
        Me.layoutManagerformaJobs.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaJobs.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaJobs.RowCount = 2
        Me.layoutManagerformaJobs.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaJobs.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.label1lngJobID = New Infragistics.Win.Misc.UltraLabel()
        Me.textlngJobID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.userControlDataGridavwJobDetails = New avwJobDetailsUserDataGrid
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
        Me.label1lngJobID.Text = "lng Job ID  :"
        Me.label1lngJobID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1lngJobID.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1lngJobID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformaJobs.Controls.Add(Me.label1lngJobID, 0, 0)
        Me.layoutManagerformaJobs.SetColumnSpan(Me.label1lngJobID, 1)
        Me.layoutManagerformaJobs.SetRowSpan(Me.label1lngJobID, 1)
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
        Me.textlngJobID.PromptChar = " "c
        AddHandler Me.textlngJobID.Enter, AddressOf numericEditor_Enter
        Me.textlngJobID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textlngJobID.MaxValue = Decimal.MaxValue
        Me.textlngJobID.MinValue = Decimal.MinValue
        Me.textlngJobID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Me.layoutManagerformaJobs.Controls.Add(Me.textlngJobID, 1, 0)
        Me.layoutManagerformaJobs.SetColumnSpan(Me.textlngJobID, 1)
        Me.layoutManagerformaJobs.SetRowSpan(Me.textlngJobID, 1)
        Me.textlngJobID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textlngJobID.MinimumSize = New System.Drawing.Size(99, 22)
        '
        'userControlDataGridavwJobDetails
        '
        Me.layoutManagerformaJobs.Controls.Add(Me.userControlDataGridavwJobDetails, 0, 1)
        Me.layoutManagerformaJobs.SetColumnSpan(Me.userControlDataGridavwJobDetails, 2)
        Me.layoutManagerformaJobs.SetRowSpan(Me.userControlDataGridavwJobDetails, 1)
        Me.userControlDataGridavwJobDetails.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
        Me.userControlDataGridavwJobDetails.MinimumSize = New System.Drawing.Size(100, 100)
        Me.userControlDataGridavwJobDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controls.Add(Me.layoutManagerformaJobs)
        Me.userControlDataGridavwJobDetails.Name = "userControlDataGridavwJobDetails"
        Me.userControlDataGridavwJobDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwJobDetails.DockPadding.All = 5
        Me.userControlDataGridavwJobDetails.FillAtStartup = False
        Me.userControlDataGridavwJobDetails.TabIndex = 6
        Me.userControlDataGridavwJobDetails.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwJobDetails.Size = New System.Drawing.Size(645, 350)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridavwJobDetails.DataGrid
        '
        'avwJobDetailsUserControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aJobsWorkWith"
        Me.Text = "Work With aJobs"
        AddHandler Me.Load, AddressOf avwJobDetailsUserControl_Load
        Me.layoutManagerformaJobs.ResumeLayout(False)
        Me.layoutManagerformaJobs.PerformLayout()
        CType(Me.textlngJobID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Private layoutManagerformaJobs As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents label1lngJobID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textlngJobID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents userControlDataGridavwJobDetails As avwJobDetailsUserDataGrid
End Class
End Namespace
