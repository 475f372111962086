Namespace SmartParts
Partial Class aJobTestsFormUserControl
    Inherits System.Windows.Forms.UserControl

#Region "Windows Form Designer generated code"

    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator
    Private bindingSourceaJobTests As System.Windows.Forms.BindingSource
    Protected layoutManagerformaJobTests As System.Windows.Forms.TableLayoutPanel

    Protected WithEvents label1JobID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textJobID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1TestID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textTestID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1JobTestPercentage As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textJobTestPercentage As Infragistics.Win.UltraWinEditors.UltraNumericEditor

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer = Nothing

    'NOTE: The following procedure is required by the Windows Form Designer
    'Do not modify it using the code editor.
    Protected Overrides Sub Dispose( _
        ByVal disposing As Boolean)
        If disposing AndAlso Not components Is Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub


    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aJobTestsFormUserControl))
        Dim textJobID_editorButtonaJobsJobID As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim textTestID_editorButtonaTestsTestID As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)
        Me.bindingSourceaJobTests = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.bindingSourceaJobTests, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.layoutManagerformaJobTests = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformaJobTests.SuspendLayout()
        CType(Me.layoutManagerformaJobTests, System.Windows.Forms.Panel).AutoSize = True
        Me.layoutManagerformaJobTests.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaJobTests.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaJobTests.AutoScroll = False
        Me.layoutManagerformaJobTests.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaJobTests.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaJobTests.ColumnCount = 2
        Me.layoutManagerformaJobTests.RowCount = 4
        Me.layoutManagerformaJobTests.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaJobTests.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaJobTests.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaJobTests.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaJobTests.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaJobTests.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.label1JobID = New Infragistics.Win.Misc.UltraLabel
        Me.textJobID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1TestID = New Infragistics.Win.Misc.UltraLabel
        Me.textTestID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1JobTestPercentage = New Infragistics.Win.Misc.UltraLabel
        Me.textJobTestPercentage = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        CType(Me.textJobID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textTestID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textJobTestPercentage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dsaJobTestsDataSet1 = New ValtatiaGeneric.aJobTestsDataSet
        CType(Me.dsaJobTestsDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dsaJobTestsDataSet1
        '
        Me.dsaJobTestsDataSet1.DataSetName = "dsaJobTests"
        Me.dsaJobTestsDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")
        '
        'bindingSourceaJobTests
        '
        Me.bindingSourceaJobTests.DataSource = Me.dsaJobTestsDataSet1
        Me.bindingSourceaJobTests.DataMember = "aJobTests"
        CType(Me.bindingSourceaJobTests, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'label1JobID
        '
        Me.label1JobID.Location = New System.Drawing.Point(0, 0)
        Me.label1JobID.Name = "label1JobID"
        Me.label1JobID.TabIndex = 1
        Me.label1JobID.Tag = "labelJobID"
        Me.label1JobID.Text = "Job ID:"
        Me.label1JobID.StyleSetName = "FieldUltraLabel"
        Me.label1JobID.AutoSize = True
        Me.label1JobID.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1JobID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1JobID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1JobID.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaJobTests.Controls.Add(Me.label1JobID, 0, 0)
        Me.layoutManagerformaJobTests.SetColumnSpan(Me.label1JobID, 1)
        Me.layoutManagerformaJobTests.SetRowSpan(Me.label1JobID, 1)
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
        AddHandler textJobID.MouseEnter, AddressOf mouseEnter_Text
        Me.textJobID.ReadOnly = False
        Me.textJobID.PromptChar = " "c
        AddHandler textJobID.Enter, AddressOf numericEditor_Enter
        Me.textJobID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaJobTests, "JobID"))
        Me.textJobID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textJobID.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textJobID.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textJobID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        textJobID_editorButtonaJobsJobID.Key = "editorButtonaJobsJobID"
        textJobID_editorButtonaJobsJobID.Tag = "editorButtonaJobsJobID"
        textJobID_editorButtonaJobsJobID.Text = "..."
        Me.textJobID.ButtonsRight.Add(textJobID_editorButtonaJobsJobID)
        AddHandler textJobID.EditorButtonClick, AddressOf CallPromptaJobsJobID
        Me.layoutManagerformaJobTests.Controls.Add(Me.textJobID, 1, 0)
        Me.layoutManagerformaJobTests.SetColumnSpan(Me.textJobID, 1)
        Me.layoutManagerformaJobTests.SetRowSpan(Me.textJobID, 1)
        Me.textJobID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textJobID.MinimumSize = New System.Drawing.Size(119, 22)
        Me.textJobID.Size = New System.Drawing.Size(119, 22)
        '
        'label1TestID
        '
        Me.label1TestID.Location = New System.Drawing.Point(0, 0)
        Me.label1TestID.Name = "label1TestID"
        Me.label1TestID.TabIndex = 1
        Me.label1TestID.Tag = "labelTestID"
        Me.label1TestID.Text = "Test ID:"
        Me.label1TestID.StyleSetName = "FieldUltraLabel"
        Me.label1TestID.AutoSize = True
        Me.label1TestID.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1TestID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1TestID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1TestID.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaJobTests.Controls.Add(Me.label1TestID, 0, 1)
        Me.layoutManagerformaJobTests.SetColumnSpan(Me.label1TestID, 1)
        Me.layoutManagerformaJobTests.SetRowSpan(Me.label1TestID, 1)
        Me.label1TestID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1TestID.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1TestID.Size = New System.Drawing.Size(64, 23)
        '
        'textTestID
        '
        Me.textTestID.Location = New System.Drawing.Point(0, 0)
        Me.textTestID.Name = "textTestID"
        Me.textTestID.Tag = "TestID"
        Me.textTestID.TabIndex = 0
        Me.textTestID.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler textTestID.MouseEnter, AddressOf mouseEnter_Text
        Me.textTestID.ReadOnly = False
        Me.textTestID.PromptChar = " "c
        AddHandler textTestID.Enter, AddressOf numericEditor_Enter
        Me.textTestID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaJobTests, "TestID"))
        Me.textTestID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textTestID.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textTestID.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textTestID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        textTestID_editorButtonaTestsTestID.Key = "editorButtonaTestsTestID"
        textTestID_editorButtonaTestsTestID.Tag = "editorButtonaTestsTestID"
        textTestID_editorButtonaTestsTestID.Text = "..."
        Me.textTestID.ButtonsRight.Add(textTestID_editorButtonaTestsTestID)
        AddHandler textTestID.EditorButtonClick, AddressOf CallPromptaTestsTestID
        Me.layoutManagerformaJobTests.Controls.Add(Me.textTestID, 1, 1)
        Me.layoutManagerformaJobTests.SetColumnSpan(Me.textTestID, 1)
        Me.layoutManagerformaJobTests.SetRowSpan(Me.textTestID, 1)
        Me.textTestID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textTestID.MinimumSize = New System.Drawing.Size(119, 22)
        Me.textTestID.Size = New System.Drawing.Size(119, 22)
        '
        'label1JobTestPercentage
        '
        Me.label1JobTestPercentage.Location = New System.Drawing.Point(0, 0)
        Me.label1JobTestPercentage.Name = "label1JobTestPercentage"
        Me.label1JobTestPercentage.TabIndex = 1
        Me.label1JobTestPercentage.Tag = "labelJobTestPercentage"
        Me.label1JobTestPercentage.Text = "Job Test Percentage:"
        Me.label1JobTestPercentage.StyleSetName = "FieldUltraLabel"
        Me.label1JobTestPercentage.AutoSize = True
        Me.label1JobTestPercentage.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1JobTestPercentage.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1JobTestPercentage.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1JobTestPercentage.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaJobTests.Controls.Add(Me.label1JobTestPercentage, 0, 2)
        Me.layoutManagerformaJobTests.SetColumnSpan(Me.label1JobTestPercentage, 1)
        Me.layoutManagerformaJobTests.SetRowSpan(Me.label1JobTestPercentage, 1)
        Me.label1JobTestPercentage.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1JobTestPercentage.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1JobTestPercentage.Size = New System.Drawing.Size(145, 23)
        '
        'textJobTestPercentage
        '
        Me.textJobTestPercentage.Location = New System.Drawing.Point(0, 0)
        Me.textJobTestPercentage.Name = "textJobTestPercentage"
        Me.textJobTestPercentage.Tag = "JobTestPercentage"
        Me.textJobTestPercentage.TabIndex = 0
        Me.textJobTestPercentage.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler textJobTestPercentage.MouseEnter, AddressOf mouseEnter_Text
        Me.textJobTestPercentage.ReadOnly = False
        Me.textJobTestPercentage.PromptChar = " "c
        AddHandler textJobTestPercentage.Enter, AddressOf numericEditor_Enter
        Me.textJobTestPercentage.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaJobTests, "JobTestPercentage"))
        Me.textJobTestPercentage.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textJobTestPercentage.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textJobTestPercentage.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textJobTestPercentage.MaskInput = "{LOC}-nnnnnnnn.nn"
        Me.layoutManagerformaJobTests.Controls.Add(Me.textJobTestPercentage, 1, 2)
        Me.layoutManagerformaJobTests.SetColumnSpan(Me.textJobTestPercentage, 1)
        Me.layoutManagerformaJobTests.SetRowSpan(Me.textJobTestPercentage, 1)
        Me.textJobTestPercentage.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textJobTestPercentage.MinimumSize = New System.Drawing.Size(89, 22)
        Me.textJobTestPercentage.Size = New System.Drawing.Size(89, 22)
        '
        'aJobTestsFormUserControl
        '
        Me.Controls.Add(Me.layoutManagerformaJobTests)
        Me.SetNullItem.Index = 0
        Me.SetNullItem.Text = "Set Null"
        AddHandler Me.SetNullItem.Click, AddressOf SetNullItem_Click
        AddHandler Me.contextMenu1.Popup, AddressOf contextMenu1_Popup
        Me.contextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.SetNullItem})
        Me.errorProvider1.DataSource = Me.bindingSourceaJobTests
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        Me.Name = "aJobTestsFormUserControl"
        Me.Text = "aJobTests"
        Me.AutoSize = True
        Me.AutoScroll = True
        AddHandler Me.Load, AddressOf Me.aJobTestsFormUserControl_Load
        Me.layoutManagerformaJobTests.ResumeLayout(False)
        Me.layoutManagerformaJobTests.PerformLayout()
        CType(Me.bindingSourceaJobTests, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textJobID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textTestID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textJobTestPercentage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsaJobTestsDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
End Namespace
