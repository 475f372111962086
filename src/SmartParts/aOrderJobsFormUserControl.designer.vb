Imports System.Windows.Forms
Imports Deklarit.Win

Namespace SmartParts
Partial Class aOrderJobsFormUserControl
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

    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim editorButtonaJobsJobID As Infragistics.Win.UltraWinEditors.EditorButton
        Dim editorButtonaOrdersOrderID As Infragistics.Win.UltraWinEditors.EditorButton
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aOrderJobsFormUserControl))

        Me.contextMenu1 = New System.Windows.Forms.ContextMenu()
        Me.SetNullItem = New System.Windows.Forms.MenuItem()
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)
        Me.bindingSourceaOrderJobs = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.bindingSourceaOrderJobs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.layoutManagerformaOrderJobs = New System.Windows.Forms.TableLayoutPanel()
        Me.layoutManagerformaOrderJobs.SuspendLayout()
        Me.layoutManagerformaOrderJobs.AutoSize = True
        Me.layoutManagerformaOrderJobs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaOrderJobs.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaOrderJobs.AutoScroll = False
        Me.layoutManagerformaOrderJobs.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaOrderJobs.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaOrderJobs.ColumnCount = 2
        Me.layoutManagerformaOrderJobs.RowCount = 3
        Me.layoutManagerformaOrderJobs.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformaOrderJobs.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformaOrderJobs.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaOrderJobs.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaOrderJobs.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.label1OrderID = New Infragistics.Win.Misc.UltraLabel
        Me.textOrderID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1JobID = New Infragistics.Win.Misc.UltraLabel
        Me.textJobID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1OrderJobsNote = New Infragistics.Win.Misc.UltraLabel
        Me.textOrderJobsNote = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        CType(Me.textOrderID,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.textJobID,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.textOrderJobsNote, System.ComponentModel.ISupportInitialize).BeginInit
        Me.dsaOrderJobsDataSet1 = New ValtatiaGeneric.aOrderJobsDataSet()
        CType(Me.dsaOrderJobsDataSet1, System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout()
        '
        'dsaOrderJobsDataSet1
        '

        Me.dsaOrderJobsDataSet1.DataSetName = "dsaOrderJobs"
        Me.dsaOrderJobsDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")
        '
        'bindingSourceaOrderJobs
        '
        Me.bindingSourceaOrderJobs.DataSource = Me.dsaOrderJobsDataSet1
        Me.bindingSourceaOrderJobs.DataMember = "aOrderJobs"
        CType(Me.bindingSourceaOrderJobs, System.ComponentModel.ISupportInitialize).BeginInit
        '
        'label1OrderID
        '
        Me.label1OrderID.Location = New System.Drawing.Point(0, 0)
        Me.label1OrderID.Name = "label1OrderID"
        Me.label1OrderID.TabIndex = 1
        Me.label1OrderID.Tag = "labelOrderID"
        Me.label1OrderID.Text = "Order ID:"
        Me.label1OrderID.StyleSetName = "FieldUltraLabel"
        Me.label1OrderID.AutoSize = true
        Me.label1OrderID.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1OrderID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1OrderID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1OrderID.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaOrderJobs.Controls.Add(Me.label1OrderID,0,0)
        Me.layoutManagerformaOrderJobs.SetColumnSpan(Me.label1OrderID,1)
        Me.layoutManagerformaOrderJobs.SetRowSpan(Me.label1OrderID,1)
        Me.label1OrderID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1OrderID.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1OrderID.Size = New System.Drawing.Size(73, 23)
        '
        'textOrderID
        '
        Me.textOrderID.Location = New System.Drawing.Point(0, 0)
        Me.textOrderID.Name = "textOrderID"
        Me.textOrderID.Tag = "OrderID"
        Me.textOrderID.TabIndex = 0
        Me.textOrderID.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textOrderID.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textOrderID.ReadOnly = False
        Me.textOrderID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textOrderID.Enter, AddressOf Me.numericEditor_Enter
        Me.textOrderID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaOrderJobs, "OrderID"))
        Me.textOrderID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textOrderID.MaxValue = Decimal.MaxValue
        Me.textOrderID.MinValue = Decimal.MinValue
        Me.textOrderID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        editorButtonaOrdersOrderID = New Infragistics.Win.UltraWinEditors.EditorButton

        editorButtonaOrdersOrderID.Key = "editorButtonaOrdersOrderID"
        editorButtonaOrdersOrderID.Tag = "editorButtonaOrdersOrderID"
        editorButtonaOrdersOrderID.Text = "..."
        Me.textOrderID.ButtonsRight.Add(editorButtonaOrdersOrderID)
        AddHandler Me.textOrderID.EditorButtonClick, AddressOf Me.CallPromptaOrdersOrderID
        Me.layoutManagerformaOrderJobs.Controls.Add(Me.textOrderID,1,0)
        Me.layoutManagerformaOrderJobs.SetColumnSpan(Me.textOrderID,1)
        Me.layoutManagerformaOrderJobs.SetRowSpan(Me.textOrderID,1)
        Me.textOrderID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textOrderID.MinimumSize = New System.Drawing.Size(119, 22)
        Me.textOrderID.Size = New System.Drawing.Size(119, 22)
        '
        'label1JobID
        '
        Me.label1JobID.Location = New System.Drawing.Point(0, 0)
        Me.label1JobID.Name = "label1JobID"
        Me.label1JobID.TabIndex = 1
        Me.label1JobID.Tag = "labelJobID"
        Me.label1JobID.Text = "Job ID:"
        Me.label1JobID.StyleSetName = "FieldUltraLabel"
        Me.label1JobID.AutoSize = true
        Me.label1JobID.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1JobID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1JobID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1JobID.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaOrderJobs.Controls.Add(Me.label1JobID,0,1)
        Me.layoutManagerformaOrderJobs.SetColumnSpan(Me.label1JobID,1)
        Me.layoutManagerformaOrderJobs.SetRowSpan(Me.label1JobID,1)
        Me.label1JobID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1JobID.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1JobID.Size = New System.Drawing.Size(60, 23)
        '
        'textJobID
        '
        Me.textJobID.Location = New System.Drawing.Point(0, 0)
        Me.textJobID.Name = "textJobID"
        Me.textJobID.Tag = "JobID"
        Me.textJobID.TabIndex = 0
        Me.textJobID.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textJobID.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textJobID.ReadOnly = False
        Me.textJobID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textJobID.Enter, AddressOf Me.numericEditor_Enter
        Me.textJobID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaOrderJobs, "JobID"))
        Me.textJobID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textJobID.MaxValue = Decimal.MaxValue
        Me.textJobID.MinValue = Decimal.MinValue
        Me.textJobID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        editorButtonaJobsJobID = New Infragistics.Win.UltraWinEditors.EditorButton

        editorButtonaJobsJobID.Key = "editorButtonaJobsJobID"
        editorButtonaJobsJobID.Tag = "editorButtonaJobsJobID"
        editorButtonaJobsJobID.Text = "..."
        Me.textJobID.ButtonsRight.Add(editorButtonaJobsJobID)
        AddHandler Me.textJobID.EditorButtonClick, AddressOf Me.CallPromptaJobsJobID
        Me.layoutManagerformaOrderJobs.Controls.Add(Me.textJobID,1,1)
        Me.layoutManagerformaOrderJobs.SetColumnSpan(Me.textJobID,1)
        Me.layoutManagerformaOrderJobs.SetRowSpan(Me.textJobID,1)
        Me.textJobID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textJobID.MinimumSize = New System.Drawing.Size(119, 22)
        Me.textJobID.Size = New System.Drawing.Size(119, 22)
        '
        'label1OrderJobsNote
        '
        Me.label1OrderJobsNote.Location = New System.Drawing.Point(0, 0)
        Me.label1OrderJobsNote.Name = "label1OrderJobsNote"
        Me.label1OrderJobsNote.TabIndex = 1
        Me.label1OrderJobsNote.Tag = "labelOrderJobsNote"
        Me.label1OrderJobsNote.Text = "Order Jobs Note:"
        Me.label1OrderJobsNote.StyleSetName = "FieldUltraLabel"
        Me.label1OrderJobsNote.AutoSize = true
        Me.label1OrderJobsNote.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1OrderJobsNote.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1OrderJobsNote.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1OrderJobsNote.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaOrderJobs.Controls.Add(Me.label1OrderJobsNote,0,2)
        Me.layoutManagerformaOrderJobs.SetColumnSpan(Me.label1OrderJobsNote,1)
        Me.layoutManagerformaOrderJobs.SetRowSpan(Me.label1OrderJobsNote,1)
        Me.label1OrderJobsNote.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1OrderJobsNote.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1OrderJobsNote.Size = New System.Drawing.Size(119, 23)
        '
        'textOrderJobsNote
        '
        Me.textOrderJobsNote.Location = New System.Drawing.Point(0, 0)
        Me.textOrderJobsNote.Name = "textOrderJobsNote"
        Me.textOrderJobsNote.Tag = "OrderJobsNote"
        Me.textOrderJobsNote.TabIndex = 0
        Me.textOrderJobsNote.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textOrderJobsNote.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textOrderJobsNote.ReadOnly = False
        Me.textOrderJobsNote.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaOrderJobs, "OrderJobsNote"))
        Me.textOrderJobsNote.Multiline = True
        Me.textOrderJobsNote.MaxLength = 250
        Me.layoutManagerformaOrderJobs.Controls.Add(Me.textOrderJobsNote,1,2)
        Me.layoutManagerformaOrderJobs.SetColumnSpan(Me.textOrderJobsNote,1)
        Me.layoutManagerformaOrderJobs.SetRowSpan(Me.textOrderJobsNote,1)
        Me.textOrderJobsNote.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textOrderJobsNote.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textOrderJobsNote.Size = New System.Drawing.Size(576, 66)
        Me.textOrderJobsNote.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'aOrderJobsFormUserControl
        '
        Me.Controls.Add(Me.layoutManagerformaOrderJobs)
        '
        'SetNullItem
        '
        Me.SetNullItem.Index = 0
        Me.SetNullItem.Text = "Set Null"
        AddHandler Me.SetNullItem.Click, AddressOf Me.SetNullItem_Click
        AddHandler Me.contextMenu1.Popup, AddressOf Me.contextMenu1_Popup
        Me.contextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.SetNullItem})
        'errorProvider1
        '
        Me.errorProvider1.DataSource = Me.bindingSourceaOrderJobs
        'errorProviderValidator1
        '
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        Me.Name = "aOrderJobsFormUserControl"
        Me.Text = "aOrderJobs"
        Me.AutoSize = True
        Me.AutoScroll = True
        AddHandler Me.Load, AddressOf Me.aOrderJobsFormUserControl_Load
        Me.layoutManagerformaOrderJobs.ResumeLayout(false)
        Me.layoutManagerformaOrderJobs.PerformLayout
        CType(Me.bindingSourceaOrderJobs, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.textOrderID,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.textJobID,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.textOrderJobsNote, System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.dsaOrderJobsDataSet1, System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)
        Me.PerformLayout()
    End Sub

    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As ErrorProvider
    Private WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator

    Private bindingSourceaOrderJobs As BindingSource
    Protected layoutManagerformaOrderJobs As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents label1OrderID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textOrderID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1JobID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textJobID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1OrderJobsNote As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textOrderJobsNote As Infragistics.Win.UltraWinEditors.UltraTextEditor

    Private components As System.ComponentModel.IContainer = Nothing
    Private dsaOrderJobsDataSet1 As ValtatiaGeneric.aOrderJobsDataSet
End Class
End Namespace
