Namespace SmartParts
    Partial Public Class aJobPartsFormUserControl
        Inherits System.Windows.Forms.UserControl

#Region "Auto-generated Code"

        Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
        Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
        Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
        Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
        Private WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator
        Private bindingSourceaJobParts As BindingSource
        Protected layoutManagerformaJobParts As System.Windows.Forms.TableLayoutPanel
        Protected WithEvents label1PartID As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textPartID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Protected WithEvents label1JobID As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textJobID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Protected WithEvents label1JobPartHeatNumber As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textJobPartHeatNumber As Infragistics.Win.UltraWinEditors.UltraTextEditor
        Protected WithEvents label1JobPartHeatCertificate As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textJobPartHeatCertificate As Infragistics.Win.UltraWinEditors.UltraTextEditor
        Protected WithEvents label1JobPartCertificateIndex As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textJobPartCertificateIndex As Infragistics.Win.UltraWinEditors.UltraTextEditor
        Protected WithEvents label1JobPartBatchNumber As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textJobPartBatchNumber As Infragistics.Win.UltraWinEditors.UltraTextEditor
        Protected WithEvents label1JobPartIsReceived As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents checkJobPartIsReceived As Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Protected WithEvents label1JobPartIsCancelled As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents checkJobPartIsCancelled As Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Protected WithEvents label1JobPartDispatchNumber As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textJobPartDispatchNumber As Infragistics.Win.UltraWinEditors.UltraTextEditor
        Protected WithEvents label1JobPartIsStore As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents checkJobPartIsStore As Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Protected WithEvents label1JobPartWeld1 As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textJobPartWeld1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Protected WithEvents label1JobPartWeld2 As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textJobPartWeld2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Protected WithEvents label1JobPartWeld3 As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textJobPartWeld3 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Protected WithEvents label1JobPartWeld4 As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textJobPartWeld4 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Protected WithEvents label1JobPartWeld5 As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textJobPartWeld5 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Protected WithEvents label1JobPartIsOrdered As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents checkJobPartIsOrdered As Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Protected WithEvents label1JobPartIsInvoiced As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents checkJobPartIsInvoiced As Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Protected WithEvents label1JobPartLength As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textJobPartLength As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Protected WithEvents label1JobPartIsClientSupplied As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents checkJobPartIsClientSupplied As Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Protected WithEvents label1JobPartSpoolID As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textJobPartSpoolID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Protected WithEvents label1JobPartOrderID As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textJobPartOrderID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Protected WithEvents label1JobPartInvoiceID As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textJobPartInvoiceID As Infragistics.Win.UltraWinEditors.UltraNumericEditor

        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        Private components As System.ComponentModel.IContainer = Nothing

        <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container()
            Dim editorButtonaPartsPartID As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
            Dim editorButtonaJobsJobID As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aJobPartsFormUserControl))
            Me.contextMenu1 = New System.Windows.Forms.ContextMenu()
            Me.SetNullItem = New System.Windows.Forms.MenuItem()
            Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
            Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
            Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)
            Me.bindingSourceaJobParts = New System.Windows.Forms.BindingSource(Me.components)
            CType(Me.bindingSourceaJobParts, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.layoutManagerformaJobParts = New System.Windows.Forms.TableLayoutPanel()
            Me.layoutManagerformaJobParts.SuspendLayout()
            Me.layoutManagerformaJobParts.AutoSize = True
            Me.layoutManagerformaJobParts.Dock = System.Windows.Forms.DockStyle.Fill
            Me.layoutManagerformaJobParts.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
            Me.layoutManagerformaJobParts.AutoScroll = False
            Me.layoutManagerformaJobParts.Location = New System.Drawing.Point(0, 0)
            Me.layoutManagerformaJobParts.Size = New System.Drawing.Size(0, 0)
            Me.layoutManagerformaJobParts.ColumnCount = 2
            Me.layoutManagerformaJobParts.RowCount = 23
            Me.layoutManagerformaJobParts.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
            Me.layoutManagerformaJobParts.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
            Me.layoutManagerformaJobParts.RowStyles.Add(New System.Windows.Forms.RowStyle())
            Me.layoutManagerformaJobParts.RowStyles.Add(New System.Windows.Forms.RowStyle())
            Me.layoutManagerformaJobParts.RowStyles.Add(New System.Windows.Forms.RowStyle())
            Me.layoutManagerformaJobParts.RowStyles.Add(New System.Windows.Forms.RowStyle())
            Me.layoutManagerformaJobParts.RowStyles.Add(New System.Windows.Forms.RowStyle())
            Me.layoutManagerformaJobParts.RowStyles.Add(New System.Windows.Forms.RowStyle())
            Me.layoutManagerformaJobParts.RowStyles.Add(New System.Windows.Forms.RowStyle())
            Me.layoutManagerformaJobParts.RowStyles.Add(New System.Windows.Forms.RowStyle())
            Me.layoutManagerformaJobParts.RowStyles.Add(New System.Windows.Forms.RowStyle())
            Me.layoutManagerformaJobParts.RowStyles.Add(New System.Windows.Forms.RowStyle())
            Me.layoutManagerformaJobParts.RowStyles.Add(New System.Windows.Forms.RowStyle())
            Me.layoutManagerformaJobParts.RowStyles.Add(New System.Windows.Forms.RowStyle())
            Me.layoutManagerformaJobParts.RowStyles.Add(New System.Windows.Forms.RowStyle())
            Me.layoutManagerformaJobParts.RowStyles.Add(New System.Windows.Forms.RowStyle())
            Me.layoutManagerformaJobParts.RowStyles.Add(New System.Windows.Forms.RowStyle())
            Me.layoutManagerformaJobParts.RowStyles.Add(New System.Windows.Forms.RowStyle())
            Me.layoutManagerformaJobParts.RowStyles.Add(New System.Windows.Forms.RowStyle())
            Me.layoutManagerformaJobParts.RowStyles.Add(New System.Windows.Forms.RowStyle())
            Me.layoutManagerformaJobParts.RowStyles.Add(New System.Windows.Forms.RowStyle())
            Me.layoutManagerformaJobParts.RowStyles.Add(New System.Windows.Forms.RowStyle())
            Me.layoutManagerformaJobParts.RowStyles.Add(New System.Windows.Forms.RowStyle())
            Me.layoutManagerformaJobParts.RowStyles.Add(New System.Windows.Forms.RowStyle())
            Me.layoutManagerformaJobParts.RowStyles.Add(New System.Windows.Forms.RowStyle())
            Me.label1PartID = New Infragistics.Win.Misc.UltraLabel()
            Me.textPartID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
            Me.label1JobID = New Infragistics.Win.Misc.UltraLabel()
            Me.textJobID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
            Me.label1JobPartHeatNumber = New Infragistics.Win.Misc.UltraLabel()
            Me.textJobPartHeatNumber = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
            Me.label1JobPartHeatCertificate = New Infragistics.Win.Misc.UltraLabel()
            Me.textJobPartHeatCertificate = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
            Me.label1JobPartCertificateIndex = New Infragistics.Win.Misc.UltraLabel()
            Me.textJobPartCertificateIndex = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
            Me.label1JobPartBatchNumber = New Infragistics.Win.Misc.UltraLabel()
            Me.textJobPartBatchNumber = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
            Me.label1JobPartIsReceived = New Infragistics.Win.Misc.UltraLabel()
            Me.checkJobPartIsReceived = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
            Me.label1JobPartIsCancelled = New Infragistics.Win.Misc.UltraLabel()
            Me.checkJobPartIsCancelled = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
            Me.label1JobPartDispatchNumber = New Infragistics.Win.Misc.UltraLabel()
            Me.textJobPartDispatchNumber = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
            Me.label1JobPartIsStore = New Infragistics.Win.Misc.UltraLabel()
            Me.checkJobPartIsStore = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
            Me.label1JobPartWeld1 = New Infragistics.Win.Misc.UltraLabel()
            Me.textJobPartWeld1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
            Me.label1JobPartWeld2 = New Infragistics.Win.Misc.UltraLabel()
            Me.textJobPartWeld2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
            Me.label1JobPartWeld3 = New Infragistics.Win.Misc.UltraLabel()
            Me.textJobPartWeld3 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
            Me.label1JobPartWeld4 = New Infragistics.Win.Misc.UltraLabel()
            Me.textJobPartWeld4 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
            Me.label1JobPartWeld5 = New Infragistics.Win.Misc.UltraLabel()
            Me.textJobPartWeld5 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
            Me.label1JobPartIsOrdered = New Infragistics.Win.Misc.UltraLabel()
            Me.checkJobPartIsOrdered = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
            Me.label1JobPartIsInvoiced = New Infragistics.Win.Misc.UltraLabel()
            Me.checkJobPartIsInvoiced = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
            Me.label1JobPartLength = New Infragistics.Win.Misc.UltraLabel()
            Me.textJobPartLength = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
            Me.label1JobPartIsClientSupplied = New Infragistics.Win.Misc.UltraLabel()
            Me.checkJobPartIsClientSupplied = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
            Me.label1JobPartSpoolID = New Infragistics.Win.Misc.UltraLabel()
            Me.textJobPartSpoolID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
            Me.label1JobPartOrderID = New Infragistics.Win.Misc.UltraLabel()
            Me.textJobPartOrderID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
            Me.label1JobPartInvoiceID = New Infragistics.Win.Misc.UltraLabel()
            Me.textJobPartInvoiceID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
            CType(Me.textPartID, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textJobID, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textJobPartHeatNumber, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textJobPartHeatCertificate, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textJobPartCertificateIndex, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textJobPartBatchNumber, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textJobPartDispatchNumber, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textJobPartWeld1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textJobPartWeld2, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textJobPartWeld3, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textJobPartWeld4, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textJobPartWeld5, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textJobPartLength, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textJobPartSpoolID, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textJobPartOrderID, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textJobPartInvoiceID, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.dsaJobPartsDataSet1 = New ValtatiaGeneric.aJobPartsDataSet()
            CType(Me.dsaJobPartsDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'dsaJobPartsDataSet1
            '
            Me.dsaJobPartsDataSet1.DataSetName = "dsaJobParts"
            Me.dsaJobPartsDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")
            '
            'bindingSourceaJobParts
            '
            Me.bindingSourceaJobParts.DataSource = Me.dsaJobPartsDataSet1
            Me.bindingSourceaJobParts.DataMember = "aJobParts"
            CType(Me.bindingSourceaJobParts, System.ComponentModel.ISupportInitialize).BeginInit()
            '
            'label1PartID
            '
            Me.label1PartID.Location = New System.Drawing.Point(0, 0)
            Me.label1PartID.Name = "label1PartID"
            Me.label1PartID.TabIndex = 1
            Me.label1PartID.Tag = "labelPartID"
            Me.label1PartID.Text = "Part ID:"
            Me.label1PartID.StyleSetName = "FieldUltraLabel"
            Me.label1PartID.AutoSize = True
            Me.label1PartID.Anchor = AnchorStyles.Left
            Me.label1PartID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1PartID.Appearance.ForeColor = Color.Black
            Me.label1PartID.BackColor = Color.Transparent
            Me.layoutManagerformaJobParts.Controls.Add(Me.label1PartID, 0, 0)
            Me.layoutManagerformaJobParts.SetColumnSpan(Me.label1PartID, 1)
            Me.layoutManagerformaJobParts.SetRowSpan(Me.label1PartID, 1)
            Me.label1PartID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1PartID.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1PartID.Size = New System.Drawing.Size(64, 23)
            '
            'textPartID
            '
            Me.textPartID.Location = New System.Drawing.Point(0, 0)
            Me.textPartID.Name = "textPartID"
            Me.textPartID.Tag = "PartID"
            Me.textPartID.TabIndex = 0
            Me.textPartID.Anchor = AnchorStyles.Left
            AddHandler Me.textPartID.MouseEnter, AddressOf Me.mouseEnter_Text
            Me.textPartID.ReadOnly = False
            Me.textPartID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            AddHandler Me.textPartID.Enter, AddressOf Me.numericEditor_Enter
            Me.textPartID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaJobParts, "PartID"))
            Me.textPartID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
            Me.textPartID.MaxValue = Decimal.MaxValue
            Me.textPartID.MinValue = Decimal.MinValue
            Me.textPartID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            editorButtonaPartsPartID.Key = "editorButtonaPartsPartID"
            editorButtonaPartsPartID.Tag = "editorButtonaPartsPartID"
            editorButtonaPartsPartID.Text = "..."
            Me.textPartID.ButtonsRight.Add(editorButtonaPartsPartID)
            AddHandler Me.textPartID.EditorButtonClick, AddressOf Me.CallPromptaPartsPartID
            Me.layoutManagerformaJobParts.Controls.Add(Me.textPartID, 1, 0)
            Me.layoutManagerformaJobParts.SetColumnSpan(Me.textPartID, 1)
            Me.layoutManagerformaJobParts.SetRowSpan(Me.textPartID, 1)
            Me.textPartID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textPartID.MinimumSize = New System.Drawing.Size(119, 22)
            Me.textPartID.Size = New System.Drawing.Size(119, 22)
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
            Me.label1JobID.Anchor = AnchorStyles.Left
            Me.label1JobID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1JobID.Appearance.ForeColor = Color.Black
            Me.label1JobID.BackColor = Color.Transparent
            Me.layoutManagerformaJobParts.Controls.Add(Me.label1JobID, 0, 1)
            Me.layoutManagerformaJobParts.SetColumnSpan(Me.label1JobID, 1)
            Me.layoutManagerformaJobParts.SetRowSpan(Me.label1JobID, 1)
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
            Me.textJobID.Anchor = AnchorStyles.Left
            AddHandler Me.textJobID.MouseEnter, AddressOf Me.mouseEnter_Text
            Me.textJobID.ReadOnly = False
            Me.textJobID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            AddHandler Me.textJobID.Enter, AddressOf Me.numericEditor_Enter
            Me.textJobID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaJobParts, "JobID"))
            Me.textJobID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
            Me.textJobID.MaxValue = Decimal.MaxValue
            Me.textJobID.MinValue = Decimal.MinValue
            Me.textJobID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            editorButtonaJobsJobID.Key = "editorButtonaJobsJobID"
            editorButtonaJobsJobID.Tag = "editorButtonaJobsJobID"
            editorButtonaJobsJobID.Text = "..."
            Me.textJobID.ButtonsRight.Add(editorButtonaJobsJobID)
            AddHandler Me.textJobID.EditorButtonClick, AddressOf Me.CallPromptaJobsJobID
            Me.layoutManagerformaJobParts.Controls.Add(Me.textJobID, 1, 1)
            Me.layoutManagerformaJobParts.SetColumnSpan(Me.textJobID, 1)
            Me.layoutManagerformaJobParts.SetRowSpan(Me.textJobID, 1)
            Me.textJobID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textJobID.MinimumSize = New System.Drawing.Size(119, 22)
            Me.textJobID.Size = New System.Drawing.Size(119, 22)
            '
            'label1JobPartHeatNumber
            '
            Me.label1JobPartHeatNumber.Location = New System.Drawing.Point(0, 0)
            Me.label1JobPartHeatNumber.Name = "label1JobPartHeatNumber"
            Me.label1JobPartHeatNumber.TabIndex = 1
            Me.label1JobPartHeatNumber.Tag = "labelJobPartHeatNumber"
            Me.label1JobPartHeatNumber.Text = "Job Part Heat Number:"
            Me.label1JobPartHeatNumber.StyleSetName = "FieldUltraLabel"
            Me.label1JobPartHeatNumber.AutoSize = True
            Me.label1JobPartHeatNumber.Anchor = AnchorStyles.Top Or AnchorStyles.Left
            Me.label1JobPartHeatNumber.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1JobPartHeatNumber.Appearance.ForeColor = Color.Black
            Me.label1JobPartHeatNumber.BackColor = Color.Transparent
            Me.layoutManagerformaJobParts.Controls.Add(Me.label1JobPartHeatNumber, 0, 2)
            Me.layoutManagerformaJobParts.SetColumnSpan(Me.label1JobPartHeatNumber, 1)
            Me.layoutManagerformaJobParts.SetRowSpan(Me.label1JobPartHeatNumber, 1)
            Me.label1JobPartHeatNumber.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1JobPartHeatNumber.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1JobPartHeatNumber.Size = New System.Drawing.Size(157, 23)
            '
            'textJobPartHeatNumber
            '
            Me.textJobPartHeatNumber.Location = New System.Drawing.Point(0, 0)
            Me.textJobPartHeatNumber.Name = "textJobPartHeatNumber"
            Me.textJobPartHeatNumber.Tag = "JobPartHeatNumber"
            Me.textJobPartHeatNumber.TabIndex = 0
            Me.textJobPartHeatNumber.Anchor = AnchorStyles.Left
            AddHandler Me.textJobPartHeatNumber.MouseEnter, AddressOf Me.mouseEnter_Text
            Me.textJobPartHeatNumber.ReadOnly = False
            Me.textJobPartHeatNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaJobParts, "JobPartHeatNumber"))
            Me.textJobPartHeatNumber.Multiline = True
            Me.textJobPartHeatNumber.MaxLength = 250
            Me.layoutManagerformaJobParts.Controls.Add(Me.textJobPartHeatNumber, 1, 2)
            Me.layoutManagerformaJobParts.SetColumnSpan(Me.textJobPartHeatNumber, 1)
            Me.layoutManagerformaJobParts.SetRowSpan(Me.textJobPartHeatNumber, 1)
            Me.textJobPartHeatNumber.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textJobPartHeatNumber.MinimumSize = New System.Drawing.Size(576, 66)
            Me.textJobPartHeatNumber.Size = New System.Drawing.Size(576, 66)
            Me.textJobPartHeatNumber.Dock = System.Windows.Forms.DockStyle.Fill
            '
            'label1JobPartHeatCertificate
            '
            Me.label1JobPartHeatCertificate.Location = New System.Drawing.Point(0, 0)
            Me.label1JobPartHeatCertificate.Name = "label1JobPartHeatCertificate"
            Me.label1JobPartHeatCertificate.TabIndex = 1
            Me.label1JobPartHeatCertificate.Tag = "labelJobPartHeatCertificate"
            Me.label1JobPartHeatCertificate.Text = "Job Part Heat Certificate:"
            Me.label1JobPartHeatCertificate.StyleSetName = "FieldUltraLabel"
            Me.label1JobPartHeatCertificate.AutoSize = True
            Me.label1JobPartHeatCertificate.Anchor = AnchorStyles.Top Or AnchorStyles.Left
            Me.label1JobPartHeatCertificate.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1JobPartHeatCertificate.Appearance.ForeColor = Color.Black
            Me.label1JobPartHeatCertificate.BackColor = Color.Transparent
            Me.layoutManagerformaJobParts.Controls.Add(Me.label1JobPartHeatCertificate, 0, 3)
            Me.layoutManagerformaJobParts.SetColumnSpan(Me.label1JobPartHeatCertificate, 1)
            Me.layoutManagerformaJobParts.SetRowSpan(Me.label1JobPartHeatCertificate, 1)
            Me.label1JobPartHeatCertificate.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1JobPartHeatCertificate.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1JobPartHeatCertificate.Size = New System.Drawing.Size(171, 23)
            '
            'textJobPartHeatCertificate
            '
            Me.textJobPartHeatCertificate.Location = New System.Drawing.Point(0, 0)
            Me.textJobPartHeatCertificate.Name = "textJobPartHeatCertificate"
            Me.textJobPartHeatCertificate.Tag = "JobPartHeatCertificate"
            Me.textJobPartHeatCertificate.TabIndex = 0
            Me.textJobPartHeatCertificate.Anchor = AnchorStyles.Left
            AddHandler Me.textJobPartHeatCertificate.MouseEnter, AddressOf Me.mouseEnter_Text
            Me.textJobPartHeatCertificate.ReadOnly = False
            Me.textJobPartHeatCertificate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaJobParts, "JobPartHeatCertificate"))
            Me.textJobPartHeatCertificate.Multiline = True
            Me.textJobPartHeatCertificate.MaxLength = 250
            Me.layoutManagerformaJobParts.Controls.Add(Me.textJobPartHeatCertificate, 1, 3)
            Me.layoutManagerformaJobParts.SetColumnSpan(Me.textJobPartHeatCertificate, 1)
            Me.layoutManagerformaJobParts.SetRowSpan(Me.textJobPartHeatCertificate, 1)
            Me.textJobPartHeatCertificate.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textJobPartHeatCertificate.MinimumSize = New System.Drawing.Size(576, 66)
            Me.textJobPartHeatCertificate.Size = New System.Drawing.Size(576, 66)
            Me.textJobPartHeatCertificate.Dock = System.Windows.Forms.DockStyle.Fill
            '
            'label1JobPartCertificateIndex
            '
            Me.label1JobPartCertificateIndex.Location = New System.Drawing.Point(0, 0)
            Me.label1JobPartCertificateIndex.Name = "label1JobPartCertificateIndex"
            Me.label1JobPartCertificateIndex.TabIndex = 1
            Me.label1JobPartCertificateIndex.Tag = "labelJobPartCertificateIndex"
            Me.label1JobPartCertificateIndex.Text = "Job Part Certificate Index:"
            Me.label1JobPartCertificateIndex.StyleSetName = "FieldUltraLabel"
            Me.label1JobPartCertificateIndex.AutoSize = True
            Me.label1JobPartCertificateIndex.Anchor = AnchorStyles.Top Or AnchorStyles.Left
            Me.label1JobPartCertificateIndex.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1JobPartCertificateIndex.Appearance.ForeColor = Color.Black
            Me.label1JobPartCertificateIndex.BackColor = Color.Transparent
            Me.layoutManagerformaJobParts.Controls.Add(Me.label1JobPartCertificateIndex, 0, 4)
            Me.layoutManagerformaJobParts.SetColumnSpan(Me.label1JobPartCertificateIndex, 1)
            Me.layoutManagerformaJobParts.SetRowSpan(Me.label1JobPartCertificateIndex, 1)
            Me.label1JobPartCertificateIndex.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1JobPartCertificateIndex.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1JobPartCertificateIndex.Size = New System.Drawing.Size(179, 23)
            '
            'textJobPartCertificateIndex
            '
            Me.textJobPartCertificateIndex.Location = New System.Drawing.Point(0, 0)
            Me.textJobPartCertificateIndex.Name = "textJobPartCertificateIndex"
            Me.textJobPartCertificateIndex.Tag = "JobPartCertificateIndex"
            Me.textJobPartCertificateIndex.TabIndex = 0
            Me.textJobPartCertificateIndex.Anchor = AnchorStyles.Left
            AddHandler Me.textJobPartCertificateIndex.MouseEnter, AddressOf Me.mouseEnter_Text
            Me.textJobPartCertificateIndex.ReadOnly = False
            Me.textJobPartCertificateIndex.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaJobParts, "JobPartCertificateIndex"))
            Me.textJobPartCertificateIndex.Multiline = True
            Me.textJobPartCertificateIndex.MaxLength = 250
            Me.layoutManagerformaJobParts.Controls.Add(Me.textJobPartCertificateIndex, 1, 4)
            Me.layoutManagerformaJobParts.SetColumnSpan(Me.textJobPartCertificateIndex, 1)
            Me.layoutManagerformaJobParts.SetRowSpan(Me.textJobPartCertificateIndex, 1)
            Me.textJobPartCertificateIndex.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textJobPartCertificateIndex.MinimumSize = New System.Drawing.Size(576, 66)
            Me.textJobPartCertificateIndex.Size = New System.Drawing.Size(576, 66)
            Me.textJobPartCertificateIndex.Dock = System.Windows.Forms.DockStyle.Fill
            '
            'label1JobPartBatchNumber
            '
            Me.label1JobPartBatchNumber.Location = New System.Drawing.Point(0, 0)
            Me.label1JobPartBatchNumber.Name = "label1JobPartBatchNumber"
            Me.label1JobPartBatchNumber.TabIndex = 1
            Me.label1JobPartBatchNumber.Tag = "labelJobPartBatchNumber"
            Me.label1JobPartBatchNumber.Text = "Job Part Batch Number:"
            Me.label1JobPartBatchNumber.StyleSetName = "FieldUltraLabel"
            Me.label1JobPartBatchNumber.AutoSize = True
            Me.label1JobPartBatchNumber.Anchor = AnchorStyles.Top Or AnchorStyles.Left
            Me.label1JobPartBatchNumber.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1JobPartBatchNumber.Appearance.ForeColor = Color.Black
            Me.label1JobPartBatchNumber.BackColor = Color.Transparent
            Me.layoutManagerformaJobParts.Controls.Add(Me.label1JobPartBatchNumber, 0, 5)
            Me.layoutManagerformaJobParts.SetColumnSpan(Me.label1JobPartBatchNumber, 1)
            Me.layoutManagerformaJobParts.SetRowSpan(Me.label1JobPartBatchNumber, 1)
            Me.label1JobPartBatchNumber.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1JobPartBatchNumber.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1JobPartBatchNumber.Size = New System.Drawing.Size(163, 23)
            '
            'textJobPartBatchNumber
            '
            Me.textJobPartBatchNumber.Location = New System.Drawing.Point(0, 0)
            Me.textJobPartBatchNumber.Name = "textJobPartBatchNumber"
            Me.textJobPartBatchNumber.Tag = "JobPartBatchNumber"
            Me.textJobPartBatchNumber.TabIndex = 0
            Me.textJobPartBatchNumber.Anchor = AnchorStyles.Left
            AddHandler Me.textJobPartBatchNumber.MouseEnter, AddressOf Me.mouseEnter_Text
            Me.textJobPartBatchNumber.ReadOnly = False
            Me.textJobPartBatchNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaJobParts, "JobPartBatchNumber"))
            Me.textJobPartBatchNumber.Multiline = True
            Me.textJobPartBatchNumber.MaxLength = 250
            Me.layoutManagerformaJobParts.Controls.Add(Me.textJobPartBatchNumber, 1, 5)
            Me.layoutManagerformaJobParts.SetColumnSpan(Me.textJobPartBatchNumber, 1)
            Me.layoutManagerformaJobParts.SetRowSpan(Me.textJobPartBatchNumber, 1)
            Me.textJobPartBatchNumber.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textJobPartBatchNumber.MinimumSize = New System.Drawing.Size(576, 66)
            Me.textJobPartBatchNumber.Size = New System.Drawing.Size(576, 66)
            Me.textJobPartBatchNumber.Dock = System.Windows.Forms.DockStyle.Fill
            '
            'label1JobPartIsReceived
            '
            Me.label1JobPartIsReceived.Location = New System.Drawing.Point(0, 0)
            Me.label1JobPartIsReceived.Name = "label1JobPartIsReceived"
            Me.label1JobPartIsReceived.TabIndex = 1
            Me.label1JobPartIsReceived.Tag = "labelJobPartIsReceived"
            Me.label1JobPartIsReceived.Text = "Job Part Is Received:"
            Me.label1JobPartIsReceived.StyleSetName = "FieldUltraLabel"
            Me.label1JobPartIsReceived.AutoSize = True
            Me.label1JobPartIsReceived.Anchor = AnchorStyles.Left
            Me.label1JobPartIsReceived.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1JobPartIsReceived.Appearance.ForeColor = Color.Black
            Me.label1JobPartIsReceived.BackColor = Color.Transparent
            Me.layoutManagerformaJobParts.Controls.Add(Me.label1JobPartIsReceived, 0, 6)
            Me.layoutManagerformaJobParts.SetColumnSpan(Me.label1JobPartIsReceived, 1)
            Me.layoutManagerformaJobParts.SetRowSpan(Me.label1JobPartIsReceived, 1)
            Me.label1JobPartIsReceived.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1JobPartIsReceived.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1JobPartIsReceived.Size = New System.Drawing.Size(146, 23)
            '
            'checkJobPartIsReceived
            '
            Me.checkJobPartIsReceived.Location = New System.Drawing.Point(0, 0)
            Me.checkJobPartIsReceived.Name = "checkJobPartIsReceived"
            Me.checkJobPartIsReceived.Tag = "JobPartIsReceived"
            Me.checkJobPartIsReceived.TabIndex = 0
            Me.checkJobPartIsReceived.Anchor = AnchorStyles.Left
            AddHandler Me.checkJobPartIsReceived.MouseEnter, AddressOf Me.mouseEnter_Text
            Me.checkJobPartIsReceived.Enabled = True
            Me.layoutManagerformaJobParts.Controls.Add(Me.checkJobPartIsReceived, 1, 6)
            Me.layoutManagerformaJobParts.SetColumnSpan(Me.checkJobPartIsReceived, 1)
            Me.layoutManagerformaJobParts.SetRowSpan(Me.checkJobPartIsReceived, 1)
            Me.checkJobPartIsReceived.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.checkJobPartIsReceived.MinimumSize = New System.Drawing.Size(13, 13)
            Me.checkJobPartIsReceived.Size = New System.Drawing.Size(13, 13)
            '
            'label1JobPartIsCancelled
            '
            Me.label1JobPartIsCancelled.Location = New System.Drawing.Point(0, 0)
            Me.label1JobPartIsCancelled.Name = "label1JobPartIsCancelled"
            Me.label1JobPartIsCancelled.TabIndex = 1
            Me.label1JobPartIsCancelled.Tag = "labelJobPartIsCancelled"
            Me.label1JobPartIsCancelled.Text = "Job Part Is Cancelled:"
            Me.label1JobPartIsCancelled.StyleSetName = "FieldUltraLabel"
            Me.label1JobPartIsCancelled.AutoSize = True
            Me.label1JobPartIsCancelled.Anchor = AnchorStyles.Left
            Me.label1JobPartIsCancelled.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1JobPartIsCancelled.Appearance.ForeColor = Color.Black
            Me.label1JobPartIsCancelled.BackColor = Color.Transparent
            Me.layoutManagerformaJobParts.Controls.Add(Me.label1JobPartIsCancelled, 0, 7)
            Me.layoutManagerformaJobParts.SetColumnSpan(Me.label1JobPartIsCancelled, 1)
            Me.layoutManagerformaJobParts.SetRowSpan(Me.label1JobPartIsCancelled, 1)
            Me.label1JobPartIsCancelled.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1JobPartIsCancelled.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1JobPartIsCancelled.Size = New System.Drawing.Size(150, 23)
            '
            'checkJobPartIsCancelled
            '
            Me.checkJobPartIsCancelled.Location = New System.Drawing.Point(0, 0)
            Me.checkJobPartIsCancelled.Name = "checkJobPartIsCancelled"
            Me.checkJobPartIsCancelled.Tag = "JobPartIsCancelled"
            Me.checkJobPartIsCancelled.TabIndex = 0
            Me.checkJobPartIsCancelled.Anchor = AnchorStyles.Left
            AddHandler Me.checkJobPartIsCancelled.MouseEnter, AddressOf Me.mouseEnter_Text
            Me.checkJobPartIsCancelled.Enabled = True
            Me.layoutManagerformaJobParts.Controls.Add(Me.checkJobPartIsCancelled, 1, 7)
            Me.layoutManagerformaJobParts.SetColumnSpan(Me.checkJobPartIsCancelled, 1)
            Me.layoutManagerformaJobParts.SetRowSpan(Me.checkJobPartIsCancelled, 1)
            Me.checkJobPartIsCancelled.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.checkJobPartIsCancelled.MinimumSize = New System.Drawing.Size(13, 13)
            Me.checkJobPartIsCancelled.Size = New System.Drawing.Size(13, 13)
            '
            'label1JobPartDispatchNumber
            '
            Me.label1JobPartDispatchNumber.Location = New System.Drawing.Point(0, 0)
            Me.label1JobPartDispatchNumber.Name = "label1JobPartDispatchNumber"
            Me.label1JobPartDispatchNumber.TabIndex = 1
            Me.label1JobPartDispatchNumber.Tag = "labelJobPartDispatchNumber"
            Me.label1JobPartDispatchNumber.Text = "Job Part Dispatch Number:"
            Me.label1JobPartDispatchNumber.StyleSetName = "FieldUltraLabel"
            Me.label1JobPartDispatchNumber.AutoSize = True
            Me.label1JobPartDispatchNumber.Anchor = AnchorStyles.Top Or AnchorStyles.Left
            Me.label1JobPartDispatchNumber.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1JobPartDispatchNumber.Appearance.ForeColor = Color.Black
            Me.label1JobPartDispatchNumber.BackColor = Color.Transparent
            Me.layoutManagerformaJobParts.Controls.Add(Me.label1JobPartDispatchNumber, 0, 8)
            Me.layoutManagerformaJobParts.SetColumnSpan(Me.label1JobPartDispatchNumber, 1)
            Me.layoutManagerformaJobParts.SetRowSpan(Me.label1JobPartDispatchNumber, 1)
            Me.label1JobPartDispatchNumber.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1JobPartDispatchNumber.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1JobPartDispatchNumber.Size = New System.Drawing.Size(181, 23)
            '
            'textJobPartDispatchNumber
            '
            Me.textJobPartDispatchNumber.Location = New System.Drawing.Point(0, 0)
            Me.textJobPartDispatchNumber.Name = "textJobPartDispatchNumber"
            Me.textJobPartDispatchNumber.Tag = "JobPartDispatchNumber"
            Me.textJobPartDispatchNumber.TabIndex = 0
            Me.textJobPartDispatchNumber.Anchor = AnchorStyles.Left
            AddHandler Me.textJobPartDispatchNumber.MouseEnter, AddressOf Me.mouseEnter_Text
            Me.textJobPartDispatchNumber.ReadOnly = False
            Me.textJobPartDispatchNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaJobParts, "JobPartDispatchNumber"))
            Me.textJobPartDispatchNumber.Multiline = True
            Me.textJobPartDispatchNumber.MaxLength = 250
            Me.layoutManagerformaJobParts.Controls.Add(Me.textJobPartDispatchNumber, 1, 8)
            Me.layoutManagerformaJobParts.SetColumnSpan(Me.textJobPartDispatchNumber, 1)
            Me.layoutManagerformaJobParts.SetRowSpan(Me.textJobPartDispatchNumber, 1)
            Me.textJobPartDispatchNumber.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textJobPartDispatchNumber.MinimumSize = New System.Drawing.Size(576, 66)
            Me.textJobPartDispatchNumber.Size = New System.Drawing.Size(576, 66)
            Me.textJobPartDispatchNumber.Dock = System.Windows.Forms.DockStyle.Fill
            '
            'label1JobPartIsStore
            '
            Me.label1JobPartIsStore.Location = New System.Drawing.Point(0, 0)
            Me.label1JobPartIsStore.Name = "label1JobPartIsStore"
            Me.label1JobPartIsStore.TabIndex = 1
            Me.label1JobPartIsStore.Tag = "labelJobPartIsStore"
            Me.label1JobPartIsStore.Text = "Job Part Is Store:"
            Me.label1JobPartIsStore.StyleSetName = "FieldUltraLabel"
            Me.label1JobPartIsStore.AutoSize = True
            Me.label1JobPartIsStore.Anchor = AnchorStyles.Left
            Me.label1JobPartIsStore.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1JobPartIsStore.Appearance.ForeColor = Color.Black
            Me.label1JobPartIsStore.BackColor = Color.Transparent
            Me.layoutManagerformaJobParts.Controls.Add(Me.label1JobPartIsStore, 0, 9)
            Me.layoutManagerformaJobParts.SetColumnSpan(Me.label1JobPartIsStore, 1)
            Me.layoutManagerformaJobParts.SetRowSpan(Me.label1JobPartIsStore, 1)
            Me.label1JobPartIsStore.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1JobPartIsStore.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1JobPartIsStore.Size = New System.Drawing.Size(123, 23)
            '
            'checkJobPartIsStore
            '
            Me.checkJobPartIsStore.Location = New System.Drawing.Point(0, 0)
            Me.checkJobPartIsStore.Name = "checkJobPartIsStore"
            Me.checkJobPartIsStore.Tag = "JobPartIsStore"
            Me.checkJobPartIsStore.TabIndex = 0
            Me.checkJobPartIsStore.Anchor = AnchorStyles.Left
            AddHandler Me.checkJobPartIsStore.MouseEnter, AddressOf Me.mouseEnter_Text
            Me.checkJobPartIsStore.Enabled = True
            Me.layoutManagerformaJobParts.Controls.Add(Me.checkJobPartIsStore, 1, 9)
            Me.layoutManagerformaJobParts.SetColumnSpan(Me.checkJobPartIsStore, 1)
            Me.layoutManagerformaJobParts.SetRowSpan(Me.checkJobPartIsStore, 1)
            Me.checkJobPartIsStore.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.checkJobPartIsStore.MinimumSize = New System.Drawing.Size(13, 13)
            Me.checkJobPartIsStore.Size = New System.Drawing.Size(13, 13)
            '
            'label1JobPartWeld1
            '
            Me.label1JobPartWeld1.Location = New System.Drawing.Point(0, 0)
            Me.label1JobPartWeld1.Name = "label1JobPartWeld1"
            Me.label1JobPartWeld1.TabIndex = 1
            Me.label1JobPartWeld1.Tag = "labelJobPartWeld1"
            Me.label1JobPartWeld1.Text = "Job Part Weld1:"
            Me.label1JobPartWeld1.StyleSetName = "FieldUltraLabel"
            Me.label1JobPartWeld1.AutoSize = True
            Me.label1JobPartWeld1.Anchor = AnchorStyles.Left
            Me.label1JobPartWeld1.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1JobPartWeld1.Appearance.ForeColor = Color.Black
            Me.label1JobPartWeld1.BackColor = Color.Transparent
            Me.layoutManagerformaJobParts.Controls.Add(Me.label1JobPartWeld1, 0, 10)
            Me.layoutManagerformaJobParts.SetColumnSpan(Me.label1JobPartWeld1, 1)
            Me.layoutManagerformaJobParts.SetRowSpan(Me.label1JobPartWeld1, 1)
            Me.label1JobPartWeld1.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1JobPartWeld1.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1JobPartWeld1.Size = New System.Drawing.Size(113, 23)
            '
            'textJobPartWeld1
            '
            Me.textJobPartWeld1.Location = New System.Drawing.Point(0, 0)
            Me.textJobPartWeld1.Name = "textJobPartWeld1"
            Me.textJobPartWeld1.Tag = "JobPartWeld1"
            Me.textJobPartWeld1.TabIndex = 0
            Me.textJobPartWeld1.Anchor = AnchorStyles.Left
            AddHandler Me.textJobPartWeld1.MouseEnter, AddressOf Me.mouseEnter_Text
            Me.textJobPartWeld1.ReadOnly = False
            Me.textJobPartWeld1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            AddHandler Me.textJobPartWeld1.Enter, AddressOf Me.numericEditor_Enter
            Me.textJobPartWeld1.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaJobParts, "JobPartWeld1"))
            Me.textJobPartWeld1.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
            Me.textJobPartWeld1.MaxValue = Decimal.MaxValue
            Me.textJobPartWeld1.MinValue = Decimal.MinValue
            Me.textJobPartWeld1.MaskInput = "{LOC}-nnnnnnnnnnnn"
            Me.layoutManagerformaJobParts.Controls.Add(Me.textJobPartWeld1, 1, 10)
            Me.layoutManagerformaJobParts.SetColumnSpan(Me.textJobPartWeld1, 1)
            Me.layoutManagerformaJobParts.SetRowSpan(Me.textJobPartWeld1, 1)
            Me.textJobPartWeld1.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textJobPartWeld1.MinimumSize = New System.Drawing.Size(99, 22)
            Me.textJobPartWeld1.Size = New System.Drawing.Size(99, 22)
            '
            'label1JobPartWeld2
            '
            Me.label1JobPartWeld2.Location = New System.Drawing.Point(0, 0)
            Me.label1JobPartWeld2.Name = "label1JobPartWeld2"
            Me.label1JobPartWeld2.TabIndex = 1
            Me.label1JobPartWeld2.Tag = "labelJobPartWeld2"
            Me.label1JobPartWeld2.Text = "Job Part Weld2:"
            Me.label1JobPartWeld2.StyleSetName = "FieldUltraLabel"
            Me.label1JobPartWeld2.AutoSize = True
            Me.label1JobPartWeld2.Anchor = AnchorStyles.Left
            Me.label1JobPartWeld2.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1JobPartWeld2.Appearance.ForeColor = Color.Black
            Me.label1JobPartWeld2.BackColor = Color.Transparent
            Me.layoutManagerformaJobParts.Controls.Add(Me.label1JobPartWeld2, 0, 11)
            Me.layoutManagerformaJobParts.SetColumnSpan(Me.label1JobPartWeld2, 1)
            Me.layoutManagerformaJobParts.SetRowSpan(Me.label1JobPartWeld2, 1)
            Me.label1JobPartWeld2.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1JobPartWeld2.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1JobPartWeld2.Size = New System.Drawing.Size(113, 23)
            '
            'textJobPartWeld2
            '
            Me.textJobPartWeld2.Location = New System.Drawing.Point(0, 0)
            Me.textJobPartWeld2.Name = "textJobPartWeld2"
            Me.textJobPartWeld2.Tag = "JobPartWeld2"
            Me.textJobPartWeld2.TabIndex = 0
            Me.textJobPartWeld2.Anchor = AnchorStyles.Left
            AddHandler Me.textJobPartWeld2.MouseEnter, AddressOf Me.mouseEnter_Text
            Me.textJobPartWeld2.ReadOnly = False
            Me.textJobPartWeld2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            AddHandler Me.textJobPartWeld2.Enter, AddressOf Me.numericEditor_Enter
            Me.textJobPartWeld2.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaJobParts, "JobPartWeld2"))
            Me.textJobPartWeld2.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
            Me.textJobPartWeld2.MaxValue = Decimal.MaxValue
            Me.textJobPartWeld2.MinValue = Decimal.MinValue
            Me.textJobPartWeld2.MaskInput = "{LOC}-nnnnnnnnnnnn"
            Me.layoutManagerformaJobParts.Controls.Add(Me.textJobPartWeld2, 1, 11)
            Me.layoutManagerformaJobParts.SetColumnSpan(Me.textJobPartWeld2, 1)
            Me.layoutManagerformaJobParts.SetRowSpan(Me.textJobPartWeld2, 1)
            Me.textJobPartWeld2.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textJobPartWeld2.MinimumSize = New System.Drawing.Size(99, 22)
            Me.textJobPartWeld2.Size = New System.Drawing.Size(99, 22)
            '
            'label1JobPartWeld3
            '
            Me.label1JobPartWeld3.Location = New System.Drawing.Point(0, 0)
            Me.label1JobPartWeld3.Name = "label1JobPartWeld3"
            Me.label1JobPartWeld3.TabIndex = 1
            Me.label1JobPartWeld3.Tag = "labelJobPartWeld3"
            Me.label1JobPartWeld3.Text = "Job Part Weld3:"
            Me.label1JobPartWeld3.StyleSetName = "FieldUltraLabel"
            Me.label1JobPartWeld3.AutoSize = True
            Me.label1JobPartWeld3.Anchor = AnchorStyles.Left
            Me.label1JobPartWeld3.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1JobPartWeld3.Appearance.ForeColor = Color.Black
            Me.label1JobPartWeld3.BackColor = Color.Transparent
            Me.layoutManagerformaJobParts.Controls.Add(Me.label1JobPartWeld3, 0, 12)
            Me.layoutManagerformaJobParts.SetColumnSpan(Me.label1JobPartWeld3, 1)
            Me.layoutManagerformaJobParts.SetRowSpan(Me.label1JobPartWeld3, 1)
            Me.label1JobPartWeld3.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1JobPartWeld3.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1JobPartWeld3.Size = New System.Drawing.Size(113, 23)
            '
            'textJobPartWeld3
            '
            Me.textJobPartWeld3.Location = New System.Drawing.Point(0, 0)
            Me.textJobPartWeld3.Name = "textJobPartWeld3"
            Me.textJobPartWeld3.Tag = "JobPartWeld3"
            Me.textJobPartWeld3.TabIndex = 0
            Me.textJobPartWeld3.Anchor = AnchorStyles.Left
            AddHandler Me.textJobPartWeld3.MouseEnter, AddressOf Me.mouseEnter_Text
            Me.textJobPartWeld3.ReadOnly = False
            Me.textJobPartWeld3.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            AddHandler Me.textJobPartWeld3.Enter, AddressOf Me.numericEditor_Enter
            Me.textJobPartWeld3.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaJobParts, "JobPartWeld3"))
            Me.textJobPartWeld3.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
            Me.textJobPartWeld3.MaxValue = Decimal.MaxValue
            Me.textJobPartWeld3.MinValue = Decimal.MinValue
            Me.textJobPartWeld3.MaskInput = "{LOC}-nnnnnnnnnnnn"
            Me.layoutManagerformaJobParts.Controls.Add(Me.textJobPartWeld3, 1, 12)
            Me.layoutManagerformaJobParts.SetColumnSpan(Me.textJobPartWeld3, 1)
            Me.layoutManagerformaJobParts.SetRowSpan(Me.textJobPartWeld3, 1)
            Me.textJobPartWeld3.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textJobPartWeld3.MinimumSize = New System.Drawing.Size(99, 22)
            Me.textJobPartWeld3.Size = New System.Drawing.Size(99, 22)
            '
            'label1JobPartWeld4
            '
            Me.label1JobPartWeld4.Location = New System.Drawing.Point(0, 0)
            Me.label1JobPartWeld4.Name = "label1JobPartWeld4"
            Me.label1JobPartWeld4.TabIndex = 1
            Me.label1JobPartWeld4.Tag = "labelJobPartWeld4"
            Me.label1JobPartWeld4.Text = "Job Part Weld4:"
            Me.label1JobPartWeld4.StyleSetName = "FieldUltraLabel"
            Me.label1JobPartWeld4.AutoSize = True
            Me.label1JobPartWeld4.Anchor = AnchorStyles.Left
            Me.label1JobPartWeld4.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1JobPartWeld4.Appearance.ForeColor = Color.Black
            Me.label1JobPartWeld4.BackColor = Color.Transparent
            Me.layoutManagerformaJobParts.Controls.Add(Me.label1JobPartWeld4, 0, 13)
            Me.layoutManagerformaJobParts.SetColumnSpan(Me.label1JobPartWeld4, 1)
            Me.layoutManagerformaJobParts.SetRowSpan(Me.label1JobPartWeld4, 1)
            Me.label1JobPartWeld4.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1JobPartWeld4.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1JobPartWeld4.Size = New System.Drawing.Size(113, 23)
            '
            'textJobPartWeld4
            '
            Me.textJobPartWeld4.Location = New System.Drawing.Point(0, 0)
            Me.textJobPartWeld4.Name = "textJobPartWeld4"
            Me.textJobPartWeld4.Tag = "JobPartWeld4"
            Me.textJobPartWeld4.TabIndex = 0
            Me.textJobPartWeld4.Anchor = AnchorStyles.Left
            AddHandler Me.textJobPartWeld4.MouseEnter, AddressOf Me.mouseEnter_Text
            Me.textJobPartWeld4.ReadOnly = False
            Me.textJobPartWeld4.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            AddHandler Me.textJobPartWeld4.Enter, AddressOf Me.numericEditor_Enter
            Me.textJobPartWeld4.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaJobParts, "JobPartWeld4"))
            Me.textJobPartWeld4.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
            Me.textJobPartWeld4.MaxValue = Decimal.MaxValue
            Me.textJobPartWeld4.MinValue = Decimal.MinValue
            Me.textJobPartWeld4.MaskInput = "{LOC}-nnnnnnnnnnnn"
            Me.layoutManagerformaJobParts.Controls.Add(Me.textJobPartWeld4, 1, 13)
            Me.layoutManagerformaJobParts.SetColumnSpan(Me.textJobPartWeld4, 1)
            Me.layoutManagerformaJobParts.SetRowSpan(Me.textJobPartWeld4, 1)
            Me.textJobPartWeld4.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textJobPartWeld4.MinimumSize = New System.Drawing.Size(99, 22)
            Me.textJobPartWeld4.Size = New System.Drawing.Size(99, 22)
            '
            'label1JobPartWeld5
            '
            Me.label1JobPartWeld5.Location = New System.Drawing.Point(0, 0)
            Me.label1JobPartWeld5.Name = "label1JobPartWeld5"
            Me.label1JobPartWeld5.TabIndex = 1
            Me.label1JobPartWeld5.Tag = "labelJobPartWeld5"
            Me.label1JobPartWeld5.Text = "Job Part Weld5:"
            Me.label1JobPartWeld5.StyleSetName = "FieldUltraLabel"
            Me.label1JobPartWeld5.AutoSize = True
            Me.label1JobPartWeld5.Anchor = AnchorStyles.Left
            Me.label1JobPartWeld5.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1JobPartWeld5.Appearance.ForeColor = Color.Black
            Me.label1JobPartWeld5.BackColor = Color.Transparent
            Me.layoutManagerformaJobParts.Controls.Add(Me.label1JobPartWeld5, 0, 14)
            Me.layoutManagerformaJobParts.SetColumnSpan(Me.label1JobPartWeld5, 1)
            Me.layoutManagerformaJobParts.SetRowSpan(Me.label1JobPartWeld5, 1)
            Me.label1JobPartWeld5.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1JobPartWeld5.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1JobPartWeld5.Size = New System.Drawing.Size(113, 23)
            '
            'textJobPartWeld5
            '
            Me.textJobPartWeld5.Location = New System.Drawing.Point(0, 0)
            Me.textJobPartWeld5.Name = "textJobPartWeld5"
            Me.textJobPartWeld5.Tag = "JobPartWeld5"
            Me.textJobPartWeld5.TabIndex = 0
            Me.textJobPartWeld5.Anchor = AnchorStyles.Left
            AddHandler Me.textJobPartWeld5.MouseEnter, AddressOf Me.mouseEnter_Text
            Me.textJobPartWeld5.ReadOnly = False
            Me.textJobPartWeld5.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            AddHandler Me.textJobPartWeld5.Enter, AddressOf Me.numericEditor_Enter
            Me.textJobPartWeld5.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaJobParts, "JobPartWeld5"))
            Me.textJobPartWeld5.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
            Me.textJobPartWeld5.MaxValue = Decimal.MaxValue
            Me.textJobPartWeld5.MinValue = Decimal.MinValue
            Me.textJobPartWeld5.MaskInput = "{LOC}-nnnnnnnnnnnn"
            Me.layoutManagerformaJobParts.Controls.Add(Me.textJobPartWeld5, 1, 14)
            Me.layoutManagerformaJobParts.SetColumnSpan(Me.textJobPartWeld5, 1)
            Me.layoutManagerformaJobParts.SetRowSpan(Me.textJobPartWeld5, 1)
            Me.textJobPartWeld5.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textJobPartWeld5.MinimumSize = New System.Drawing.Size(99, 22)
            Me.textJobPartWeld5.Size = New System.Drawing.Size(99, 22)
            '
            'label1JobPartIsOrdered
            '
            Me.label1JobPartIsOrdered.Location = New System.Drawing.Point(0, 0)
            Me.label1JobPartIsOrdered.Name = "label1JobPartIsOrdered"
            Me.label1JobPartIsOrdered.TabIndex = 1
            Me.label1JobPartIsOrdered.Tag = "labelJobPartIsOrdered"
            Me.label1JobPartIsOrdered.Text = "Job Part Is Ordered:"
            Me.label1JobPartIsOrdered.StyleSetName = "FieldUltraLabel"
            Me.label1JobPartIsOrdered.AutoSize = True
            Me.label1JobPartIsOrdered.Anchor = AnchorStyles.Left
            Me.label1JobPartIsOrdered.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1JobPartIsOrdered.Appearance.ForeColor = Color.Black
            Me.label1JobPartIsOrdered.BackColor = Color.Transparent
            Me.layoutManagerformaJobParts.Controls.Add(Me.label1JobPartIsOrdered, 0, 15)
            Me.layoutManagerformaJobParts.SetColumnSpan(Me.label1JobPartIsOrdered, 1)
            Me.layoutManagerformaJobParts.SetRowSpan(Me.label1JobPartIsOrdered, 1)
            Me.label1JobPartIsOrdered.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1JobPartIsOrdered.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1JobPartIsOrdered.Size = New System.Drawing.Size(140, 23)
            '
            'checkJobPartIsOrdered
            '
            Me.checkJobPartIsOrdered.Location = New System.Drawing.Point(0, 0)
            Me.checkJobPartIsOrdered.Name = "checkJobPartIsOrdered"
            Me.checkJobPartIsOrdered.Tag = "JobPartIsOrdered"
            Me.checkJobPartIsOrdered.TabIndex = 0
            Me.checkJobPartIsOrdered.Anchor = AnchorStyles.Left
            AddHandler Me.checkJobPartIsOrdered.MouseEnter, AddressOf Me.mouseEnter_Text
            Me.checkJobPartIsOrdered.Enabled = True
            Me.layoutManagerformaJobParts.Controls.Add(Me.checkJobPartIsOrdered, 1, 15)
            Me.layoutManagerformaJobParts.SetColumnSpan(Me.checkJobPartIsOrdered, 1)
            Me.layoutManagerformaJobParts.SetRowSpan(Me.checkJobPartIsOrdered, 1)
            Me.checkJobPartIsOrdered.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.checkJobPartIsOrdered.MinimumSize = New System.Drawing.Size(13, 13)
            Me.checkJobPartIsOrdered.Size = New System.Drawing.Size(13, 13)
            '
            'label1JobPartIsInvoiced
            '
            Me.label1JobPartIsInvoiced.Location = New System.Drawing.Point(0, 0)
            Me.label1JobPartIsInvoiced.Name = "label1JobPartIsInvoiced"
            Me.label1JobPartIsInvoiced.TabIndex = 1
            Me.label1JobPartIsInvoiced.Tag = "labelJobPartIsInvoiced"
            Me.label1JobPartIsInvoiced.Text = "Job Part Is Invoiced:"
            Me.label1JobPartIsInvoiced.StyleSetName = "FieldUltraLabel"
            Me.label1JobPartIsInvoiced.AutoSize = True
            Me.label1JobPartIsInvoiced.Anchor = AnchorStyles.Left
            Me.label1JobPartIsInvoiced.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1JobPartIsInvoiced.Appearance.ForeColor = Color.Black
            Me.label1JobPartIsInvoiced.BackColor = Color.Transparent
            Me.layoutManagerformaJobParts.Controls.Add(Me.label1JobPartIsInvoiced, 0, 16)
            Me.layoutManagerformaJobParts.SetColumnSpan(Me.label1JobPartIsInvoiced, 1)
            Me.layoutManagerformaJobParts.SetRowSpan(Me.label1JobPartIsInvoiced, 1)
            Me.label1JobPartIsInvoiced.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1JobPartIsInvoiced.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1JobPartIsInvoiced.Size = New System.Drawing.Size(144, 23)
            '
            'checkJobPartIsInvoiced
            '
            Me.checkJobPartIsInvoiced.Location = New System.Drawing.Point(0, 0)
            Me.checkJobPartIsInvoiced.Name = "checkJobPartIsInvoiced"
            Me.checkJobPartIsInvoiced.Tag = "JobPartIsInvoiced"
            Me.checkJobPartIsInvoiced.TabIndex = 0
            Me.checkJobPartIsInvoiced.Anchor = AnchorStyles.Left
            AddHandler Me.checkJobPartIsInvoiced.MouseEnter, AddressOf Me.mouseEnter_Text
            Me.checkJobPartIsInvoiced.Enabled = True
            Me.layoutManagerformaJobParts.Controls.Add(Me.checkJobPartIsInvoiced, 1, 16)
            Me.layoutManagerformaJobParts.SetColumnSpan(Me.checkJobPartIsInvoiced, 1)
            Me.layoutManagerformaJobParts.SetRowSpan(Me.checkJobPartIsInvoiced, 1)
            Me.checkJobPartIsInvoiced.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.checkJobPartIsInvoiced.MinimumSize = New System.Drawing.Size(13, 13)
            Me.checkJobPartIsInvoiced.Size = New System.Drawing.Size(13, 13)
            '
            'label1JobPartLength
            '
            Me.label1JobPartLength.Location = New System.Drawing.Point(0, 0)
            Me.label1JobPartLength.Name = "label1JobPartLength"
            Me.label1JobPartLength.TabIndex = 1
            Me.label1JobPartLength.Tag = "labelJobPartLength"
            Me.label1JobPartLength.Text = "Job Part Length:"
            Me.label1JobPartLength.StyleSetName = "FieldUltraLabel"
            Me.label1JobPartLength.AutoSize = True
            Me.label1JobPartLength.Anchor = AnchorStyles.Left
            Me.label1JobPartLength.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1JobPartLength.Appearance.ForeColor = Color.Black
            Me.label1JobPartLength.BackColor = Color.Transparent
            Me.layoutManagerformaJobParts.Controls.Add(Me.label1JobPartLength, 0, 17)
            Me.layoutManagerformaJobParts.SetColumnSpan(Me.label1JobPartLength, 1)
            Me.layoutManagerformaJobParts.SetRowSpan(Me.label1JobPartLength, 1)
            Me.label1JobPartLength.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1JobPartLength.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1JobPartLength.Size = New System.Drawing.Size(117, 23)
            '
            'textJobPartLength
            '
            Me.textJobPartLength.Location = New System.Drawing.Point(0, 0)
            Me.textJobPartLength.Name = "textJobPartLength"
            Me.textJobPartLength.Tag = "JobPartLength"
            Me.textJobPartLength.TabIndex = 0
            Me.textJobPartLength.Anchor = AnchorStyles.Left
            AddHandler Me.textJobPartLength.MouseEnter, AddressOf Me.mouseEnter_Text
            Me.textJobPartLength.ReadOnly = False
            Me.textJobPartLength.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            AddHandler Me.textJobPartLength.Enter, AddressOf Me.numericEditor_Enter
            Me.textJobPartLength.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaJobParts, "JobPartLength"))
            Me.textJobPartLength.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
            Me.textJobPartLength.MaxValue = Decimal.MaxValue
            Me.textJobPartLength.MinValue = Decimal.MinValue
            Me.textJobPartLength.MaskInput = "{LOC}-nnnnnnnn.nn"
            Me.layoutManagerformaJobParts.Controls.Add(Me.textJobPartLength, 1, 17)
            Me.layoutManagerformaJobParts.SetColumnSpan(Me.textJobPartLength, 1)
            Me.layoutManagerformaJobParts.SetRowSpan(Me.textJobPartLength, 1)
            Me.textJobPartLength.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textJobPartLength.MinimumSize = New System.Drawing.Size(89, 22)
            Me.textJobPartLength.Size = New System.Drawing.Size(89, 22)
            '
            'label1JobPartIsClientSupplied
            '
            Me.label1JobPartIsClientSupplied.Location = New System.Drawing.Point(0, 0)
            Me.label1JobPartIsClientSupplied.Name = "label1JobPartIsClientSupplied"
            Me.label1JobPartIsClientSupplied.TabIndex = 1
            Me.label1JobPartIsClientSupplied.Tag = "labelJobPartIsClientSupplied"
            Me.label1JobPartIsClientSupplied.Text = "Job Part Is Client Supplied:"
            Me.label1JobPartIsClientSupplied.StyleSetName = "FieldUltraLabel"
            Me.label1JobPartIsClientSupplied.AutoSize = True
            Me.label1JobPartIsClientSupplied.Anchor = AnchorStyles.Left
            Me.label1JobPartIsClientSupplied.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1JobPartIsClientSupplied.Appearance.ForeColor = Color.Black
            Me.label1JobPartIsClientSupplied.BackColor = Color.Transparent
            Me.layoutManagerformaJobParts.Controls.Add(Me.label1JobPartIsClientSupplied, 0, 18)
            Me.layoutManagerformaJobParts.SetColumnSpan(Me.label1JobPartIsClientSupplied, 1)
            Me.layoutManagerformaJobParts.SetRowSpan(Me.label1JobPartIsClientSupplied, 1)
            Me.label1JobPartIsClientSupplied.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1JobPartIsClientSupplied.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1JobPartIsClientSupplied.Size = New System.Drawing.Size(183, 23)
            '
            'checkJobPartIsClientSupplied
            '
            Me.checkJobPartIsClientSupplied.Location = New System.Drawing.Point(0, 0)
            Me.checkJobPartIsClientSupplied.Name = "checkJobPartIsClientSupplied"
            Me.checkJobPartIsClientSupplied.Tag = "JobPartIsClientSupplied"
            Me.checkJobPartIsClientSupplied.TabIndex = 0
            Me.checkJobPartIsClientSupplied.Anchor = AnchorStyles.Left
            AddHandler Me.checkJobPartIsClientSupplied.MouseEnter, AddressOf Me.mouseEnter_Text
            Me.checkJobPartIsClientSupplied.Enabled = True
            Me.layoutManagerformaJobParts.Controls.Add(Me.checkJobPartIsClientSupplied, 1, 18)
            Me.layoutManagerformaJobParts.SetColumnSpan(Me.checkJobPartIsClientSupplied, 1)
            Me.layoutManagerformaJobParts.SetRowSpan(Me.checkJobPartIsClientSupplied, 1)
            Me.checkJobPartIsClientSupplied.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.checkJobPartIsClientSupplied.MinimumSize = New System.Drawing.Size(13, 13)
            Me.checkJobPartIsClientSupplied.Size = New System.Drawing.Size(13, 13)
            '
            'label1JobPartSpoolID
            '
            Me.label1JobPartSpoolID.Location = New System.Drawing.Point(0, 0)
            Me.label1JobPartSpoolID.Name = "label1JobPartSpoolID"
            Me.label1JobPartSpoolID.TabIndex = 1
            Me.label1JobPartSpoolID.Tag = "labelJobPartSpoolID"
            Me.label1JobPartSpoolID.Text = "Job Part Spool ID:"
            Me.label1JobPartSpoolID.StyleSetName = "FieldUltraLabel"
            Me.label1JobPartSpoolID.AutoSize = True
            Me.label1JobPartSpoolID.Anchor = AnchorStyles.Left
            Me.label1JobPartSpoolID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1JobPartSpoolID.Appearance.ForeColor = Color.Black
            Me.label1JobPartSpoolID.BackColor = Color.Transparent
            Me.layoutManagerformaJobParts.Controls.Add(Me.label1JobPartSpoolID, 0, 19)
            Me.layoutManagerformaJobParts.SetColumnSpan(Me.label1JobPartSpoolID, 1)
            Me.layoutManagerformaJobParts.SetRowSpan(Me.label1JobPartSpoolID, 1)
            Me.label1JobPartSpoolID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1JobPartSpoolID.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1JobPartSpoolID.Size = New System.Drawing.Size(127, 23)
            '
            'textJobPartSpoolID
            '
            Me.textJobPartSpoolID.Location = New System.Drawing.Point(0, 0)
            Me.textJobPartSpoolID.Name = "textJobPartSpoolID"
            Me.textJobPartSpoolID.Tag = "JobPartSpoolID"
            Me.textJobPartSpoolID.TabIndex = 0
            Me.textJobPartSpoolID.Anchor = AnchorStyles.Left
            AddHandler Me.textJobPartSpoolID.MouseEnter, AddressOf Me.mouseEnter_Text
            Me.textJobPartSpoolID.ReadOnly = False
            Me.textJobPartSpoolID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            AddHandler Me.textJobPartSpoolID.Enter, AddressOf Me.numericEditor_Enter
            Me.textJobPartSpoolID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaJobParts, "JobPartSpoolID"))
            Me.textJobPartSpoolID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
            Me.textJobPartSpoolID.MaxValue = Decimal.MaxValue
            Me.textJobPartSpoolID.MinValue = Decimal.MinValue
            Me.textJobPartSpoolID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            Me.layoutManagerformaJobParts.Controls.Add(Me.textJobPartSpoolID, 1, 19)
            Me.layoutManagerformaJobParts.SetColumnSpan(Me.textJobPartSpoolID, 1)
            Me.layoutManagerformaJobParts.SetRowSpan(Me.textJobPartSpoolID, 1)
            Me.textJobPartSpoolID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textJobPartSpoolID.MinimumSize = New System.Drawing.Size(99, 22)
            Me.textJobPartSpoolID.Size = New System.Drawing.Size(99, 22)
            '
            'label1JobPartOrderID
            '
            Me.label1JobPartOrderID.Location = New System.Drawing.Point(0, 0)
            Me.label1JobPartOrderID.Name = "label1JobPartOrderID"
            Me.label1JobPartOrderID.TabIndex = 1
            Me.label1JobPartOrderID.Tag = "labelJobPartOrderID"
            Me.label1JobPartOrderID.Text = "Job Part Order ID:"
            Me.label1JobPartOrderID.StyleSetName = "FieldUltraLabel"
            Me.label1JobPartOrderID.AutoSize = True
            Me.label1JobPartOrderID.Anchor = AnchorStyles.Left
            Me.label1JobPartOrderID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1JobPartOrderID.Appearance.ForeColor = Color.Black
            Me.label1JobPartOrderID.BackColor = Color.Transparent
            Me.layoutManagerformaJobParts.Controls.Add(Me.label1JobPartOrderID, 0, 20)
            Me.layoutManagerformaJobParts.SetColumnSpan(Me.label1JobPartOrderID, 1)
            Me.layoutManagerformaJobParts.SetRowSpan(Me.label1JobPartOrderID, 1)
            Me.label1JobPartOrderID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1JobPartOrderID.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1JobPartOrderID.Size = New System.Drawing.Size(128, 23)
            '
            'textJobPartOrderID
            '
            Me.textJobPartOrderID.Location = New System.Drawing.Point(0, 0)
            Me.textJobPartOrderID.Name = "textJobPartOrderID"
            Me.textJobPartOrderID.Tag = "JobPartOrderID"
            Me.textJobPartOrderID.TabIndex = 0
            Me.textJobPartOrderID.Anchor = AnchorStyles.Left
            AddHandler Me.textJobPartOrderID.MouseEnter, AddressOf Me.mouseEnter_Text
            Me.textJobPartOrderID.ReadOnly = False
            Me.textJobPartOrderID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            AddHandler Me.textJobPartOrderID.Enter, AddressOf Me.numericEditor_Enter
            Me.textJobPartOrderID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaJobParts, "JobPartOrderID"))
            Me.textJobPartOrderID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
            Me.textJobPartOrderID.MaxValue = Decimal.MaxValue
            Me.textJobPartOrderID.MinValue = Decimal.MinValue
            Me.textJobPartOrderID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            Me.layoutManagerformaJobParts.Controls.Add(Me.textJobPartOrderID, 1, 20)
            Me.layoutManagerformaJobParts.SetColumnSpan(Me.textJobPartOrderID, 1)
            Me.layoutManagerformaJobParts.SetRowSpan(Me.textJobPartOrderID, 1)
            Me.textJobPartOrderID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textJobPartOrderID.MinimumSize = New System.Drawing.Size(99, 22)
            Me.textJobPartOrderID.Size = New System.Drawing.Size(99, 22)
            '
            'label1JobPartInvoiceID
            '
            Me.label1JobPartInvoiceID.Location = New System.Drawing.Point(0, 0)
            Me.label1JobPartInvoiceID.Name = "label1JobPartInvoiceID"
            Me.label1JobPartInvoiceID.TabIndex = 1
            Me.label1JobPartInvoiceID.Tag = "labelJobPartInvoiceID"
            Me.label1JobPartInvoiceID.Text = "Job Part Invoice ID:"
            Me.label1JobPartInvoiceID.StyleSetName = "FieldUltraLabel"
            Me.label1JobPartInvoiceID.AutoSize = True
            Me.label1JobPartInvoiceID.Anchor = AnchorStyles.Left
            Me.label1JobPartInvoiceID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1JobPartInvoiceID.Appearance.ForeColor = Color.Black
            Me.label1JobPartInvoiceID.BackColor = Color.Transparent
            Me.layoutManagerformaJobParts.Controls.Add(Me.label1JobPartInvoiceID, 0, 21)
            Me.layoutManagerformaJobParts.SetColumnSpan(Me.label1JobPartInvoiceID, 1)
            Me.layoutManagerformaJobParts.SetRowSpan(Me.label1JobPartInvoiceID, 1)
            Me.label1JobPartInvoiceID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1JobPartInvoiceID.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1JobPartInvoiceID.Size = New System.Drawing.Size(139, 23)
            '
            'textJobPartInvoiceID
            '
            Me.textJobPartInvoiceID.Location = New System.Drawing.Point(0, 0)
            Me.textJobPartInvoiceID.Name = "textJobPartInvoiceID"
            Me.textJobPartInvoiceID.Tag = "JobPartInvoiceID"
            Me.textJobPartInvoiceID.TabIndex = 0
            Me.textJobPartInvoiceID.Anchor = AnchorStyles.Left
            AddHandler Me.textJobPartInvoiceID.MouseEnter, AddressOf Me.mouseEnter_Text
            Me.textJobPartInvoiceID.ReadOnly = False
            Me.textJobPartInvoiceID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            AddHandler Me.textJobPartInvoiceID.Enter, AddressOf Me.numericEditor_Enter
            Me.textJobPartInvoiceID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaJobParts, "JobPartInvoiceID"))
            Me.textJobPartInvoiceID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
            Me.textJobPartInvoiceID.MaxValue = Decimal.MaxValue
            Me.textJobPartInvoiceID.MinValue = Decimal.MinValue
            Me.textJobPartInvoiceID.MaskInput = "{LOC}-nnnnnnnnnnnn"
            Me.layoutManagerformaJobParts.Controls.Add(Me.textJobPartInvoiceID, 1, 21)
            Me.layoutManagerformaJobParts.SetColumnSpan(Me.textJobPartInvoiceID, 1)
            Me.layoutManagerformaJobParts.SetRowSpan(Me.textJobPartInvoiceID, 1)
            Me.textJobPartInvoiceID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textJobPartInvoiceID.MinimumSize = New System.Drawing.Size(99, 22)
            Me.textJobPartInvoiceID.Size = New System.Drawing.Size(99, 22)
            '
            'aJobPartsFormUserControl
            '
            Me.Controls.Add(Me.layoutManagerformaJobParts)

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
            Me.errorProvider1.DataSource = Me.bindingSourceaJobParts
            '
            'errorProviderValidator1
            '
            Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
            '
            'aJobPartsFormUserControl
            '
            Me.Name = "aJobPartsFormUserControl"
            Me.Text = "aJobParts"
            Me.AutoSize = True
            Me.AutoScroll = True
            AddHandler Me.Load, AddressOf Me.aJobPartsFormUserControl_Load
            Me.layoutManagerformaJobParts.ResumeLayout(False)
            Me.layoutManagerformaJobParts.PerformLayout()
            CType(Me.bindingSourceaJobParts, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textPartID, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textJobID, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textJobPartHeatNumber, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textJobPartHeatCertificate, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textJobPartCertificateIndex, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textJobPartBatchNumber, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textJobPartDispatchNumber, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textJobPartWeld1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textJobPartWeld2, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textJobPartWeld3, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textJobPartWeld4, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textJobPartWeld5, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textJobPartLength, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textJobPartSpoolID, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textJobPartOrderID, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textJobPartInvoiceID, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.dsaJobPartsDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub

#End Region

    End Class
End Namespace
