Imports NetAdvantage.Controllers
Imports System.ComponentModel
Imports NetAdvantage.SmartParts

Namespace SmartParts
Partial Class aSpoolTestsFormUserControl
    Inherits System.Windows.Forms.UserControl

    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator
    Private bindingSourceaSpoolTests As System.Windows.Forms.BindingSource
    Protected layoutManagerformaSpoolTests As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents label1SpoolID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textSpoolID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1TestID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textTestID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Private components As System.ComponentModel.IContainer

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aSpoolTestsFormUserControl))
        Dim editorButton1 As Infragistics.Win.UltraWinEditors.EditorButton
        Dim editorButton2 As Infragistics.Win.UltraWinEditors.EditorButton
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)
        Me.bindingSourceaSpoolTests = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.bindingSourceaSpoolTests, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.layoutManagerformaSpoolTests = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformaSpoolTests.SuspendLayout()
        Me.layoutManagerformaSpoolTests.AutoSize = True
        Me.layoutManagerformaSpoolTests.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaSpoolTests.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaSpoolTests.AutoScroll = False
        Me.layoutManagerformaSpoolTests.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaSpoolTests.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaSpoolTests.ColumnCount = 2
        Me.layoutManagerformaSpoolTests.RowCount = 3
        Me.layoutManagerformaSpoolTests.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaSpoolTests.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaSpoolTests.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaSpoolTests.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaSpoolTests.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.label1SpoolID = New Infragistics.Win.Misc.UltraLabel
        Me.textSpoolID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1TestID = New Infragistics.Win.Misc.UltraLabel
        Me.textTestID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        CType(Me.textSpoolID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textTestID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dsaSpoolTestsDataSet1 = New ValtatiaGeneric.aSpoolTestsDataSet
        CType(Me.dsaSpoolTestsDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dsaSpoolTestsDataSet1
        '
        Me.dsaSpoolTestsDataSet1.DataSetName = "dsaSpoolTests"
        Me.dsaSpoolTestsDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")
        '
        'bindingSourceaSpoolTests
        '
        Me.bindingSourceaSpoolTests.DataSource = Me.dsaSpoolTestsDataSet1
        Me.bindingSourceaSpoolTests.DataMember = "aSpoolTests"
        CType(Me.bindingSourceaSpoolTests, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'label1SpoolID
        '
        Me.label1SpoolID.Location = New System.Drawing.Point(0, 0)
        Me.label1SpoolID.Name = "label1SpoolID"
        Me.label1SpoolID.TabIndex = 1
        Me.label1SpoolID.Tag = "labelSpoolID"
        Me.label1SpoolID.Text = "Spool ID:"
        Me.label1SpoolID.StyleSetName = "FieldUltraLabel"
        Me.label1SpoolID.AutoSize = True
        Me.label1SpoolID.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1SpoolID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1SpoolID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1SpoolID.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaSpoolTests.Controls.Add(Me.label1SpoolID, 0, 0)
        Me.layoutManagerformaSpoolTests.SetColumnSpan(Me.label1SpoolID, 1)
        Me.layoutManagerformaSpoolTests.SetRowSpan(Me.label1SpoolID, 1)
        Me.label1SpoolID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1SpoolID.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1SpoolID.Size = New System.Drawing.Size(73, 23)
        '
        'textSpoolID
        '
        Me.textSpoolID.Location = New System.Drawing.Point(0, 0)
        Me.textSpoolID.Name = "textSpoolID"
        Me.textSpoolID.Tag = "SpoolID"
        Me.textSpoolID.TabIndex = 0
        Me.textSpoolID.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textSpoolID.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textSpoolID.ReadOnly = False
        Me.textSpoolID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textSpoolID.Enter, AddressOf Me.numericEditor_Enter
        Me.textSpoolID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaSpoolTests, "SpoolID"))
        Me.textSpoolID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textSpoolID.MaxValue = Decimal.MaxValue
        Me.textSpoolID.MinValue = Decimal.MinValue
        Me.textSpoolID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        editorButton1 = New Infragistics.Win.UltraWinEditors.EditorButton
        editorButton1.Key = "editorButtonaSpoolsSpoolID"
        editorButton1.Tag = "editorButtonaSpoolsSpoolID"
        editorButton1.Text = "..."
        Me.textSpoolID.ButtonsRight.Add(editorButton1)
        AddHandler Me.textSpoolID.EditorButtonClick, AddressOf Me.CallPromptaSpoolsSpoolID
        Me.layoutManagerformaSpoolTests.Controls.Add(Me.textSpoolID, 1, 0)
        Me.layoutManagerformaSpoolTests.SetColumnSpan(Me.textSpoolID, 1)
        Me.layoutManagerformaSpoolTests.SetRowSpan(Me.textSpoolID, 1)
        Me.textSpoolID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textSpoolID.MinimumSize = New System.Drawing.Size(119, 22)
        Me.textSpoolID.Size = New System.Drawing.Size(119, 22)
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
        Me.layoutManagerformaSpoolTests.Controls.Add(Me.label1TestID, 0, 1)
        Me.layoutManagerformaSpoolTests.SetColumnSpan(Me.label1TestID, 1)
        Me.layoutManagerformaSpoolTests.SetRowSpan(Me.label1TestID, 1)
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
        AddHandler Me.textTestID.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textTestID.ReadOnly = False
        Me.textTestID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textTestID.Enter, AddressOf Me.numericEditor_Enter
        Me.textTestID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaSpoolTests, "TestID"))
        Me.textTestID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textTestID.MaxValue = Decimal.MaxValue
        Me.textTestID.MinValue = Decimal.MinValue
        Me.textTestID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        editorButton2 = New Infragistics.Win.UltraWinEditors.EditorButton
        editorButton2.Key = "editorButtonaTestsTestID"
        editorButton2.Tag = "editorButtonaTestsTestID"
        editorButton2.Text = "..."
        Me.textTestID.ButtonsRight.Add(editorButton2)
        AddHandler Me.textTestID.EditorButtonClick, AddressOf Me.CallPromptaTestsTestID
        Me.layoutManagerformaSpoolTests.Controls.Add(Me.textTestID, 1, 1)
        Me.layoutManagerformaSpoolTests.SetColumnSpan(Me.textTestID, 1)
        Me.layoutManagerformaSpoolTests.SetRowSpan(Me.textTestID, 1)
        Me.textTestID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textTestID.MinimumSize = New System.Drawing.Size(119, 22)
        Me.textTestID.Size = New System.Drawing.Size(119, 22)
        '
        'aSpoolTestsFormUserControl
        '
        Me.Controls.Add(Me.layoutManagerformaSpoolTests)
        Me.SetNullItem.Index = 0
        Me.SetNullItem.Text = "Set Null"
        AddHandler Me.SetNullItem.Click, AddressOf Me.SetNullItem_Click
        AddHandler Me.contextMenu1.Popup, AddressOf Me.contextMenu1_Popup
        Me.contextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.SetNullItem})
        Me.errorProvider1.DataSource = Me.bindingSourceaSpoolTests
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        Me.Name = "aSpoolTestsFormUserControl"
        Me.Text = "aSpoolTests"
        Me.AutoSize = True
        Me.AutoScroll = True
        AddHandler Me.Load, AddressOf Me.aSpoolTestsFormUserControl_Load
        Me.layoutManagerformaSpoolTests.ResumeLayout(False)
        Me.layoutManagerformaSpoolTests.PerformLayout()
        CType(Me.bindingSourceaSpoolTests, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textSpoolID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textTestID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsaSpoolTestsDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


End Class
End Namespace
