Imports NetAdvantage.Controllers
Imports Deklarit.Practices.CompositeUI.DataSetUtil

Namespace SmartParts
Partial Public Class aWeldTestsFormUserControl      
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
	Friend WithEvents SetNullItem As System.Windows.Forms.MenuItem

    ''' <summary> 
    ''' Required designer variable.
    ''' </summary>
    Private components As System.ComponentModel.IContainer = Nothing

    Friend WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
	Friend WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator
    Private bindingSourceaWeldTests As System.Windows.Forms.BindingSource
    Protected layoutManagerformaWeldTests As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents label1WeldTestTestID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textWeldTestTestID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1WeldID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textWeldID As Infragistics.Win.UltraWinEditors.UltraNumericEditor


    ''' <summary> 
    ''' Clean up any resources being used.
    ''' </summary>
    ''' <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)		
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

   #Region "Designer method"


    ''' <summary> 
    ''' Required method for Designer support - do not modify 
    ''' the contents of this method with the code editor.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim editorButtonaWeldsWeldID_right_aWeldTests As Infragistics.Win.UltraWinEditors.EditorButton
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aWeldTestsFormUserControl))
		Me.contextMenu1 = New System.Windows.Forms.ContextMenu
		Me.SetNullItem = New System.Windows.Forms.MenuItem
		Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
		Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)
		Me.bindingSourceaWeldTests = New System.Windows.Forms.BindingSource(Me.components)
		CType(Me.bindingSourceaWeldTests, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.layoutManagerformaWeldTests = New System.Windows.Forms.TableLayoutPanel()
        Me.layoutManagerformaWeldTests.SuspendLayout()
        '
        'layoutManagerformaWeldTests
        '
        Me.layoutManagerformaWeldTests.AutoSize = True
        Me.layoutManagerformaWeldTests.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaWeldTests.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaWeldTests.AutoScroll = False
        Me.layoutManagerformaWeldTests.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaWeldTests.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaWeldTests.ColumnCount = 2
        Me.layoutManagerformaWeldTests.RowCount = 3
        Me.layoutManagerformaWeldTests.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformaWeldTests.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformaWeldTests.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaWeldTests.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformaWeldTests.RowStyles.Add(New System.Windows.Forms.RowStyle())
		Me.label1WeldTestTestID = New Infragistics.Win.Misc.UltraLabel()
		Me.textWeldTestTestID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
		Me.label1WeldID = New Infragistics.Win.Misc.UltraLabel()
		Me.textWeldID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
		CType(Me.textWeldTestTestID, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.textWeldID, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.dsaWeldTestsDataSet1 = New ValtatiaGeneric.aWeldTestsDataSet()
		CType(Me.dsaWeldTestsDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'dsaWeldTestsDataSet1
		'
		Me.dsaWeldTestsDataSet1.DataSetName = "dsaWeldTests"
		Me.dsaWeldTestsDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")
		'
		'bindingSourceaWeldTests
		'
		Me.bindingSourceaWeldTests.DataSource = Me.dsaWeldTestsDataSet1
		Me.bindingSourceaWeldTests.DataMember = "aWeldTests"
		CType(Me.bindingSourceaWeldTests, System.ComponentModel.ISupportInitialize).BeginInit()
		'
		'label1WeldTestTestID
		'
		Me.label1WeldTestTestID.Location = New System.Drawing.Point(0, 0)
		Me.label1WeldTestTestID.Name = "label1WeldTestTestID"
		Me.label1WeldTestTestID.TabIndex = 1
		Me.label1WeldTestTestID.Tag = "labelWeldTestTestID"
		Me.label1WeldTestTestID.Text = "Weld Test Test ID:"
		Me.label1WeldTestTestID.StyleSetName = "FieldUltraLabel"
		Me.label1WeldTestTestID.AutoSize = True
		Me.label1WeldTestTestID.Anchor = System.Windows.Forms.AnchorStyles.Left
		Me.label1WeldTestTestID.Appearance.TextVAlign = CType(Infragistics.Win.VAlign.Middle, Infragistics.Win.VAlign)
		Me.label1WeldTestTestID.Appearance.ForeColor = System.Drawing.Color.Black
		Me.label1WeldTestTestID.BackColor = System.Drawing.Color.Transparent
		Me.layoutManagerformaWeldTests.Controls.Add(Me.label1WeldTestTestID, 0, 0)
		Me.layoutManagerformaWeldTests.SetColumnSpan(Me.label1WeldTestTestID, 1)
		Me.layoutManagerformaWeldTests.SetRowSpan(Me.label1WeldTestTestID, 1)
		Me.label1WeldTestTestID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
		Me.label1WeldTestTestID.MinimumSize = New System.Drawing.Size(0, 0)
		Me.label1WeldTestTestID.Size = New System.Drawing.Size(130, 23)
		'
		'textWeldTestTestID
		'
		Me.textWeldTestTestID.Location = New System.Drawing.Point(0, 0)
		Me.textWeldTestTestID.Name = "textWeldTestTestID"
		Me.textWeldTestTestID.Tag = "WeldTestTestID"
		Me.textWeldTestTestID.TabIndex = 0
		Me.textWeldTestTestID.Anchor = System.Windows.Forms.AnchorStyles.Left
		AddHandler Me.textWeldTestTestID.MouseEnter, AddressOf Me.mouseEnter_Text
		Me.textWeldTestTestID.ReadOnly = False
		Me.textWeldTestTestID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		AddHandler Me.textWeldTestTestID.Enter, AddressOf Me.numericEditor_Enter
		Me.textWeldTestTestID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaWeldTests, "WeldTestTestID"))
		Me.textWeldTestTestID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
		Me.textWeldTestTestID.MaxValue = Decimal.MaxValue
		Me.textWeldTestTestID.MinValue = Decimal.MinValue
		Me.textWeldTestTestID.MaskInput = "{LOC}-nnnnnnnnnnnn"
		Me.layoutManagerformaWeldTests.Controls.Add(Me.textWeldTestTestID, 1, 0)
		Me.layoutManagerformaWeldTests.SetColumnSpan(Me.textWeldTestTestID, 1)
		Me.layoutManagerformaWeldTests.SetRowSpan(Me.textWeldTestTestID, 1)
		Me.textWeldTestTestID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
		Me.textWeldTestTestID.MinimumSize = New System.Drawing.Size(99, 22)
		Me.textWeldTestTestID.Size = New System.Drawing.Size(99, 22)
		'
		'label1WeldID
		'
		Me.label1WeldID.Location = New System.Drawing.Point(0, 0)
		Me.label1WeldID.Name = "label1WeldID"
		Me.label1WeldID.TabIndex = 1
		Me.label1WeldID.Tag = "labelWeldID"
		Me.label1WeldID.Text = "Weld ID:"
		Me.label1WeldID.StyleSetName = "FieldUltraLabel"
		Me.label1WeldID.AutoSize = True
		Me.label1WeldID.Anchor = System.Windows.Forms.AnchorStyles.Left
		Me.label1WeldID.Appearance.TextVAlign = CType(Infragistics.Win.VAlign.Middle, Infragistics.Win.VAlign)
		Me.label1WeldID.Appearance.ForeColor = System.Drawing.Color.Black
		Me.label1WeldID.BackColor = System.Drawing.Color.Transparent
		Me.layoutManagerformaWeldTests.Controls.Add(Me.label1WeldID, 0, 1)
		Me.layoutManagerformaWeldTests.SetColumnSpan(Me.label1WeldID, 1)
		Me.layoutManagerformaWeldTests.SetRowSpan(Me.label1WeldID, 1)
		Me.label1WeldID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
		Me.label1WeldID.MinimumSize = New System.Drawing.Size(0, 0)
		Me.label1WeldID.Size = New System.Drawing.Size(70, 23)
		'
		'textWeldID
		'
		Me.textWeldID.Location = New System.Drawing.Point(0, 0)
		Me.textWeldID.Name = "textWeldID"
		Me.textWeldID.Tag = "WeldID"
		Me.textWeldID.TabIndex = 0
		Me.textWeldID.Anchor = System.Windows.Forms.AnchorStyles.Left
		AddHandler Me.textWeldID.MouseEnter, AddressOf Me.mouseEnter_Text
		Me.textWeldID.ReadOnly = False
		Me.textWeldID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
		AddHandler Me.textWeldID.Enter, AddressOf Me.numericEditor_Enter
		Me.textWeldID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaWeldTests, "WeldID"))
		Me.textWeldID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
		Me.textWeldID.MaxValue = Decimal.MaxValue
		Me.textWeldID.MinValue = Decimal.MinValue
		Me.textWeldID.MaskInput = "{LOC}-nnnnnnnnnnnn"
		editorButtonaWeldsWeldID_right_aWeldTests = New Infragistics.Win.UltraWinEditors.EditorButton
		editorButtonaWeldsWeldID_right_aWeldTests.Key = "editorButtonaWeldsWeldID"
		editorButtonaWeldsWeldID_right_aWeldTests.Tag = "editorButtonaWeldsWeldID"
		editorButtonaWeldsWeldID_right_aWeldTests.Text = "..."
		Me.textWeldID.ButtonsRight.Add(editorButtonaWeldsWeldID_right_aWeldTests)
		AddHandler Me.textWeldID.EditorButtonClick, AddressOf Me.CallPromptaWeldsWeldID
		Me.layoutManagerformaWeldTests.Controls.Add(Me.textWeldID, 1, 1)
		Me.layoutManagerformaWeldTests.SetColumnSpan(Me.textWeldID, 1)
		Me.layoutManagerformaWeldTests.SetRowSpan(Me.textWeldID, 1)
		Me.textWeldID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
		Me.textWeldID.MinimumSize = New System.Drawing.Size(119, 22)
		Me.textWeldID.Size = New System.Drawing.Size(119, 22)
		'
		'Me
		'
		Me.Controls.Add(Me.layoutManagerformaWeldTests)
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
		Me.errorProvider1.DataSource = Me.bindingSourceaWeldTests
		Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
		Me.Name = "aWeldTestsFormUserControl"
        Me.Text = "aWeldTests"
        Me.AutoSize = True
        Me.AutoScroll = True
		AddHandler Me.Load, AddressOf Me.aWeldTestsFormUserControl_Load
        Me.layoutManagerformaWeldTests.ResumeLayout(False)
        Me.layoutManagerformaWeldTests.PerformLayout()
		CType(Me.bindingSourceaWeldTests, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.textWeldTestTestID, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.textWeldID, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.dsaWeldTestsDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub


    #End Region
End Class
End Namespace
