Option Strict Off
Option Explicit On

Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Namespace SmartParts
    Partial Public Class aTestsFormUserControl
        Inherits UserControl
            Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
            Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
            Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
            Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
            Private WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator
            Private bindingSourceaTests As System.Windows.Forms.BindingSource
        Protected layoutManagerformaTests As System.Windows.Forms.TableLayoutPanel
        Protected WithEvents label1TestDescription As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textTestDescription As Infragistics.Win.UltraWinEditors.UltraTextEditor
        Protected WithEvents label1TestWeldType As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textTestWeldType As Infragistics.Win.UltraWinEditors.UltraTextEditor
        Protected WithEvents label1TestTypeID As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textTestTypeID As Infragistics.Win.UltraWinEditors.UltraNumericEditor

        'Component overrides dispose to clean up the component list.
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

        Private dsaTestsDataSet1 As ValtatiaGeneric.aTestsDataSet
        'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
        'Se puede modificar usando el Diseñador de Windows Forms.  
        'No lo modifique con el editor de código.
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container()
            Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aTestsFormUserControl))
            Me.contextMenu1 = New System.Windows.Forms.ContextMenu()
            Me.SetNullItem = New System.Windows.Forms.MenuItem()
            Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
            Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
            Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)
            Me.bindingSourceaTests = New System.Windows.Forms.BindingSource(Me.components)
            CType(Me.bindingSourceaTests, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.layoutManagerformaTests = New System.Windows.Forms.TableLayoutPanel()
            Me.layoutManagerformaTests.SuspendLayout()
            Me.layoutManagerformaTests.AutoSize = True
            Me.layoutManagerformaTests.Dock = System.Windows.Forms.DockStyle.Fill
            Me.layoutManagerformaTests.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
            Me.layoutManagerformaTests.AutoScroll = False
            Me.layoutManagerformaTests.Location = New System.Drawing.Point(0, 0)
            Me.layoutManagerformaTests.Size = New System.Drawing.Size(0, 0)
            Me.layoutManagerformaTests.ColumnCount = 2
            Me.layoutManagerformaTests.RowCount = 4
            Me.layoutManagerformaTests.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
            Me.layoutManagerformaTests.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
            Me.layoutManagerformaTests.RowStyles.Add(New System.Windows.Forms.RowStyle())
            Me.layoutManagerformaTests.RowStyles.Add(New System.Windows.Forms.RowStyle())
            Me.layoutManagerformaTests.RowStyles.Add(New System.Windows.Forms.RowStyle())
            Me.layoutManagerformaTests.RowStyles.Add(New System.Windows.Forms.RowStyle())
            Me.label1TestDescription = New Infragistics.Win.Misc.UltraLabel()
            Me.textTestDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
            Me.label1TestWeldType = New Infragistics.Win.Misc.UltraLabel()
            Me.textTestWeldType = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
            Me.label1TestTypeID = New Infragistics.Win.Misc.UltraLabel()
            Me.textTestTypeID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
            CType(Me.textTestDescription, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textTestWeldType, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textTestTypeID, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.dsaTestsDataSet1 = New ValtatiaGeneric.aTestsDataSet()
            CType(Me.dsaTestsDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'dsaTestsDataSet1
            '
            Me.dsaTestsDataSet1.DataSetName = "dsaTests"
            Me.dsaTestsDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")
            '
            'bindingSourceaTests
            '
            Me.bindingSourceaTests.DataSource = Me.dsaTestsDataSet1
            Me.bindingSourceaTests.DataMember = "aTests"
            CType(Me.bindingSourceaTests, System.ComponentModel.ISupportInitialize).BeginInit()
            '
            'label1TestDescription
            '
            Me.label1TestDescription.Location = New System.Drawing.Point(0, 0)
            Me.label1TestDescription.Name = "label1TestDescription"
            Me.label1TestDescription.TabIndex = 1
            Me.label1TestDescription.Tag = "labelTestDescription"
            Me.label1TestDescription.Text = "Test Description:"
            Me.label1TestDescription.StyleSetName = "FieldUltraLabel"
            Me.label1TestDescription.AutoSize = True
            Me.label1TestDescription.Anchor = System.Windows.Forms.AnchorStyles.Left
            Me.label1TestDescription.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1TestDescription.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1TestDescription.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformaTests.Controls.Add(Me.label1TestDescription, 0, 0)
            Me.layoutManagerformaTests.SetColumnSpan(Me.label1TestDescription, 1)
            Me.layoutManagerformaTests.SetRowSpan(Me.label1TestDescription, 1)
            Me.label1TestDescription.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1TestDescription.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1TestDescription.Size = New System.Drawing.Size(120, 23)
            '
            'textTestDescription
            '
            Me.textTestDescription.Location = New System.Drawing.Point(0, 0)
            Me.textTestDescription.Name = "textTestDescription"
            Me.textTestDescription.Tag = "TestDescription"
            Me.textTestDescription.TabIndex = 0
            Me.textTestDescription.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.textTestDescription.MouseEnter, AddressOf Me.mouseEnter_Text
            Me.textTestDescription.ReadOnly = False
            Me.textTestDescription.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaTests, "TestDescription"))
            Me.textTestDescription.MaxLength = 50
            Me.layoutManagerformaTests.Controls.Add(Me.textTestDescription, 1, 0)
            Me.layoutManagerformaTests.SetColumnSpan(Me.textTestDescription, 1)
            Me.layoutManagerformaTests.SetRowSpan(Me.textTestDescription, 1)
            Me.textTestDescription.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textTestDescription.MinimumSize = New System.Drawing.Size(366, 22)
            Me.textTestDescription.Size = New System.Drawing.Size(366, 22)
            '
            'label1TestWeldType
            '
            Me.label1TestWeldType.Location = New System.Drawing.Point(0, 0)
            Me.label1TestWeldType.Name = "label1TestWeldType"
            Me.label1TestWeldType.TabIndex = 1
            Me.label1TestWeldType.Tag = "labelTestWeldType"
            Me.label1TestWeldType.Text = "Test Weld Type:"
            Me.label1TestWeldType.StyleSetName = "FieldUltraLabel"
            Me.label1TestWeldType.AutoSize = True
            Me.label1TestWeldType.Anchor = System.Windows.Forms.AnchorStyles.Left
            Me.label1TestWeldType.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1TestWeldType.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1TestWeldType.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformaTests.Controls.Add(Me.label1TestWeldType, 0, 1)
            Me.layoutManagerformaTests.SetColumnSpan(Me.label1TestWeldType, 1)
            Me.layoutManagerformaTests.SetRowSpan(Me.label1TestWeldType, 1)
            Me.label1TestWeldType.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1TestWeldType.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1TestWeldType.Size = New System.Drawing.Size(114, 23)
            '
            'textTestWeldType
            '
            Me.textTestWeldType.Location = New System.Drawing.Point(0, 0)
            Me.textTestWeldType.Name = "textTestWeldType"
            Me.textTestWeldType.Tag = "TestWeldType"
            Me.textTestWeldType.TabIndex = 0
            Me.textTestWeldType.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.textTestWeldType.MouseEnter, AddressOf Me.mouseEnter_Text
            Me.textTestWeldType.ReadOnly = False
            Me.textTestWeldType.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaTests, "TestWeldType"))
            Me.textTestWeldType.MaxLength = 50
            Me.layoutManagerformaTests.Controls.Add(Me.textTestWeldType, 1, 1)
            Me.layoutManagerformaTests.SetColumnSpan(Me.textTestWeldType, 1)
            Me.layoutManagerformaTests.SetRowSpan(Me.textTestWeldType, 1)
            Me.textTestWeldType.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textTestWeldType.MinimumSize = New System.Drawing.Size(366, 22)
            Me.textTestWeldType.Size = New System.Drawing.Size(366, 22)
            '
            'label1TestTypeID
            '
            Me.label1TestTypeID.Location = New System.Drawing.Point(0, 0)
            Me.label1TestTypeID.Name = "label1TestTypeID"
            Me.label1TestTypeID.TabIndex = 1
            Me.label1TestTypeID.Tag = "labelTestTypeID"
            Me.label1TestTypeID.Text = "Test Type ID:"
            Me.label1TestTypeID.StyleSetName = "FieldUltraLabel"
            Me.label1TestTypeID.AutoSize = True
            Me.label1TestTypeID.Anchor = System.Windows.Forms.AnchorStyles.Left
            Me.label1TestTypeID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1TestTypeID.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1TestTypeID.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformaTests.Controls.Add(Me.label1TestTypeID, 0, 2)
            Me.layoutManagerformaTests.SetColumnSpan(Me.label1TestTypeID, 1)
            Me.layoutManagerformaTests.SetRowSpan(Me.label1TestTypeID, 1)
            Me.label1TestTypeID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1TestTypeID.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1TestTypeID.Size = New System.Drawing.Size(98, 23)
            '
            'textTestTypeID
            '
            Me.textTestTypeID.Location = New System.Drawing.Point(0, 0)
            Me.textTestTypeID.Name = "textTestTypeID"
            Me.textTestTypeID.Tag = "TestTypeID"
            Me.textTestTypeID.TabIndex = 0
            Me.textTestTypeID.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.textTestTypeID.MouseEnter, AddressOf Me.mouseEnter_Text
            Me.textTestTypeID.ReadOnly = False
            Me.textTestTypeID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            AddHandler Me.textTestTypeID.Enter, AddressOf Me.numericEditor_Enter
            Me.textTestTypeID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaTests, "TestTypeID"))
            Me.textTestTypeID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
            Me.textTestTypeID.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
            Me.textTestTypeID.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
            Me.textTestTypeID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            EditorButton1 = New Infragistics.Win.UltraWinEditors.EditorButton()
            EditorButton1.Key = "editorButtonaTestTypesTestTypeID"
            EditorButton1.Tag = "editorButtonaTestTypesTestTypeID"
            EditorButton1.Text = "..."
            Me.textTestTypeID.ButtonsRight.Add(EditorButton1)
            AddHandler Me.textTestTypeID.EditorButtonClick, AddressOf Me.CallPromptaTestTypesTestTypeID
            Me.layoutManagerformaTests.Controls.Add(Me.textTestTypeID, 1, 2)
            Me.layoutManagerformaTests.SetColumnSpan(Me.textTestTypeID, 1)
            Me.layoutManagerformaTests.SetRowSpan(Me.textTestTypeID, 1)
            Me.textTestTypeID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textTestTypeID.MinimumSize = New System.Drawing.Size(119, 22)
            Me.textTestTypeID.Size = New System.Drawing.Size(119, 22)
            '
            'aTestsFormUserControl
            '
            Me.Controls.Add(Me.layoutManagerformaTests)
            '
            'SetNullItem
            '
            Me.SetNullItem.Index = 0
            Me.SetNullItem.Text = "Set Null"
            AddHandler Me.SetNullItem.Click, AddressOf Me.SetNullItem_Click
            '
            'contextMenu1
            '
            AddHandler Me.contextMenu1.Popup, AddressOf Me.contextMenu1_Popup
            Me.contextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.SetNullItem})
            '
            'errorProvider1
            '
            Me.errorProvider1.DataSource = Me.bindingSourceaTests
            '
            'errorProviderValidator1
            '
            Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
            '
            'aTestsFormUserControl
            '
            Me.Name = "aTestsFormUserControl"
            Me.Text = "aTests"
            Me.AutoSize = True
            Me.AutoScroll = True
            AddHandler Me.Load, AddressOf Me.aTestsFormUserControl_Load
            Me.layoutManagerformaTests.ResumeLayout(False)
            Me.layoutManagerformaTests.PerformLayout()
            CType(Me.bindingSourceaTests, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textTestDescription, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textTestWeldType, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textTestTypeID, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.dsaTestsDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub

    End Class
End Namespace
