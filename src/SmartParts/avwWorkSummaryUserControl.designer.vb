Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors

Namespace SmartParts
    Partial Public Class avwWorkSummaryUserControl
        Inherits System.Windows.Forms.UserControl

        ''' <summary>
        ''' Required designer variable.
        ''' </summary>
        Private components As System.ComponentModel.IContainer = Nothing
        Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
        Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
        Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo
        Private layoutManagerformaWorkSummary As System.Windows.Forms.TableLayoutPanel
        'Add Controls for fields and parameters
        Protected WithEvents label1lngJobID As UltraLabel
        Protected WithEvents textlngJobID As UltraNumericEditor
        Protected WithEvents userControlDataGridavwWorkSummary As avwWorkSummaryUserDataGrid

        ''' <summary>
        ''' Clean up any resources being used.
        ''' </summary>
        ''' <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        ''' <summary>
        ''' Required method for Designer support - do not modify
        ''' the contents of this method with the code editor.
        ''' </summary>
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(avwWorkSummaryUserControl))
            Me.layoutManagerformaWorkSummary = New System.Windows.Forms.TableLayoutPanel()
            Me.layoutManagerformaWorkSummary.SuspendLayout()
            'LayoutManager Generation Support
            'Generate layout control
            Me.layoutManagerformaWorkSummary.AutoSize = True
            Me.layoutManagerformaWorkSummary.Dock = System.Windows.Forms.DockStyle.Fill
            Me.layoutManagerformaWorkSummary.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
            Me.layoutManagerformaWorkSummary.AutoScroll = False
            Me.layoutManagerformaWorkSummary.Location = New System.Drawing.Point(0, 0)
            Me.layoutManagerformaWorkSummary.Size = New System.Drawing.Size(0, 0)
            Me.layoutManagerformaWorkSummary.ColumnCount = 2
            Me.layoutManagerformaWorkSummary.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
            Me.layoutManagerformaWorkSummary.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
            Me.layoutManagerformaWorkSummary.RowCount = 2
            Me.layoutManagerformaWorkSummary.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformaWorkSummary.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.label1lngJobID = New UltraLabel
            Me.textlngJobID = New UltraNumericEditor
            Me.userControlDataGridavwWorkSummary = New avwWorkSummaryUserDataGrid
            Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
            Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
            CType(Me.textlngJobID, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            ' label1lngJobID
            '
            Me.label1lngJobID.Name = "label1lngJobID"
            Me.label1lngJobID.TabIndex = 1
            Me.label1lngJobID.Tag = "labellngJobID"
            Me.label1lngJobID.AutoSize = True
            Me.label1lngJobID.StyleSetName = "FieldUltraLabel"
            Me.label1lngJobID.Text = "lng Job ID   :"
            Me.label1lngJobID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1lngJobID.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
            Me.label1lngJobID.Appearance.ForeColor = System.Drawing.Color.Black
            Me.layoutManagerformaWorkSummary.Controls.Add(label1lngJobID, 0, 0)
            Me.layoutManagerformaWorkSummary.SetColumnSpan(label1lngJobID, 1)
            Me.layoutManagerformaWorkSummary.SetRowSpan(label1lngJobID, 1)
            Me.label1lngJobID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1lngJobID.MinimumSize = New System.Drawing.Size(0, 0)
            '
            ' textlngJobID
            '
            Me.textlngJobID.Location = New System.Drawing.Point(0, 0)
            Me.textlngJobID.Name = "textlngJobID"
            Me.textlngJobID.Tag = "lngJobID"
            Me.textlngJobID.TabIndex = 0
            Me.textlngJobID.Size = New System.Drawing.Size(99, 22)
            Me.textlngJobID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            AddHandler Me.textlngJobID.Enter, AddressOf Me.numericEditor_Enter
            Me.textlngJobID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
            Me.textlngJobID.MaxValue = New Decimal(-1, -1, -1, False, CType(0, Byte))
            Me.textlngJobID.MinValue = New Decimal(-1, -1, -1, True, CType(0, Byte))
            Me.textlngJobID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            Me.layoutManagerformaWorkSummary.Controls.Add(Me.textlngJobID, 1, 0)
            Me.layoutManagerformaWorkSummary.SetColumnSpan(Me.textlngJobID, 1)
            Me.layoutManagerformaWorkSummary.SetRowSpan(Me.textlngJobID, 1)
            Me.textlngJobID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textlngJobID.MinimumSize = New System.Drawing.Size(99, 22)
            'userControlDataGridavwWorkSummary
            Me.layoutManagerformaWorkSummary.Controls.Add(Me.userControlDataGridavwWorkSummary, 0, 1)
            Me.layoutManagerformaWorkSummary.SetColumnSpan(Me.userControlDataGridavwWorkSummary, 2)
            Me.layoutManagerformaWorkSummary.SetRowSpan(Me.userControlDataGridavwWorkSummary, 1)
            Me.userControlDataGridavwWorkSummary.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
            Me.userControlDataGridavwWorkSummary.MinimumSize = New System.Drawing.Size(100, 100)
            Me.userControlDataGridavwWorkSummary.Dock = System.Windows.Forms.DockStyle.Fill

            Me.Controls.Add(Me.layoutManagerformaWorkSummary)
            '
            ' userControlDataGridavwWorkSummary
            '
            Me.userControlDataGridavwWorkSummary.Name = "userControlDataGridavwWorkSummary"
            Me.userControlDataGridavwWorkSummary.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridavwWorkSummary.DockPadding.All = 5
            Me.userControlDataGridavwWorkSummary.FillAtStartup = False
            Me.userControlDataGridavwWorkSummary.TabIndex = 6
            Me.userControlDataGridavwWorkSummary.Location = New System.Drawing.Point(0, 0)
            Me.userControlDataGridavwWorkSummary.Size = New System.Drawing.Size(645, 350)
            Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridavwWorkSummary.DataGrid

            '
            ' aWorkSummaryWorkWith
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.DockPadding.All = 5
            Me.Name = "aWorkSummaryWorkWith"
            Me.Text = "Work With aWorkSummary"
            AddHandler Me.Load, AddressOf Me.avwWorkSummaryUserControl_Load
            Me.layoutManagerformaWorkSummary.ResumeLayout(False)
            Me.layoutManagerformaWorkSummary.PerformLayout()
            CType(Me.textlngJobID, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)
        End Sub

    End Class
End Namespace
