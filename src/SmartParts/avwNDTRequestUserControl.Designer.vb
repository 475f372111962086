Namespace SmartParts
Partial Class avwNDTRequestUserControl
    Inherits System.Windows.Forms.UserControl

    Private components As System.ComponentModel.IContainer
    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Private layoutManagerformaNDTRequest As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents label1lngWeldID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textlngWeldID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1blnIsComplete As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents checkblnIsComplete As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Protected WithEvents label1blnIsCancelled As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents checkblnIsCancelled As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Protected WithEvents label1lngJobID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textlngJobID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents userControlDataGridavwNDTRequest As NetAdvantage.SmartParts.avwNDTRequestUserDataGrid
    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(avwNDTRequestUserControl))
        Me.layoutManagerformaNDTRequest = New System.Windows.Forms.TableLayoutPanel()
        Me.layoutManagerformaNDTRequest.SuspendLayout()
        Me.layoutManagerformaNDTRequest.AutoSize = True
        Me.layoutManagerformaNDTRequest.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaNDTRequest.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaNDTRequest.AutoScroll = False
        Me.layoutManagerformaNDTRequest.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaNDTRequest.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaNDTRequest.ColumnCount = 2
        Me.layoutManagerformaNDTRequest.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformaNDTRequest.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformaNDTRequest.RowCount = 5
        Me.layoutManagerformaNDTRequest.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaNDTRequest.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaNDTRequest.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaNDTRequest.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaNDTRequest.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.label1lngWeldID = New Infragistics.Win.Misc.UltraLabel()
        Me.textlngWeldID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.label1blnIsComplete = New Infragistics.Win.Misc.UltraLabel()
        Me.checkblnIsComplete = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.label1blnIsCancelled = New Infragistics.Win.Misc.UltraLabel()
        Me.checkblnIsCancelled = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.label1lngJobID = New Infragistics.Win.Misc.UltraLabel()
        Me.textlngJobID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.userControlDataGridavwNDTRequest = New NetAdvantage.SmartParts.avwNDTRequestUserDataGrid()
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        CType(Me.textlngWeldID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textlngJobID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'label1lngWeldID
        '
        Me.label1lngWeldID.Name = "label1lngWeldID"
        Me.label1lngWeldID.TabIndex = 1
        Me.label1lngWeldID.Tag = "labellngWeldID"
        Me.label1lngWeldID.AutoSize = True
        Me.label1lngWeldID.StyleSetName = "FieldUltraLabel"
        Me.label1lngWeldID.Text = "lng Weld ID     :"
        Me.label1lngWeldID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1lngWeldID.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1lngWeldID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformaNDTRequest.Controls.Add(Me.label1lngWeldID, 0, 0)
        Me.layoutManagerformaNDTRequest.SetColumnSpan(Me.label1lngWeldID, 1)
        Me.layoutManagerformaNDTRequest.SetRowSpan(Me.label1lngWeldID, 1)
        Me.label1lngWeldID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1lngWeldID.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'textlngWeldID
        '
        Me.textlngWeldID.Location = New System.Drawing.Point(0, 0)
        Me.textlngWeldID.Name = "textlngWeldID"
        Me.textlngWeldID.Tag = "lngWeldID"
        Me.textlngWeldID.TabIndex = 0
        Me.textlngWeldID.Size = New System.Drawing.Size(99, 22)
        Me.textlngWeldID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textlngWeldID.Enter, AddressOf Me.numericEditor_Enter
        Me.textlngWeldID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Integer]
        Me.textlngWeldID.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textlngWeldID.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textlngWeldID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Me.layoutManagerformaNDTRequest.Controls.Add(Me.textlngWeldID, 1, 0)
        Me.layoutManagerformaNDTRequest.SetColumnSpan(Me.textlngWeldID, 1)
        Me.layoutManagerformaNDTRequest.SetRowSpan(Me.textlngWeldID, 1)
        Me.textlngWeldID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textlngWeldID.MinimumSize = New System.Drawing.Size(99, 22)
        '
        'label1blnIsComplete
        '
        Me.label1blnIsComplete.Name = "label1blnIsComplete"
        Me.label1blnIsComplete.TabIndex = 1
        Me.label1blnIsComplete.Tag = "labelblnIsComplete"
        Me.label1blnIsComplete.AutoSize = True
        Me.label1blnIsComplete.StyleSetName = "FieldUltraLabel"
        Me.label1blnIsComplete.Text = "bln Is Complete     :"
        Me.label1blnIsComplete.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1blnIsComplete.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1blnIsComplete.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformaNDTRequest.Controls.Add(Me.label1blnIsComplete, 0, 1)
        Me.layoutManagerformaNDTRequest.SetColumnSpan(Me.label1blnIsComplete, 1)
        Me.layoutManagerformaNDTRequest.SetRowSpan(Me.label1blnIsComplete, 1)
        Me.label1blnIsComplete.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1blnIsComplete.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'checkblnIsComplete
        '
        Me.checkblnIsComplete.Location = New System.Drawing.Point(0, 0)
        Me.checkblnIsComplete.Name = "checkblnIsComplete"
        Me.checkblnIsComplete.Tag = "blnIsComplete"
        Me.checkblnIsComplete.TabIndex = 1
        Me.checkblnIsComplete.Size = New System.Drawing.Size(13, 13)
        Me.layoutManagerformaNDTRequest.Controls.Add(Me.checkblnIsComplete, 1, 1)
        Me.layoutManagerformaNDTRequest.SetColumnSpan(Me.checkblnIsComplete, 1)
        Me.layoutManagerformaNDTRequest.SetRowSpan(Me.checkblnIsComplete, 1)
        Me.checkblnIsComplete.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.checkblnIsComplete.MinimumSize = New System.Drawing.Size(13, 13)
        '
        'label1blnIsCancelled
        '
        Me.label1blnIsCancelled.Name = "label1blnIsCancelled"
        Me.label1blnIsCancelled.TabIndex = 1
        Me.label1blnIsCancelled.Tag = "labelblnIsCancelled"
        Me.label1blnIsCancelled.AutoSize = True
        Me.label1blnIsCancelled.StyleSetName = "FieldUltraLabel"
        Me.label1blnIsCancelled.Text = "bln Is Cancelled     :"
        Me.label1blnIsCancelled.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1blnIsCancelled.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1blnIsCancelled.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformaNDTRequest.Controls.Add(Me.label1blnIsCancelled, 0, 2)
        Me.layoutManagerformaNDTRequest.SetColumnSpan(Me.label1blnIsCancelled, 1)
        Me.layoutManagerformaNDTRequest.SetRowSpan(Me.label1blnIsCancelled, 1)
        Me.label1blnIsCancelled.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1blnIsCancelled.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'checkblnIsCancelled
        '
        Me.checkblnIsCancelled.Location = New System.Drawing.Point(0, 0)
        Me.checkblnIsCancelled.Name = "checkblnIsCancelled"
        Me.checkblnIsCancelled.Tag = "blnIsCancelled"
        Me.checkblnIsCancelled.TabIndex = 2
        Me.checkblnIsCancelled.Size = New System.Drawing.Size(13, 13)
        Me.layoutManagerformaNDTRequest.Controls.Add(Me.checkblnIsCancelled, 1, 2)
        Me.layoutManagerformaNDTRequest.SetColumnSpan(Me.checkblnIsCancelled, 1)
        Me.layoutManagerformaNDTRequest.SetRowSpan(Me.checkblnIsCancelled, 1)
        Me.checkblnIsCancelled.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.checkblnIsCancelled.MinimumSize = New System.Drawing.Size(13, 13)
        '
        'label1lngJobID
        '
        Me.label1lngJobID.Name = "label1lngJobID"
        Me.label1lngJobID.TabIndex = 1
        Me.label1lngJobID.Tag = "labellngJobID"
        Me.label1lngJobID.AutoSize = True
        Me.label1lngJobID.StyleSetName = "FieldUltraLabel"
        Me.label1lngJobID.Text = "lng Job ID     :"
        Me.label1lngJobID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1lngJobID.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1lngJobID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformaNDTRequest.Controls.Add(Me.label1lngJobID, 0, 3)
        Me.layoutManagerformaNDTRequest.SetColumnSpan(Me.label1lngJobID, 1)
        Me.layoutManagerformaNDTRequest.SetRowSpan(Me.label1lngJobID, 1)
        Me.label1lngJobID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1lngJobID.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'textlngJobID
        '
        Me.textlngJobID.Location = New System.Drawing.Point(0, 0)
        Me.textlngJobID.Name = "textlngJobID"
        Me.textlngJobID.Tag = "lngJobID"
        Me.textlngJobID.TabIndex = 3
        Me.textlngJobID.Size = New System.Drawing.Size(99, 22)
        Me.textlngJobID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textlngJobID.Enter, AddressOf Me.numericEditor_Enter
        Me.textlngJobID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Integer]
        Me.textlngJobID.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textlngJobID.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textlngJobID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Me.layoutManagerformaNDTRequest.Controls.Add(Me.textlngJobID, 1, 3)
        Me.layoutManagerformaNDTRequest.SetColumnSpan(Me.textlngJobID, 1)
        Me.layoutManagerformaNDTRequest.SetRowSpan(Me.textlngJobID, 1)
        Me.textlngJobID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textlngJobID.MinimumSize = New System.Drawing.Size(99, 22)
        '
        'userControlDataGridavwNDTRequest
        '
        Me.layoutManagerformaNDTRequest.Controls.Add(Me.userControlDataGridavwNDTRequest, 0, 4)
        Me.layoutManagerformaNDTRequest.SetColumnSpan(Me.userControlDataGridavwNDTRequest, 2)
        Me.layoutManagerformaNDTRequest.SetRowSpan(Me.userControlDataGridavwNDTRequest, 1)
        Me.userControlDataGridavwNDTRequest.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
        Me.userControlDataGridavwNDTRequest.MinimumSize = New System.Drawing.Size(100, 100)
        Me.userControlDataGridavwNDTRequest.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controls.Add(Me.layoutManagerformaNDTRequest)
        Me.userControlDataGridavwNDTRequest.Name = "userControlDataGridavwNDTRequest"
        Me.userControlDataGridavwNDTRequest.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwNDTRequest.DockPadding.All = 5
        Me.userControlDataGridavwNDTRequest.FillAtStartup = False
        Me.userControlDataGridavwNDTRequest.TabIndex = 6
        Me.userControlDataGridavwNDTRequest.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwNDTRequest.Size = New System.Drawing.Size(645, 350)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridavwNDTRequest.DataGrid
        '
        'aNDTRequestWorkWith
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aNDTRequestWorkWith"
        Me.Text = "Work With aNDTRequest"
        AddHandler Me.Load, AddressOf Me.avwNDTRequestUserControl_Load
        Me.layoutManagerformaNDTRequest.ResumeLayout(False)
        Me.layoutManagerformaNDTRequest.PerformLayout()
        CType(Me.textlngWeldID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textlngJobID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

End Class
End Namespace
