Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Deklarit.Practices.CompositeUI
Imports NetAdvantage.Controllers
Imports System.Globalization
Imports ValtatiaGeneric.BusinessFacade


Namespace SmartParts
    Partial Class aVariationsFormUserControl
        Inherits System.Windows.Forms.UserControl

        Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
        Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
        Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
        Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
        Private WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator
        Private bindingSourceaVariations As System.Windows.Forms.BindingSource
        Protected layoutManagerformaVariations As System.Windows.Forms.TableLayoutPanel

        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer = Nothing

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            ' Dispose of any components allocated
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub

        ' If you need to change this method, use the Visual Form Editor instead.
        <System.Diagnostics.DebuggerStepThrough()> _
Private Sub InitializeComponent()
            ' Create the container to hold all our components
            Me.components = New System.ComponentModel.Container()
            Dim editorButton1 As Infragistics.Win.UltraWinEditors.EditorButton
            Dim editorButton2 As Infragistics.Win.UltraWinEditors.EditorButton

            Dim resources As New System.Resources.ResourceManager(GetType(aVariationsFormUserControl))
            Me.contextMenu1 = New System.Windows.Forms.ContextMenu()
            Me.SetNullItem = New System.Windows.Forms.MenuItem()
            Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
            Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
            Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)
            Me.bindingSourceaVariations = New System.Windows.Forms.BindingSource(Me.components)
            CType(Me.bindingSourceaVariations, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.layoutManagerformaVariations = New System.Windows.Forms.TableLayoutPanel()
            Me.layoutManagerformaVariations.SuspendLayout()
            CType(Me.layoutManagerformaVariations, System.Windows.Forms.TableLayoutPanel).AutoSize = True
            Me.layoutManagerformaVariations.Dock = System.Windows.Forms.DockStyle.Fill
            Me.layoutManagerformaVariations.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
            Me.layoutManagerformaVariations.AutoScroll = False
            Me.layoutManagerformaVariations.Location = New System.Drawing.Point(0, 0)
            Me.layoutManagerformaVariations.Size = New System.Drawing.Size(0, 0)
            Me.layoutManagerformaVariations.ColumnCount = 2
            Me.layoutManagerformaVariations.RowCount = 7
            Me.layoutManagerformaVariations.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
            Me.layoutManagerformaVariations.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
            Me.layoutManagerformaVariations.RowStyles.Add(New System.Windows.Forms.RowStyle())
            Me.layoutManagerformaVariations.RowStyles.Add(New System.Windows.Forms.RowStyle())
            Me.layoutManagerformaVariations.RowStyles.Add(New System.Windows.Forms.RowStyle())
            Me.layoutManagerformaVariations.RowStyles.Add(New System.Windows.Forms.RowStyle())
            Me.layoutManagerformaVariations.RowStyles.Add(New System.Windows.Forms.RowStyle())
            Me.layoutManagerformaVariations.RowStyles.Add(New System.Windows.Forms.RowStyle())
            Me.layoutManagerformaVariations.RowStyles.Add(New System.Windows.Forms.RowStyle())
            Me.label1VariationNumber = New UltraLabel()
            Me.textVariationNumber = New UltraNumericEditor()
            Me.label1VariationDate = New UltraLabel()
            Me.datePickerVariationDate = New UltraDateTimeEditor()
            Me.label1VariationDescription = New UltraLabel()
            Me.textVariationDescription = New UltraTextEditor()
            Me.label1VariationQuantity = New UltraLabel()
            Me.textVariationQuantity = New UltraNumericEditor()
            Me.label1ChargeTypeID = New UltraLabel()
            Me.textChargeTypeID = New UltraNumericEditor()
            Me.label1JobID = New UltraLabel()
            Me.textJobID = New UltraNumericEditor()
            Me.label1VariationName = New UltraLabel()
            Me.textVariationName = New UltraTextEditor()
            CType(Me.textVariationNumber, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textVariationDescription, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textVariationQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textChargeTypeID, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textJobID, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textVariationName, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.dsaVariationsDataSet1 = New ValtatiaGeneric.aVariationsDataSet
            CType(Me.dsaVariationsDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'dsaVariationsDataSet1
            '
            Me.dsaVariationsDataSet1.DataSetName = "dsaVariations"
            Me.dsaVariationsDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")

            '
            'bindingSourceaVariations
            '
            Me.bindingSourceaVariations.DataSource = Me.dsaVariationsDataSet1
            Me.bindingSourceaVariations.DataMember = "aVariations"

            CType(Me.bindingSourceaVariations, System.ComponentModel.ISupportInitialize).BeginInit()
            '
            'label1VariationNumber
            '
            Me.label1VariationNumber.Location = New System.Drawing.Point(0, 0)
            Me.label1VariationNumber.Name = "label1VariationNumber"
            Me.label1VariationNumber.TabIndex = 1
            Me.label1VariationNumber.Tag = "labelVariationNumber"
            Me.label1VariationNumber.Text = "Variation Number:"
            Me.label1VariationNumber.StyleSetName = "FieldUltraLabel"
            Me.label1VariationNumber.AutoSize = True
            Me.label1VariationNumber.Anchor = System.Windows.Forms.AnchorStyles.Left
            Me.label1VariationNumber.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1VariationNumber.Appearance.ForeColor = Color.Black
            Me.label1VariationNumber.BackColor = Color.Transparent
            Me.layoutManagerformaVariations.Controls.Add(Me.label1VariationNumber, 0, 0)
            Me.layoutManagerformaVariations.SetColumnSpan(Me.label1VariationNumber, 1)
            Me.layoutManagerformaVariations.SetRowSpan(Me.label1VariationNumber, 1)
            Me.label1VariationNumber.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1VariationNumber.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1VariationNumber.Size = New System.Drawing.Size(129, 23)
            '
            'textVariationNumber
            '
            Me.textVariationNumber.Location = New System.Drawing.Point(0, 0)
            Me.textVariationNumber.Name = "textVariationNumber"
            Me.textVariationNumber.Tag = "VariationNumber"
            Me.textVariationNumber.TabIndex = 0
            Me.textVariationNumber.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.textVariationNumber.MouseEnter, AddressOf mouseEnter_Text
            Me.textVariationNumber.ReadOnly = False
            Me.textVariationNumber.PromptChar = " "c
            AddHandler Me.textVariationNumber.Enter, AddressOf numericEditor_Enter

            Me.textVariationNumber.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaVariations, "VariationNumber"))
            Me.textVariationNumber.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
            Me.textVariationNumber.MaskInput = "{LOC}-nnnnn"
            Me.layoutManagerformaVariations.Controls.Add(Me.textVariationNumber, 1, 0)
            Me.layoutManagerformaVariations.SetColumnSpan(Me.textVariationNumber, 1)
            Me.layoutManagerformaVariations.SetRowSpan(Me.textVariationNumber, 1)
            Me.textVariationNumber.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textVariationNumber.MinimumSize = New System.Drawing.Size(51, 22)
            Me.textVariationNumber.Size = New System.Drawing.Size(51, 22)
            '
            'label1VariationDate
            '
            Me.label1VariationDate.Location = New System.Drawing.Point(0, 0)
            Me.label1VariationDate.Name = "label1VariationDate"
            Me.label1VariationDate.TabIndex = 1
            Me.label1VariationDate.Tag = "labelVariationDate"
            Me.label1VariationDate.Text = "Variation Date:"
            Me.label1VariationDate.StyleSetName = "FieldUltraLabel"
            Me.label1VariationDate.AutoSize = True
            Me.label1VariationDate.Anchor = System.Windows.Forms.AnchorStyles.Left
            Me.label1VariationDate.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1VariationDate.Appearance.ForeColor = Color.Black
            Me.label1VariationDate.BackColor = Color.Transparent
            Me.layoutManagerformaVariations.Controls.Add(Me.label1VariationDate, 0, 1)
            Me.layoutManagerformaVariations.SetColumnSpan(Me.label1VariationDate, 1)
            Me.layoutManagerformaVariations.SetRowSpan(Me.label1VariationDate, 1)
            Me.label1VariationDate.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1VariationDate.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1VariationDate.Size = New System.Drawing.Size(108, 23)
            '
            'datePickerVariationDate
            '
            Me.datePickerVariationDate.Location = New System.Drawing.Point(0, 0)
            Me.datePickerVariationDate.Name = "datePickerVariationDate"
            Me.datePickerVariationDate.Tag = "VariationDate"
            Me.datePickerVariationDate.TabIndex = 0
            Me.datePickerVariationDate.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.datePickerVariationDate.MouseEnter, AddressOf mouseEnter_Text
            Me.datePickerVariationDate.Enabled = True
            Me.layoutManagerformaVariations.Controls.Add(Me.datePickerVariationDate, 1, 1)
            Me.layoutManagerformaVariations.SetColumnSpan(Me.datePickerVariationDate, 1)
            Me.layoutManagerformaVariations.SetRowSpan(Me.datePickerVariationDate, 1)
            Me.datePickerVariationDate.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.datePickerVariationDate.MinimumSize = New System.Drawing.Size(100, 22)
            Me.datePickerVariationDate.Size = New System.Drawing.Size(100, 22)
            '
            'label1VariationDescription
            '
            Me.label1VariationDescription.Location = New System.Drawing.Point(0, 0)
            Me.label1VariationDescription.Name = "label1VariationDescription"
            Me.label1VariationDescription.TabIndex = 1
            Me.label1VariationDescription.Tag = "labelVariationDescription"
            Me.label1VariationDescription.Text = "Variation Description:"
            Me.label1VariationDescription.StyleSetName = "FieldUltraLabel"
            Me.label1VariationDescription.AutoSize = True
            Me.label1VariationDescription.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
            Me.label1VariationDescription.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1VariationDescription.Appearance.ForeColor = Color.Black
            Me.label1VariationDescription.BackColor = Color.Transparent
            Me.layoutManagerformaVariations.Controls.Add(Me.label1VariationDescription, 0, 2)
            Me.layoutManagerformaVariations.SetColumnSpan(Me.label1VariationDescription, 1)
            Me.layoutManagerformaVariations.SetRowSpan(Me.label1VariationDescription, 1)
            Me.label1VariationDescription.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1VariationDescription.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1VariationDescription.Size = New System.Drawing.Size(150, 23)
            '
            'textVariationDescription
            '
            Me.textVariationDescription.Location = New System.Drawing.Point(0, 0)
            Me.textVariationDescription.Name = "textVariationDescription"
            Me.textVariationDescription.Tag = "VariationDescription"
            Me.textVariationDescription.TabIndex = 0
            Me.textVariationDescription.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.textVariationDescription.MouseEnter, AddressOf mouseEnter_Text
            Me.textVariationDescription.ReadOnly = False

            Me.textVariationDescription.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaVariations, "VariationDescription"))
            Me.textVariationDescription.Multiline = True
            Me.textVariationDescription.MaxLength = 250
            Me.layoutManagerformaVariations.Controls.Add(Me.textVariationDescription, 1, 2)
            Me.layoutManagerformaVariations.SetColumnSpan(Me.textVariationDescription, 1)
            Me.layoutManagerformaVariations.SetRowSpan(Me.textVariationDescription, 1)
            Me.textVariationDescription.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textVariationDescription.MinimumSize = New System.Drawing.Size(576, 66)
            Me.textVariationDescription.Size = New System.Drawing.Size(576, 66)
            Me.textVariationDescription.Dock = System.Windows.Forms.DockStyle.Fill
            '
            'label1VariationQuantity
            '
            Me.label1VariationQuantity.Location = New System.Drawing.Point(0, 0)
            Me.label1VariationQuantity.Name = "label1VariationQuantity"
            Me.label1VariationQuantity.TabIndex = 1
            Me.label1VariationQuantity.Tag = "labelVariationQuantity"
            Me.label1VariationQuantity.Text = "Variation Quantity:"
            Me.label1VariationQuantity.StyleSetName = "FieldUltraLabel"
            Me.label1VariationQuantity.AutoSize = True
            Me.label1VariationQuantity.Anchor = System.Windows.Forms.AnchorStyles.Left
            Me.label1VariationQuantity.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1VariationQuantity.Appearance.ForeColor = Color.Black
            Me.label1VariationQuantity.BackColor = Color.Transparent
            Me.layoutManagerformaVariations.Controls.Add(Me.label1VariationQuantity, 0, 3)
            Me.layoutManagerformaVariations.SetColumnSpan(Me.label1VariationQuantity, 1)
            Me.layoutManagerformaVariations.SetRowSpan(Me.label1VariationQuantity, 1)
            Me.label1VariationQuantity.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1VariationQuantity.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1VariationQuantity.Size = New System.Drawing.Size(133, 23)
            '
            'textVariationQuantity
            '
            Me.textVariationQuantity.Location = New System.Drawing.Point(0, 0)
            Me.textVariationQuantity.Name = "textVariationQuantity"
            Me.textVariationQuantity.Tag = "VariationQuantity"
            Me.textVariationQuantity.TabIndex = 0
            Me.textVariationQuantity.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.textVariationQuantity.MouseEnter, AddressOf mouseEnter_Text
            Me.textVariationQuantity.ReadOnly = False
            Me.textVariationQuantity.PromptChar = " "c
            AddHandler Me.textVariationQuantity.Enter, AddressOf numericEditor_Enter

            Me.textVariationQuantity.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaVariations, "VariationQuantity"))
            Me.textVariationQuantity.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
            Me.textVariationQuantity.MaskInput = "{LOC}-nnnnn"
            Me.layoutManagerformaVariations.Controls.Add(Me.textVariationQuantity, 1, 3)
            Me.layoutManagerformaVariations.SetColumnSpan(Me.textVariationQuantity, 1)
            Me.layoutManagerformaVariations.SetRowSpan(Me.textVariationQuantity, 1)
            Me.textVariationQuantity.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textVariationQuantity.MinimumSize = New System.Drawing.Size(51, 22)
            Me.textVariationQuantity.Size = New System.Drawing.Size(51, 22)
            '
            'label1ChargeTypeID
            '
            Me.label1ChargeTypeID.Location = New System.Drawing.Point(0, 0)
            Me.label1ChargeTypeID.Name = "label1ChargeTypeID"
            Me.label1ChargeTypeID.TabIndex = 1
            Me.label1ChargeTypeID.Tag = "labelChargeTypeID"
            Me.label1ChargeTypeID.Text = "Charge Type ID:"
            Me.label1ChargeTypeID.StyleSetName = "FieldUltraLabel"
            Me.label1ChargeTypeID.AutoSize = True
            Me.label1ChargeTypeID.Anchor = System.Windows.Forms.AnchorStyles.Left
            Me.label1ChargeTypeID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1ChargeTypeID.Appearance.ForeColor = Color.Black
            Me.label1ChargeTypeID.BackColor = Color.Transparent
            Me.layoutManagerformaVariations.Controls.Add(Me.label1ChargeTypeID, 0, 4)
            Me.layoutManagerformaVariations.SetColumnSpan(Me.label1ChargeTypeID, 1)
            Me.layoutManagerformaVariations.SetRowSpan(Me.label1ChargeTypeID, 1)
            Me.label1ChargeTypeID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1ChargeTypeID.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1ChargeTypeID.Size = New System.Drawing.Size(115, 23)
            '
            'textChargeTypeID
            '
            Me.textChargeTypeID.Location = New System.Drawing.Point(0, 0)
            Me.textChargeTypeID.Name = "textChargeTypeID"
            Me.textChargeTypeID.Tag = "ChargeTypeID"
            Me.textChargeTypeID.TabIndex = 0
            Me.textChargeTypeID.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.textChargeTypeID.MouseEnter, AddressOf mouseEnter_Text
            Me.textChargeTypeID.ReadOnly = False
            Me.textChargeTypeID.PromptChar = " "c
            AddHandler Me.textChargeTypeID.Enter, AddressOf numericEditor_Enter

            Me.textChargeTypeID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaVariations, "ChargeTypeID"))
            Me.textChargeTypeID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
            Me.textChargeTypeID.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
            Me.textChargeTypeID.MinValue = New Decimal(New Integer() {-1, -1, -1, Integer.MinValue})
            Me.textChargeTypeID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            editorButton1 = New Infragistics.Win.UltraWinEditors.EditorButton
            editorButton1.Key = "editorButtonaChargeTypeChargeTypeID"
            editorButton1.Tag = "editorButtonaChargeTypeChargeTypeID"
            editorButton1.Text = "..."
            Me.textChargeTypeID.ButtonsRight.Add(editorButton1)
            AddHandler Me.textChargeTypeID.EditorButtonClick, AddressOf Me.CallPromptaChargeTypeChargeTypeID
            Me.layoutManagerformaVariations.Controls.Add(Me.textChargeTypeID, 1, 4)
            Me.layoutManagerformaVariations.SetColumnSpan(Me.textChargeTypeID, 1)
            Me.layoutManagerformaVariations.SetRowSpan(Me.textChargeTypeID, 1)
            Me.textChargeTypeID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textChargeTypeID.MinimumSize = New System.Drawing.Size(119, 22)
            Me.textChargeTypeID.Size = New System.Drawing.Size(119, 22)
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
            Me.label1JobID.Appearance.ForeColor = Color.Black
            Me.label1JobID.BackColor = Color.Transparent
            Me.layoutManagerformaVariations.Controls.Add(Me.label1JobID, 0, 5)
            Me.layoutManagerformaVariations.SetColumnSpan(Me.label1JobID, 1)
            Me.layoutManagerformaVariations.SetRowSpan(Me.label1JobID, 1)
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
            AddHandler Me.textJobID.MouseEnter, AddressOf mouseEnter_Text
            Me.textJobID.ReadOnly = False
            Me.textJobID.PromptChar = " "c
            AddHandler Me.textJobID.Enter, AddressOf numericEditor_Enter

            Me.textJobID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaVariations, "JobID"))
            Me.textJobID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
            Me.textJobID.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
            Me.textJobID.MinValue = New Decimal(New Integer() {-1, -1, -1, Integer.MinValue})
            Me.textJobID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            editorButton2 = New Infragistics.Win.UltraWinEditors.EditorButton
            editorButton2.Key = "editorButtonaJobsJobID"
            editorButton2.Tag = "editorButtonaJobsJobID"
            editorButton2.Text = "..."
            Me.textJobID.ButtonsRight.Add(editorButton2)
            AddHandler Me.textJobID.EditorButtonClick, AddressOf Me.CallPromptaJobsJobID
            Me.layoutManagerformaVariations.Controls.Add(Me.textJobID, 1, 5)
            Me.layoutManagerformaVariations.SetColumnSpan(Me.textJobID, 1)
            Me.layoutManagerformaVariations.SetRowSpan(Me.textJobID, 1)
            Me.textJobID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textJobID.MinimumSize = New System.Drawing.Size(119, 22)
            Me.textJobID.Size = New System.Drawing.Size(119, 22)
            '
            'label1VariationName
            '
            Me.label1VariationName.Location = New System.Drawing.Point(0, 0)
            Me.label1VariationName.Name = "label1VariationName"
            Me.label1VariationName.TabIndex = 1
            Me.label1VariationName.Tag = "labelVariationName"
            Me.label1VariationName.Text = "Variation Name:"
            Me.label1VariationName.StyleSetName = "FieldUltraLabel"
            Me.label1VariationName.AutoSize = True
            Me.label1VariationName.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
            Me.label1VariationName.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1VariationName.Appearance.ForeColor = Color.Black
            Me.label1VariationName.BackColor = Color.Transparent
            Me.layoutManagerformaVariations.Controls.Add(Me.label1VariationName, 0, 6)
            Me.layoutManagerformaVariations.SetColumnSpan(Me.label1VariationName, 1)
            Me.layoutManagerformaVariations.SetRowSpan(Me.label1VariationName, 1)
            Me.label1VariationName.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1VariationName.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1VariationName.Size = New System.Drawing.Size(115, 23)
            '
            'textVariationName
            '
            Me.textVariationName.Location = New System.Drawing.Point(0, 0)
            Me.textVariationName.Name = "textVariationName"
            Me.textVariationName.Tag = "VariationName"
            Me.textVariationName.TabIndex = 0
            Me.textVariationName.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.textVariationName.MouseEnter, AddressOf mouseEnter_Text
            Me.textVariationName.ReadOnly = False

            Me.textVariationName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaVariations, "VariationName"))
            Me.textVariationName.Multiline = True
            Me.textVariationName.MaxLength = 250
            Me.layoutManagerformaVariations.Controls.Add(Me.textVariationName, 1, 6)
            Me.layoutManagerformaVariations.SetColumnSpan(Me.textVariationName, 1)
            Me.layoutManagerformaVariations.SetRowSpan(Me.textVariationName, 1)
            Me.textVariationName.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textVariationName.MinimumSize = New System.Drawing.Size(576, 66)
            Me.textVariationName.Size = New System.Drawing.Size(576, 66)
            Me.textVariationName.Dock = System.Windows.Forms.DockStyle.Fill
            '
            'aVariationsFormUserControl
            '
            Me.Controls.Add(Me.layoutManagerformaVariations)
            '
            ' SetNullItem
            '
            Me.SetNullItem.Index = 0
            Me.SetNullItem.Text = "Set Null"
            AddHandler Me.SetNullItem.Click, AddressOf Me.SetNullItem_Click
            '
            ' contextMenu1
            '
            AddHandler contextMenu1.Popup, AddressOf Me.contextMenu1_Popup
            Me.contextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {SetNullItem})
            '
            ' errorProvider1
            '
            Me.errorProvider1.DataSource = Me.bindingSourceaVariations
            '
            ' errorProviderValidator1
            '
            Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1

            Me.Name = "aVariationsFormUserControl"
            Me.Text = "aVariations"
            Me.AutoSize = True
            Me.AutoScroll = True
            AddHandler Me.Load, AddressOf Me.aVariationsFormUserControl_Load

            Me.layoutManagerformaVariations.ResumeLayout(False)
            Me.layoutManagerformaVariations.PerformLayout()

            CType(Me.bindingSourceaVariations, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textVariationNumber, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textVariationDescription, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textVariationQuantity, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textChargeTypeID, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textJobID, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textVariationName, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.dsaVariationsDataSet1, System.ComponentModel.ISupportInitialize).EndInit()

            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub

#Region "DeklaritGeneratedCode_UserControlList"
        Protected WithEvents label1VariationNumber As UltraLabel
        Protected WithEvents textVariationNumber As UltraNumericEditor
        Protected WithEvents label1VariationDate As UltraLabel
        Protected WithEvents datePickerVariationDate As UltraDateTimeEditor
        Protected WithEvents label1VariationDescription As UltraLabel
        Protected WithEvents textVariationDescription As UltraTextEditor
        Protected WithEvents label1VariationQuantity As UltraLabel
        Protected WithEvents textVariationQuantity As UltraNumericEditor
        Protected WithEvents label1ChargeTypeID As UltraLabel
        Protected WithEvents textChargeTypeID As UltraNumericEditor
        Protected WithEvents label1JobID As UltraLabel
        Protected WithEvents textJobID As UltraNumericEditor
        Protected WithEvents label1VariationName As UltraLabel
        Protected WithEvents textVariationName As UltraTextEditor
#End Region

    End Class
End Namespace
