Namespace SmartParts
Partial Class aTraceabilityFormUserControl
    Inherits System.Windows.Forms.UserControl


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aTraceabilityFormUserControl))
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu()
        Me.SetNullItem = New System.Windows.Forms.MenuItem()
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)
        Me.bindingSourceaTraceability = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.bindingSourceaTraceability, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.layoutManagerformaTraceability = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformaTraceability.SuspendLayout()
        CType(Me.layoutManagerformaTraceability, System.Windows.Forms.Panel).AutoSize = True
        Me.layoutManagerformaTraceability.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaTraceability.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaTraceability.AutoScroll = False
        Me.layoutManagerformaTraceability.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaTraceability.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaTraceability.ColumnCount = 2
        Me.layoutManagerformaTraceability.RowCount = 33
        Me.layoutManagerformaTraceability.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaTraceability.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaTraceability.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaTraceability.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaTraceability.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaTraceability.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaTraceability.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaTraceability.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaTraceability.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaTraceability.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaTraceability.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaTraceability.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaTraceability.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaTraceability.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaTraceability.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaTraceability.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaTraceability.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaTraceability.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaTraceability.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaTraceability.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaTraceability.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaTraceability.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaTraceability.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaTraceability.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaTraceability.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaTraceability.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaTraceability.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaTraceability.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaTraceability.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaTraceability.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaTraceability.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaTraceability.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaTraceability.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaTraceability.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaTraceability.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.label1JobID = New Infragistics.Win.Misc.UltraLabel
        Me.textJobID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1TraceabilityWeldNumber = New Infragistics.Win.Misc.UltraLabel
        Me.textTraceabilityWeldNumber = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1TraceabilityWeldDate = New Infragistics.Win.Misc.UltraLabel
        Me.dtimePickerTraceabilityWeldDate = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.label1TraceabilityHeatCert = New Infragistics.Win.Misc.UltraLabel
        Me.textTraceabilityHeatCert = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1TraceabilityPart = New Infragistics.Win.Misc.UltraLabel
        Me.textTraceabilityPart = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1TraceabilityHeatNo = New Infragistics.Win.Misc.UltraLabel
        Me.textTraceabilityHeatNo = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1TraceabilityPartUniqID = New Infragistics.Win.Misc.UltraLabel
        Me.textTraceabilityPartUniqID = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1TraceabilityHeatIndex = New Infragistics.Win.Misc.UltraLabel
        Me.textTraceabilityHeatIndex = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1TraceabilityIsVisual = New Infragistics.Win.Misc.UltraLabel
        Me.textTraceabilityIsVisual = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1TraceabilityRT = New Infragistics.Win.Misc.UltraLabel
        Me.textTraceabilityRT = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1TraceabilityMP = New Infragistics.Win.Misc.UltraLabel
        Me.textTraceabilityMP = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1TraceabilityUT = New Infragistics.Win.Misc.UltraLabel
        Me.textTraceabilityUT = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1TraceabilityNDTReportNo = New Infragistics.Win.Misc.UltraLabel
        Me.textTraceabilityNDTReportNo = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1TraceabilityNDTResult = New Infragistics.Win.Misc.UltraLabel
        Me.textTraceabilityNDTResult = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1TraceabilityDrawing = New Infragistics.Win.Misc.UltraLabel
        Me.textTraceabilityDrawing = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1TraceabilitySpoolNumber = New Infragistics.Win.Misc.UltraLabel
        Me.textTraceabilitySpoolNumber = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1TraceabilityWelderID1 = New Infragistics.Win.Misc.UltraLabel
        Me.textTraceabilityWelderID1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1TraceabilityWelderID2 = New Infragistics.Win.Misc.UltraLabel
        Me.textTraceabilityWelderID2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1TraceabilityWelderID3 = New Infragistics.Win.Misc.UltraLabel
        Me.textTraceabilityWelderID3 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1TraceabilityWelderID4 = New Infragistics.Win.Misc.UltraLabel
        Me.textTraceabilityWelderID4 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1TraceabilityPass1 = New Infragistics.Win.Misc.UltraLabel
        Me.textTraceabilityPass1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1TraceabilityPass2 = New Infragistics.Win.Misc.UltraLabel
        Me.textTraceabilityPass2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1TraceabilityPass3 = New Infragistics.Win.Misc.UltraLabel
        Me.textTraceabilityPass3 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1TraceabilityPass4 = New Infragistics.Win.Misc.UltraLabel
        Me.textTraceabilityPass4 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1TraceabilityProcess1 = New Infragistics.Win.Misc.UltraLabel
        Me.textTraceabilityProcess1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1TraceabilityProcess2 = New Infragistics.Win.Misc.UltraLabel
        Me.textTraceabilityProcess2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1TraceabilityProcess3 = New Infragistics.Win.Misc.UltraLabel
        Me.textTraceabilityProcess3 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1TraceabilityProcess4 = New Infragistics.Win.Misc.UltraLabel
        Me.textTraceabilityProcess4 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1TraceabilityBatch1 = New Infragistics.Win.Misc.UltraLabel
        Me.textTraceabilityBatch1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1TraceabilityBatch2 = New Infragistics.Win.Misc.UltraLabel
        Me.textTraceabilityBatch2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1TraceabilityBatch3 = New Infragistics.Win.Misc.UltraLabel
        Me.textTraceabilityBatch3 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1TraceabilityBatch4 = New Infragistics.Win.Misc.UltraLabel
        Me.textTraceabilityBatch4 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1TraceabilityProcedure = New Infragistics.Win.Misc.UltraLabel
        Me.textTraceabilityProcedure = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        CType(Me.textJobID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textTraceabilityWeldNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textTraceabilityHeatCert, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textTraceabilityPart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textTraceabilityHeatNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textTraceabilityPartUniqID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textTraceabilityHeatIndex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textTraceabilityIsVisual, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textTraceabilityRT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textTraceabilityMP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textTraceabilityUT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textTraceabilityNDTReportNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textTraceabilityNDTResult, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textTraceabilityDrawing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textTraceabilitySpoolNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textTraceabilityWelderID1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textTraceabilityWelderID2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textTraceabilityWelderID3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textTraceabilityWelderID4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textTraceabilityPass1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textTraceabilityPass2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textTraceabilityPass3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textTraceabilityPass4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textTraceabilityProcess1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textTraceabilityProcess2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textTraceabilityProcess3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textTraceabilityProcess4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textTraceabilityBatch1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textTraceabilityBatch2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textTraceabilityBatch3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textTraceabilityBatch4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textTraceabilityProcedure, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dsaTraceabilityDataSet1 = New ValtatiaGeneric.aTraceabilityDataSet
        CType(Me.dsaTraceabilityDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dsaTraceabilityDataSet1
        '
        Me.dsaTraceabilityDataSet1.DataSetName = "dsaTraceability"
        Me.dsaTraceabilityDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")
        '
        'bindingSourceaTraceability
        '
        Me.bindingSourceaTraceability.DataSource = Me.dsaTraceabilityDataSet1
        Me.bindingSourceaTraceability.DataMember = "aTraceability"
        CType(Me.bindingSourceaTraceability, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'label1JobID
        '
        Me.label1JobID.Location = New System.Drawing.Point(0, 0)
        Me.label1JobID.Name = "label1JobID"
        Me.label1JobID.TabIndex = 1
        Me.label1JobID.Tag = "labelJobID"
        Me.label1JobID.Text = "Job ID:"
        Me.label1JobID.StyleSetName = "FieldUltraLabel"
        CType(Me.label1JobID, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
        Me.label1JobID.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1JobID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1JobID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1JobID.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaTraceability.Controls.Add(Me.label1JobID, 0, 0)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.label1JobID, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.label1JobID, 1)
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
        Me.textJobID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaTraceability, "JobID"))
        Me.textJobID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textJobID.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textJobID.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textJobID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        EditorButton1 = New Infragistics.Win.UltraWinEditors.EditorButton
        EditorButton1.Key = "editorButtonaJobsJobID"
        EditorButton1.Tag = "editorButtonaJobsJobID"
        EditorButton1.Text = "..."
        Me.textJobID.ButtonsRight.Add(EditorButton1)
        AddHandler Me.textJobID.EditorButtonClick, AddressOf Me.CallPromptaJobsJobID
        Me.layoutManagerformaTraceability.Controls.Add(Me.textJobID, 1, 0)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.textJobID, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.textJobID, 1)
        Me.textJobID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textJobID.MinimumSize = New System.Drawing.Size(119, 22)
        Me.textJobID.Size = New System.Drawing.Size(119, 22)
        '
        'label1TraceabilityWeldNumber
        '
        Me.label1TraceabilityWeldNumber.Location = New System.Drawing.Point(0, 0)
        Me.label1TraceabilityWeldNumber.Name = "label1TraceabilityWeldNumber"
        Me.label1TraceabilityWeldNumber.TabIndex = 1
        Me.label1TraceabilityWeldNumber.Tag = "labelTraceabilityWeldNumber"
        Me.label1TraceabilityWeldNumber.Text = "Traceability Weld Number:"
        Me.label1TraceabilityWeldNumber.StyleSetName = "FieldUltraLabel"
        CType(Me.label1TraceabilityWeldNumber, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
        Me.label1TraceabilityWeldNumber.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1TraceabilityWeldNumber.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1TraceabilityWeldNumber.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1TraceabilityWeldNumber.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaTraceability.Controls.Add(Me.label1TraceabilityWeldNumber, 0, 1)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.label1TraceabilityWeldNumber, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.label1TraceabilityWeldNumber, 1)
        Me.label1TraceabilityWeldNumber.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1TraceabilityWeldNumber.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1TraceabilityWeldNumber.Size = New System.Drawing.Size(180, 23)
        '
        'textTraceabilityWeldNumber
        '
        Me.textTraceabilityWeldNumber.Location = New System.Drawing.Point(0, 0)
        Me.textTraceabilityWeldNumber.Name = "textTraceabilityWeldNumber"
        Me.textTraceabilityWeldNumber.Tag = "TraceabilityWeldNumber"
        Me.textTraceabilityWeldNumber.TabIndex = 0
        Me.textTraceabilityWeldNumber.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textTraceabilityWeldNumber.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textTraceabilityWeldNumber.ReadOnly = False
        Me.textTraceabilityWeldNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaTraceability, "TraceabilityWeldNumber"))
        Me.textTraceabilityWeldNumber.Multiline = True
        Me.textTraceabilityWeldNumber.MaxLength = 250
        Me.layoutManagerformaTraceability.Controls.Add(Me.textTraceabilityWeldNumber, 1, 1)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.textTraceabilityWeldNumber, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.textTraceabilityWeldNumber, 1)
        Me.textTraceabilityWeldNumber.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textTraceabilityWeldNumber.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textTraceabilityWeldNumber.Size = New System.Drawing.Size(576, 66)
        Me.textTraceabilityWeldNumber.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1TraceabilityWeldDate
        '
        Me.label1TraceabilityWeldDate.Location = New System.Drawing.Point(0, 0)
        Me.label1TraceabilityWeldDate.Name = "label1TraceabilityWeldDate"
        Me.label1TraceabilityWeldDate.TabIndex = 1
        Me.label1TraceabilityWeldDate.Tag = "labelTraceabilityWeldDate"
        Me.label1TraceabilityWeldDate.Text = "Traceability Weld Date:"
        Me.label1TraceabilityWeldDate.StyleSetName = "FieldUltraLabel"
        CType(Me.label1TraceabilityWeldDate, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
        Me.label1TraceabilityWeldDate.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1TraceabilityWeldDate.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1TraceabilityWeldDate.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1TraceabilityWeldDate.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaTraceability.Controls.Add(Me.label1TraceabilityWeldDate, 0, 2)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.label1TraceabilityWeldDate, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.label1TraceabilityWeldDate, 1)
        Me.label1TraceabilityWeldDate.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1TraceabilityWeldDate.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1TraceabilityWeldDate.Size = New System.Drawing.Size(160, 23)
        '
        'dtimePickerTraceabilityWeldDate
        '
        Me.dtimePickerTraceabilityWeldDate.Location = New System.Drawing.Point(0, 0)
        Me.dtimePickerTraceabilityWeldDate.Name = "dtimePickerTraceabilityWeldDate"
        Me.dtimePickerTraceabilityWeldDate.Tag = "TraceabilityWeldDate"
        Me.dtimePickerTraceabilityWeldDate.TabIndex = 0
        Me.dtimePickerTraceabilityWeldDate.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.dtimePickerTraceabilityWeldDate.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.dtimePickerTraceabilityWeldDate.Enabled = True
        Me.dtimePickerTraceabilityWeldDate.MaskInput = "dd/mm/yyyy h:mm tt"
        Me.layoutManagerformaTraceability.Controls.Add(Me.dtimePickerTraceabilityWeldDate, 1, 2)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.dtimePickerTraceabilityWeldDate, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.dtimePickerTraceabilityWeldDate, 1)
        Me.dtimePickerTraceabilityWeldDate.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.dtimePickerTraceabilityWeldDate.MinimumSize = New System.Drawing.Size(151, 22)
        Me.dtimePickerTraceabilityWeldDate.Size = New System.Drawing.Size(151, 22)
        '
        'label1TraceabilityHeatCert
        '
        Me.label1TraceabilityHeatCert.Location = New System.Drawing.Point(0, 0)
        Me.label1TraceabilityHeatCert.Name = "label1TraceabilityHeatCert"
        Me.label1TraceabilityHeatCert.TabIndex = 1
        Me.label1TraceabilityHeatCert.Tag = "labelTraceabilityHeatCert"
        Me.label1TraceabilityHeatCert.Text = "Traceability Heat No:"
        Me.label1TraceabilityHeatCert.StyleSetName = "FieldUltraLabel"
        CType(Me.label1TraceabilityHeatCert, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
        Me.label1TraceabilityHeatCert.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1TraceabilityHeatCert.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1TraceabilityHeatCert.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1TraceabilityHeatCert.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaTraceability.Controls.Add(Me.label1TraceabilityHeatCert, 0, 3)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.label1TraceabilityHeatCert, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.label1TraceabilityHeatCert, 1)
        Me.label1TraceabilityHeatCert.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1TraceabilityHeatCert.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1TraceabilityHeatCert.Size = New System.Drawing.Size(146, 23)
        '
        'textTraceabilityHeatCert
        '
        Me.textTraceabilityHeatCert.Location = New System.Drawing.Point(0, 0)
        Me.textTraceabilityHeatCert.Name = "textTraceabilityHeatCert"
        Me.textTraceabilityHeatCert.Tag = "TraceabilityHeatCert"
        Me.textTraceabilityHeatCert.TabIndex = 0
        Me.textTraceabilityHeatCert.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textTraceabilityHeatCert.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textTraceabilityHeatCert.ReadOnly = False
        Me.textTraceabilityHeatCert.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaTraceability, "TraceabilityHeatCert"))
        Me.textTraceabilityHeatCert.Multiline = True
        Me.textTraceabilityHeatCert.MaxLength = 250
        Me.layoutManagerformaTraceability.Controls.Add(Me.textTraceabilityHeatCert, 1, 3)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.textTraceabilityHeatCert, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.textTraceabilityHeatCert, 1)
        Me.textTraceabilityHeatCert.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textTraceabilityHeatCert.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textTraceabilityHeatCert.Size = New System.Drawing.Size(576, 66)
        Me.textTraceabilityHeatCert.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1TraceabilityPart
        '
        Me.label1TraceabilityPart.Location = New System.Drawing.Point(0, 0)
        Me.label1TraceabilityPart.Name = "label1TraceabilityPart"
        Me.label1TraceabilityPart.TabIndex = 1
        Me.label1TraceabilityPart.Tag = "labelTraceabilityPart"
        Me.label1TraceabilityPart.Text = "Traceability Part:"
        Me.label1TraceabilityPart.StyleSetName = "FieldUltraLabel"
        CType(Me.label1TraceabilityPart, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
        Me.label1TraceabilityPart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1TraceabilityPart.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1TraceabilityPart.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1TraceabilityPart.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaTraceability.Controls.Add(Me.label1TraceabilityPart, 0, 4)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.label1TraceabilityPart, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.label1TraceabilityPart, 1)
        Me.label1TraceabilityPart.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1TraceabilityPart.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1TraceabilityPart.Size = New System.Drawing.Size(121, 23)
        '
        'textTraceabilityPart
        '
        Me.textTraceabilityPart.Location = New System.Drawing.Point(0, 0)
        Me.textTraceabilityPart.Name = "textTraceabilityPart"
        Me.textTraceabilityPart.Tag = "TraceabilityPart"
        Me.textTraceabilityPart.TabIndex = 0
        Me.textTraceabilityPart.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textTraceabilityPart.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textTraceabilityPart.ReadOnly = False
        Me.textTraceabilityPart.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaTraceability, "TraceabilityPart"))
        Me.textTraceabilityPart.Multiline = True
        Me.textTraceabilityPart.MaxLength = 250
        Me.layoutManagerformaTraceability.Controls.Add(Me.textTraceabilityPart, 1, 4)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.textTraceabilityPart, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.textTraceabilityPart, 1)
        Me.textTraceabilityPart.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textTraceabilityPart.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textTraceabilityPart.Size = New System.Drawing.Size(576, 66)
        Me.textTraceabilityPart.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1TraceabilityHeatNo
        '
        Me.label1TraceabilityHeatNo.Location = New System.Drawing.Point(0, 0)
        Me.label1TraceabilityHeatNo.Name = "label1TraceabilityHeatNo"
        Me.label1TraceabilityHeatNo.TabIndex = 1
        Me.label1TraceabilityHeatNo.Tag = "labelTraceabilityHeatNo"
        Me.label1TraceabilityHeatNo.Text = "Traceability Heat No:"
        Me.label1TraceabilityHeatNo.StyleSetName = "FieldUltraLabel"
        CType(Me.label1TraceabilityHeatNo, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
        Me.label1TraceabilityHeatNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1TraceabilityHeatNo.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1TraceabilityHeatNo.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1TraceabilityHeatNo.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaTraceability.Controls.Add(Me.label1TraceabilityHeatNo, 0, 5)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.label1TraceabilityHeatNo, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.label1TraceabilityHeatNo, 1)
        Me.label1TraceabilityHeatNo.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1TraceabilityHeatNo.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1TraceabilityHeatNo.Size = New System.Drawing.Size(146, 23)
        '
        'textTraceabilityHeatNo
        '
        Me.textTraceabilityHeatNo.Location = New System.Drawing.Point(0, 0)
        Me.textTraceabilityHeatNo.Name = "textTraceabilityHeatNo"
        Me.textTraceabilityHeatNo.Tag = "TraceabilityHeatNo"
        Me.textTraceabilityHeatNo.TabIndex = 0
        Me.textTraceabilityHeatNo.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textTraceabilityHeatNo.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textTraceabilityHeatNo.ReadOnly = False
        Me.textTraceabilityHeatNo.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaTraceability, "TraceabilityHeatNo"))
        Me.textTraceabilityHeatNo.Multiline = True
        Me.textTraceabilityHeatNo.MaxLength = 250
        Me.layoutManagerformaTraceability.Controls.Add(Me.textTraceabilityHeatNo, 1, 5)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.textTraceabilityHeatNo, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.textTraceabilityHeatNo, 1)
        Me.textTraceabilityHeatNo.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textTraceabilityHeatNo.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textTraceabilityHeatNo.Size = New System.Drawing.Size(576, 66)
        Me.textTraceabilityHeatNo.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1TraceabilityPartUniqID
        '
        Me.label1TraceabilityPartUniqID.Location = New System.Drawing.Point(0, 0)
        Me.label1TraceabilityPartUniqID.Name = "label1TraceabilityPartUniqID"
        Me.label1TraceabilityPartUniqID.TabIndex = 1
        Me.label1TraceabilityPartUniqID.Tag = "labelTraceabilityPartUniqID"
        Me.label1TraceabilityPartUniqID.Text = "Traceability Part ID:"
        Me.label1TraceabilityPartUniqID.StyleSetName = "FieldUltraLabel"
        CType(Me.label1TraceabilityPartUniqID, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
        Me.label1TraceabilityPartUniqID.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1TraceabilityPartUniqID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1TraceabilityPartUniqID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1TraceabilityPartUniqID.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaTraceability.Controls.Add(Me.label1TraceabilityPartUniqID, 0, 6)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.label1TraceabilityPartUniqID, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.label1TraceabilityPartUniqID, 1)
        Me.label1TraceabilityPartUniqID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1TraceabilityPartUniqID.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1TraceabilityPartUniqID.Size = New System.Drawing.Size(140, 23)
        '
        'textTraceabilityPartUniqID
        '
        Me.textTraceabilityPartUniqID.Location = New System.Drawing.Point(0, 0)
        Me.textTraceabilityPartUniqID.Name = "textTraceabilityPartUniqID"
        Me.textTraceabilityPartUniqID.Tag = "TraceabilityPartUniqID"
        Me.textTraceabilityPartUniqID.TabIndex = 0
        Me.textTraceabilityPartUniqID.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textTraceabilityPartUniqID.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textTraceabilityPartUniqID.ReadOnly = False
        Me.textTraceabilityPartUniqID.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaTraceability, "TraceabilityPartUniqID"))
        Me.textTraceabilityPartUniqID.Multiline = True
        Me.textTraceabilityPartUniqID.MaxLength = 250
        Me.layoutManagerformaTraceability.Controls.Add(Me.textTraceabilityPartUniqID, 1, 6)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.textTraceabilityPartUniqID, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.textTraceabilityPartUniqID, 1)
        Me.textTraceabilityPartUniqID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textTraceabilityPartUniqID.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textTraceabilityPartUniqID.Size = New System.Drawing.Size(576, 66)
        Me.textTraceabilityPartUniqID.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1TraceabilityHeatIndex
        '
        Me.label1TraceabilityHeatIndex.Location = New System.Drawing.Point(0, 0)
        Me.label1TraceabilityHeatIndex.Name = "label1TraceabilityHeatIndex"
        Me.label1TraceabilityHeatIndex.TabIndex = 1
        Me.label1TraceabilityHeatIndex.Tag = "labelTraceabilityHeatIndex"
        Me.label1TraceabilityHeatIndex.Text = "Traceability Heat Index:"
        Me.label1TraceabilityHeatIndex.StyleSetName = "FieldUltraLabel"
        CType(Me.label1TraceabilityHeatIndex, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
        Me.label1TraceabilityHeatIndex.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1TraceabilityHeatIndex.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1TraceabilityHeatIndex.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1TraceabilityHeatIndex.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaTraceability.Controls.Add(Me.label1TraceabilityHeatIndex, 0, 7)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.label1TraceabilityHeatIndex, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.label1TraceabilityHeatIndex, 1)
        Me.label1TraceabilityHeatIndex.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1TraceabilityHeatIndex.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1TraceabilityHeatIndex.Size = New System.Drawing.Size(165, 23)
        '
        'textTraceabilityHeatIndex
        '
        Me.textTraceabilityHeatIndex.Location = New System.Drawing.Point(0, 0)
        Me.textTraceabilityHeatIndex.Name = "textTraceabilityHeatIndex"
        Me.textTraceabilityHeatIndex.Tag = "TraceabilityHeatIndex"
        Me.textTraceabilityHeatIndex.TabIndex = 0
        Me.textTraceabilityHeatIndex.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textTraceabilityHeatIndex.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textTraceabilityHeatIndex.ReadOnly = False
        Me.textTraceabilityHeatIndex.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaTraceability, "TraceabilityHeatIndex"))
        Me.textTraceabilityHeatIndex.Multiline = True
        Me.textTraceabilityHeatIndex.MaxLength = 250
        Me.layoutManagerformaTraceability.Controls.Add(Me.textTraceabilityHeatIndex, 1, 7)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.textTraceabilityHeatIndex, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.textTraceabilityHeatIndex, 1)
        Me.textTraceabilityHeatIndex.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textTraceabilityHeatIndex.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textTraceabilityHeatIndex.Size = New System.Drawing.Size(576, 66)
        Me.textTraceabilityHeatIndex.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1TraceabilityIsVisual
        '
        Me.label1TraceabilityIsVisual.Location = New System.Drawing.Point(0, 0)
        Me.label1TraceabilityIsVisual.Name = "label1TraceabilityIsVisual"
        Me.label1TraceabilityIsVisual.TabIndex = 1
        Me.label1TraceabilityIsVisual.Tag = "labelTraceabilityIsVisual"
        Me.label1TraceabilityIsVisual.Text = "Traceability Is Visual:"
        Me.label1TraceabilityIsVisual.StyleSetName = "FieldUltraLabel"
        CType(Me.label1TraceabilityIsVisual, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
        Me.label1TraceabilityIsVisual.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1TraceabilityIsVisual.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1TraceabilityIsVisual.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1TraceabilityIsVisual.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaTraceability.Controls.Add(Me.label1TraceabilityIsVisual, 0, 8)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.label1TraceabilityIsVisual, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.label1TraceabilityIsVisual, 1)
        Me.label1TraceabilityIsVisual.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1TraceabilityIsVisual.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1TraceabilityIsVisual.Size = New System.Drawing.Size(149, 23)
        '
        'textTraceabilityIsVisual
        '
        Me.textTraceabilityIsVisual.Location = New System.Drawing.Point(0, 0)
        Me.textTraceabilityIsVisual.Name = "textTraceabilityIsVisual"
        Me.textTraceabilityIsVisual.Tag = "TraceabilityIsVisual"
        Me.textTraceabilityIsVisual.TabIndex = 0
        Me.textTraceabilityIsVisual.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textTraceabilityIsVisual.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textTraceabilityIsVisual.ReadOnly = False
        Me.textTraceabilityIsVisual.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaTraceability, "TraceabilityIsVisual"))
        Me.textTraceabilityIsVisual.Multiline = True
        Me.textTraceabilityIsVisual.MaxLength = 250
        Me.layoutManagerformaTraceability.Controls.Add(Me.textTraceabilityIsVisual, 1, 8)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.textTraceabilityIsVisual, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.textTraceabilityIsVisual, 1)
        Me.textTraceabilityIsVisual.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textTraceabilityIsVisual.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textTraceabilityIsVisual.Size = New System.Drawing.Size(576, 66)
        Me.textTraceabilityIsVisual.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1TraceabilityRT
        '
        Me.label1TraceabilityRT.Location = New System.Drawing.Point(0, 0)
        Me.label1TraceabilityRT.Name = "label1TraceabilityRT"
        Me.label1TraceabilityRT.TabIndex = 1
        Me.label1TraceabilityRT.Tag = "labelTraceabilityRT"
        Me.label1TraceabilityRT.Text = "Traceability RT:"
        Me.label1TraceabilityRT.StyleSetName = "FieldUltraLabel"
        CType(Me.label1TraceabilityRT, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
        Me.label1TraceabilityRT.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1TraceabilityRT.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1TraceabilityRT.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1TraceabilityRT.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaTraceability.Controls.Add(Me.label1TraceabilityRT, 0, 9)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.label1TraceabilityRT, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.label1TraceabilityRT, 1)
        Me.label1TraceabilityRT.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1TraceabilityRT.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1TraceabilityRT.Size = New System.Drawing.Size(112, 23)
        '
        'textTraceabilityRT
        '
        Me.textTraceabilityRT.Location = New System.Drawing.Point(0, 0)
        Me.textTraceabilityRT.Name = "textTraceabilityRT"
        Me.textTraceabilityRT.Tag = "TraceabilityRT"
        Me.textTraceabilityRT.TabIndex = 0
        Me.textTraceabilityRT.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textTraceabilityRT.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textTraceabilityRT.ReadOnly = False
        Me.textTraceabilityRT.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaTraceability, "TraceabilityRT"))
        Me.textTraceabilityRT.Multiline = True
        Me.textTraceabilityRT.MaxLength = 250
        Me.layoutManagerformaTraceability.Controls.Add(Me.textTraceabilityRT, 1, 9)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.textTraceabilityRT, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.textTraceabilityRT, 1)
        Me.textTraceabilityRT.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textTraceabilityRT.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textTraceabilityRT.Size = New System.Drawing.Size(576, 66)
        Me.textTraceabilityRT.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1TraceabilityMP
        '
        Me.label1TraceabilityMP.Location = New System.Drawing.Point(0, 0)
        Me.label1TraceabilityMP.Name = "label1TraceabilityMP"
        Me.label1TraceabilityMP.TabIndex = 1
        Me.label1TraceabilityMP.Tag = "labelTraceabilityMP"
        Me.label1TraceabilityMP.Text = "Traceability MP:"
        Me.label1TraceabilityMP.StyleSetName = "FieldUltraLabel"
        CType(Me.label1TraceabilityMP, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
        Me.label1TraceabilityMP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1TraceabilityMP.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1TraceabilityMP.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1TraceabilityMP.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaTraceability.Controls.Add(Me.label1TraceabilityMP, 0, 10)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.label1TraceabilityMP, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.label1TraceabilityMP, 1)
        Me.label1TraceabilityMP.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1TraceabilityMP.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1TraceabilityMP.Size = New System.Drawing.Size(115, 23)
        '
        'textTraceabilityMP
        '
        Me.textTraceabilityMP.Location = New System.Drawing.Point(0, 0)
        Me.textTraceabilityMP.Name = "textTraceabilityMP"
        Me.textTraceabilityMP.Tag = "TraceabilityMP"
        Me.textTraceabilityMP.TabIndex = 0
        Me.textTraceabilityMP.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textTraceabilityMP.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textTraceabilityMP.ReadOnly = False
        Me.textTraceabilityMP.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaTraceability, "TraceabilityMP"))
        Me.textTraceabilityMP.Multiline = True
        Me.textTraceabilityMP.MaxLength = 250
        Me.layoutManagerformaTraceability.Controls.Add(Me.textTraceabilityMP, 1, 10)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.textTraceabilityMP, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.textTraceabilityMP, 1)
        Me.textTraceabilityMP.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textTraceabilityMP.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textTraceabilityMP.Size = New System.Drawing.Size(576, 66)
        Me.textTraceabilityMP.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1TraceabilityUT
        '
        Me.label1TraceabilityUT.Location = New System.Drawing.Point(0, 0)
        Me.label1TraceabilityUT.Name = "label1TraceabilityUT"
        Me.label1TraceabilityUT.TabIndex = 1
        Me.label1TraceabilityUT.Tag = "labelTraceabilityUT"
        Me.label1TraceabilityUT.Text = "Traceability UT:"
        Me.label1TraceabilityUT.StyleSetName = "FieldUltraLabel"
        CType(Me.label1TraceabilityUT, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
        Me.label1TraceabilityUT.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1TraceabilityUT.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1TraceabilityUT.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1TraceabilityUT.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaTraceability.Controls.Add(Me.label1TraceabilityUT, 0, 11)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.label1TraceabilityUT, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.label1TraceabilityUT, 1)
        Me.label1TraceabilityUT.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1TraceabilityUT.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1TraceabilityUT.Size = New System.Drawing.Size(112, 23)
        '
        'textTraceabilityUT
        '
        Me.textTraceabilityUT.Location = New System.Drawing.Point(0, 0)
        Me.textTraceabilityUT.Name = "textTraceabilityUT"
        Me.textTraceabilityUT.Tag = "TraceabilityUT"
        Me.textTraceabilityUT.TabIndex = 0
        Me.textTraceabilityUT.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textTraceabilityUT.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textTraceabilityUT.ReadOnly = False
        Me.textTraceabilityUT.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaTraceability, "TraceabilityUT"))
        Me.textTraceabilityUT.Multiline = True
        Me.textTraceabilityUT.MaxLength = 250
        Me.layoutManagerformaTraceability.Controls.Add(Me.textTraceabilityUT, 1, 11)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.textTraceabilityUT, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.textTraceabilityUT, 1)
        Me.textTraceabilityUT.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textTraceabilityUT.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textTraceabilityUT.Size = New System.Drawing.Size(576, 66)
        Me.textTraceabilityUT.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1TraceabilityNDTReportNo
        '
        Me.label1TraceabilityNDTReportNo.Location = New System.Drawing.Point(0, 0)
        Me.label1TraceabilityNDTReportNo.Name = "label1TraceabilityNDTReportNo"
        Me.label1TraceabilityNDTReportNo.TabIndex = 1
        Me.label1TraceabilityNDTReportNo.Tag = "labelTraceabilityNDTReportNo"
        Me.label1TraceabilityNDTReportNo.Text = "Traceability NDT Report No:"
        Me.label1TraceabilityNDTReportNo.StyleSetName = "FieldUltraLabel"
        CType(Me.label1TraceabilityNDTReportNo, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
        Me.label1TraceabilityNDTReportNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1TraceabilityNDTReportNo.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1TraceabilityNDTReportNo.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1TraceabilityNDTReportNo.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaTraceability.Controls.Add(Me.label1TraceabilityNDTReportNo, 0, 12)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.label1TraceabilityNDTReportNo, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.label1TraceabilityNDTReportNo, 1)
        Me.label1TraceabilityNDTReportNo.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1TraceabilityNDTReportNo.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1TraceabilityNDTReportNo.Size = New System.Drawing.Size(189, 23)
        '
        'textTraceabilityNDTReportNo
        '
        Me.textTraceabilityNDTReportNo.Location = New System.Drawing.Point(0, 0)
        Me.textTraceabilityNDTReportNo.Name = "textTraceabilityNDTReportNo"
        Me.textTraceabilityNDTReportNo.Tag = "TraceabilityNDTReportNo"
        Me.textTraceabilityNDTReportNo.TabIndex = 0
        Me.textTraceabilityNDTReportNo.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textTraceabilityNDTReportNo.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textTraceabilityNDTReportNo.ReadOnly = False
        Me.textTraceabilityNDTReportNo.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaTraceability, "TraceabilityNDTReportNo"))
        Me.textTraceabilityNDTReportNo.Multiline = True
        Me.textTraceabilityNDTReportNo.MaxLength = 250
        Me.layoutManagerformaTraceability.Controls.Add(Me.textTraceabilityNDTReportNo, 1, 12)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.textTraceabilityNDTReportNo, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.textTraceabilityNDTReportNo, 1)
        Me.textTraceabilityNDTReportNo.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textTraceabilityNDTReportNo.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textTraceabilityNDTReportNo.Size = New System.Drawing.Size(576, 66)
        Me.textTraceabilityNDTReportNo.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1TraceabilityNDTResult
        '
        Me.label1TraceabilityNDTResult.Location = New System.Drawing.Point(0, 0)
        Me.label1TraceabilityNDTResult.Name = "label1TraceabilityNDTResult"
        Me.label1TraceabilityNDTResult.TabIndex = 1
        Me.label1TraceabilityNDTResult.Tag = "labelTraceabilityNDTResult"
        Me.label1TraceabilityNDTResult.Text = "Traceability NDT Result:"
        Me.label1TraceabilityNDTResult.StyleSetName = "FieldUltraLabel"
        CType(Me.label1TraceabilityNDTResult, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
        Me.label1TraceabilityNDTResult.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1TraceabilityNDTResult.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1TraceabilityNDTResult.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1TraceabilityNDTResult.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaTraceability.Controls.Add(Me.label1TraceabilityNDTResult, 0, 13)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.label1TraceabilityNDTResult, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.label1TraceabilityNDTResult, 1)
        Me.label1TraceabilityNDTResult.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1TraceabilityNDTResult.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1TraceabilityNDTResult.Size = New System.Drawing.Size(165, 23)
        '
        'textTraceabilityNDTResult
        '
        Me.textTraceabilityNDTResult.Location = New System.Drawing.Point(0, 0)
        Me.textTraceabilityNDTResult.Name = "textTraceabilityNDTResult"
        Me.textTraceabilityNDTResult.Tag = "TraceabilityNDTResult"
        Me.textTraceabilityNDTResult.TabIndex = 0
        Me.textTraceabilityNDTResult.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textTraceabilityNDTResult.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textTraceabilityNDTResult.ReadOnly = False
        Me.textTraceabilityNDTResult.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaTraceability, "TraceabilityNDTResult"))
        Me.textTraceabilityNDTResult.Multiline = True
        Me.textTraceabilityNDTResult.MaxLength = 250
        Me.layoutManagerformaTraceability.Controls.Add(Me.textTraceabilityNDTResult, 1, 13)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.textTraceabilityNDTResult, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.textTraceabilityNDTResult, 1)
        Me.textTraceabilityNDTResult.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textTraceabilityNDTResult.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textTraceabilityNDTResult.Size = New System.Drawing.Size(576, 66)
        Me.textTraceabilityNDTResult.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1TraceabilityDrawing
        '
        Me.label1TraceabilityDrawing.Location = New System.Drawing.Point(0, 0)
        Me.label1TraceabilityDrawing.Name = "label1TraceabilityDrawing"
        Me.label1TraceabilityDrawing.TabIndex = 1
        Me.label1TraceabilityDrawing.Tag = "labelTraceabilityDrawing"
        Me.label1TraceabilityDrawing.Text = "Traceability Drawing:"
        Me.label1TraceabilityDrawing.StyleSetName = "FieldUltraLabel"
        CType(Me.label1TraceabilityDrawing, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
        Me.label1TraceabilityDrawing.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1TraceabilityDrawing.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1TraceabilityDrawing.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1TraceabilityDrawing.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaTraceability.Controls.Add(Me.label1TraceabilityDrawing, 0, 14)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.label1TraceabilityDrawing, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.label1TraceabilityDrawing, 1)
        Me.label1TraceabilityDrawing.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1TraceabilityDrawing.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1TraceabilityDrawing.Size = New System.Drawing.Size(148, 23)
        '
        'textTraceabilityDrawing
        '
        Me.textTraceabilityDrawing.Location = New System.Drawing.Point(0, 0)
        Me.textTraceabilityDrawing.Name = "textTraceabilityDrawing"
        Me.textTraceabilityDrawing.Tag = "TraceabilityDrawing"
        Me.textTraceabilityDrawing.TabIndex = 0
        Me.textTraceabilityDrawing.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textTraceabilityDrawing.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textTraceabilityDrawing.ReadOnly = False
        Me.textTraceabilityDrawing.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaTraceability, "TraceabilityDrawing"))
        Me.textTraceabilityDrawing.Multiline = True
        Me.textTraceabilityDrawing.MaxLength = 250
        Me.layoutManagerformaTraceability.Controls.Add(Me.textTraceabilityDrawing, 1, 14)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.textTraceabilityDrawing, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.textTraceabilityDrawing, 1)
        Me.textTraceabilityDrawing.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textTraceabilityDrawing.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textTraceabilityDrawing.Size = New System.Drawing.Size(576, 66)
        Me.textTraceabilityDrawing.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1TraceabilitySpoolNumber
        '
        Me.label1TraceabilitySpoolNumber.Location = New System.Drawing.Point(0, 0)
        Me.label1TraceabilitySpoolNumber.Name = "label1TraceabilitySpoolNumber"
        Me.label1TraceabilitySpoolNumber.TabIndex = 1
        Me.label1TraceabilitySpoolNumber.Tag = "labelTraceabilitySpoolNumber"
        Me.label1TraceabilitySpoolNumber.Text = "Traceability Spool Number:"
        Me.label1TraceabilitySpoolNumber.StyleSetName = "FieldUltraLabel"
        CType(Me.label1TraceabilitySpoolNumber, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
        Me.label1TraceabilitySpoolNumber.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1TraceabilitySpoolNumber.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1TraceabilitySpoolNumber.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1TraceabilitySpoolNumber.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaTraceability.Controls.Add(Me.label1TraceabilitySpoolNumber, 0, 15)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.label1TraceabilitySpoolNumber, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.label1TraceabilitySpoolNumber, 1)
        Me.label1TraceabilitySpoolNumber.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1TraceabilitySpoolNumber.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1TraceabilitySpoolNumber.Size = New System.Drawing.Size(183, 23)
        '
        'textTraceabilitySpoolNumber
        '
        Me.textTraceabilitySpoolNumber.Location = New System.Drawing.Point(0, 0)
        Me.textTraceabilitySpoolNumber.Name = "textTraceabilitySpoolNumber"
        Me.textTraceabilitySpoolNumber.Tag = "TraceabilitySpoolNumber"
        Me.textTraceabilitySpoolNumber.TabIndex = 0
        Me.textTraceabilitySpoolNumber.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textTraceabilitySpoolNumber.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textTraceabilitySpoolNumber.ReadOnly = False
        Me.textTraceabilitySpoolNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaTraceability, "TraceabilitySpoolNumber"))
        Me.textTraceabilitySpoolNumber.Multiline = True
        Me.textTraceabilitySpoolNumber.MaxLength = 250
        Me.layoutManagerformaTraceability.Controls.Add(Me.textTraceabilitySpoolNumber, 1, 15)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.textTraceabilitySpoolNumber, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.textTraceabilitySpoolNumber, 1)
        Me.textTraceabilitySpoolNumber.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textTraceabilitySpoolNumber.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textTraceabilitySpoolNumber.Size = New System.Drawing.Size(576, 66)
        Me.textTraceabilitySpoolNumber.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1TraceabilityWelderID1
        '
        Me.label1TraceabilityWelderID1.Location = New System.Drawing.Point(0, 0)
        Me.label1TraceabilityWelderID1.Name = "label1TraceabilityWelderID1"
        Me.label1TraceabilityWelderID1.TabIndex = 1
        Me.label1TraceabilityWelderID1.Tag = "labelTraceabilityWelderID1"
        Me.label1TraceabilityWelderID1.Text = "Traceability Welder I D1:"
        Me.label1TraceabilityWelderID1.StyleSetName = "FieldUltraLabel"
        CType(Me.label1TraceabilityWelderID1, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
        Me.label1TraceabilityWelderID1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1TraceabilityWelderID1.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1TraceabilityWelderID1.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1TraceabilityWelderID1.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaTraceability.Controls.Add(Me.label1TraceabilityWelderID1, 0, 16)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.label1TraceabilityWelderID1, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.label1TraceabilityWelderID1, 1)
        Me.label1TraceabilityWelderID1.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1TraceabilityWelderID1.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1TraceabilityWelderID1.Size = New System.Drawing.Size(170, 23)
        '
        'textTraceabilityWelderID1
        '
        Me.textTraceabilityWelderID1.Location = New System.Drawing.Point(0, 0)
        Me.textTraceabilityWelderID1.Name = "textTraceabilityWelderID1"
        Me.textTraceabilityWelderID1.Tag = "TraceabilityWelderID1"
        Me.textTraceabilityWelderID1.TabIndex = 0
        Me.textTraceabilityWelderID1.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textTraceabilityWelderID1.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textTraceabilityWelderID1.ReadOnly = False
        Me.textTraceabilityWelderID1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaTraceability, "TraceabilityWelderID1"))
        Me.textTraceabilityWelderID1.Multiline = True
        Me.textTraceabilityWelderID1.MaxLength = 250
        Me.layoutManagerformaTraceability.Controls.Add(Me.textTraceabilityWelderID1, 1, 16)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.textTraceabilityWelderID1, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.textTraceabilityWelderID1, 1)
        Me.textTraceabilityWelderID1.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textTraceabilityWelderID1.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textTraceabilityWelderID1.Size = New System.Drawing.Size(576, 66)
        Me.textTraceabilityWelderID1.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1TraceabilityWelderID2
        '
        Me.label1TraceabilityWelderID2.Location = New System.Drawing.Point(0, 0)
        Me.label1TraceabilityWelderID2.Name = "label1TraceabilityWelderID2"
        Me.label1TraceabilityWelderID2.TabIndex = 1
        Me.label1TraceabilityWelderID2.Tag = "labelTraceabilityWelderID2"
        Me.label1TraceabilityWelderID2.Text = "Traceability Welder I D2:"
        Me.label1TraceabilityWelderID2.StyleSetName = "FieldUltraLabel"
        CType(Me.label1TraceabilityWelderID2, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
        Me.label1TraceabilityWelderID2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1TraceabilityWelderID2.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1TraceabilityWelderID2.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1TraceabilityWelderID2.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaTraceability.Controls.Add(Me.label1TraceabilityWelderID2, 0, 17)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.label1TraceabilityWelderID2, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.label1TraceabilityWelderID2, 1)
        Me.label1TraceabilityWelderID2.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1TraceabilityWelderID2.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1TraceabilityWelderID2.Size = New System.Drawing.Size(170, 23)
        '
        'textTraceabilityWelderID2
        '
        Me.textTraceabilityWelderID2.Location = New System.Drawing.Point(0, 0)
        Me.textTraceabilityWelderID2.Name = "textTraceabilityWelderID2"
        Me.textTraceabilityWelderID2.Tag = "TraceabilityWelderID2"
        Me.textTraceabilityWelderID2.TabIndex = 0
        Me.textTraceabilityWelderID2.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textTraceabilityWelderID2.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textTraceabilityWelderID2.ReadOnly = False
        Me.textTraceabilityWelderID2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaTraceability, "TraceabilityWelderID2"))
        Me.textTraceabilityWelderID2.Multiline = True
        Me.textTraceabilityWelderID2.MaxLength = 250
        Me.layoutManagerformaTraceability.Controls.Add(Me.textTraceabilityWelderID2, 1, 17)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.textTraceabilityWelderID2, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.textTraceabilityWelderID2, 1)
        Me.textTraceabilityWelderID2.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textTraceabilityWelderID2.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textTraceabilityWelderID2.Size = New System.Drawing.Size(576, 66)
        Me.textTraceabilityWelderID2.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1TraceabilityWelderID3
        '
        Me.label1TraceabilityWelderID3.Location = New System.Drawing.Point(0, 0)
        Me.label1TraceabilityWelderID3.Name = "label1TraceabilityWelderID3"
        Me.label1TraceabilityWelderID3.TabIndex = 1
        Me.label1TraceabilityWelderID3.Tag = "labelTraceabilityWelderID3"
        Me.label1TraceabilityWelderID3.Text = "Traceability Welder I D3:"
        Me.label1TraceabilityWelderID3.StyleSetName = "FieldUltraLabel"
        CType(Me.label1TraceabilityWelderID3, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
        Me.label1TraceabilityWelderID3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1TraceabilityWelderID3.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1TraceabilityWelderID3.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1TraceabilityWelderID3.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaTraceability.Controls.Add(Me.label1TraceabilityWelderID3, 0, 18)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.label1TraceabilityWelderID3, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.label1TraceabilityWelderID3, 1)
        Me.label1TraceabilityWelderID3.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1TraceabilityWelderID3.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1TraceabilityWelderID3.Size = New System.Drawing.Size(170, 23)
        '
        'textTraceabilityWelderID3
        '
        Me.textTraceabilityWelderID3.Location = New System.Drawing.Point(0, 0)
        Me.textTraceabilityWelderID3.Name = "textTraceabilityWelderID3"
        Me.textTraceabilityWelderID3.Tag = "TraceabilityWelderID3"
        Me.textTraceabilityWelderID3.TabIndex = 0
        Me.textTraceabilityWelderID3.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textTraceabilityWelderID3.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textTraceabilityWelderID3.ReadOnly = False
        Me.textTraceabilityWelderID3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaTraceability, "TraceabilityWelderID3"))
        Me.textTraceabilityWelderID3.Multiline = True
        Me.textTraceabilityWelderID3.MaxLength = 250
        Me.layoutManagerformaTraceability.Controls.Add(Me.textTraceabilityWelderID3, 1, 18)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.textTraceabilityWelderID3, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.textTraceabilityWelderID3, 1)
        Me.textTraceabilityWelderID3.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textTraceabilityWelderID3.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textTraceabilityWelderID3.Size = New System.Drawing.Size(576, 66)
        Me.textTraceabilityWelderID3.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1TraceabilityWelderID4
        '
        Me.label1TraceabilityWelderID4.Location = New System.Drawing.Point(0, 0)
        Me.label1TraceabilityWelderID4.Name = "label1TraceabilityWelderID4"
        Me.label1TraceabilityWelderID4.TabIndex = 1
        Me.label1TraceabilityWelderID4.Tag = "labelTraceabilityWelderID4"
        Me.label1TraceabilityWelderID4.Text = "Traceability Welder I D4:"
        Me.label1TraceabilityWelderID4.StyleSetName = "FieldUltraLabel"
        CType(Me.label1TraceabilityWelderID4, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
        Me.label1TraceabilityWelderID4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1TraceabilityWelderID4.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1TraceabilityWelderID4.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1TraceabilityWelderID4.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaTraceability.Controls.Add(Me.label1TraceabilityWelderID4, 0, 19)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.label1TraceabilityWelderID4, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.label1TraceabilityWelderID4, 1)
        Me.label1TraceabilityWelderID4.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1TraceabilityWelderID4.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1TraceabilityWelderID4.Size = New System.Drawing.Size(170, 23)
        '
        'textTraceabilityWelderID4
        '
        Me.textTraceabilityWelderID4.Location = New System.Drawing.Point(0, 0)
        Me.textTraceabilityWelderID4.Name = "textTraceabilityWelderID4"
        Me.textTraceabilityWelderID4.Tag = "TraceabilityWelderID4"
        Me.textTraceabilityWelderID4.TabIndex = 0
        Me.textTraceabilityWelderID4.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textTraceabilityWelderID4.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textTraceabilityWelderID4.ReadOnly = False
        Me.textTraceabilityWelderID4.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaTraceability, "TraceabilityWelderID4"))
        Me.textTraceabilityWelderID4.Multiline = True
        Me.textTraceabilityWelderID4.MaxLength = 250
        Me.layoutManagerformaTraceability.Controls.Add(Me.textTraceabilityWelderID4, 1, 19)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.textTraceabilityWelderID4, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.textTraceabilityWelderID4, 1)
        Me.textTraceabilityWelderID4.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textTraceabilityWelderID4.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textTraceabilityWelderID4.Size = New System.Drawing.Size(576, 66)
        Me.textTraceabilityWelderID4.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1TraceabilityPass1
        '
        Me.label1TraceabilityPass1.Location = New System.Drawing.Point(0, 0)
        Me.label1TraceabilityPass1.Name = "label1TraceabilityPass1"
        Me.label1TraceabilityPass1.TabIndex = 1
        Me.label1TraceabilityPass1.Tag = "labelTraceabilityPass1"
        Me.label1TraceabilityPass1.Text = "Traceability Pass1:"
        Me.label1TraceabilityPass1.StyleSetName = "FieldUltraLabel"
        CType(Me.label1TraceabilityPass1, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
        Me.label1TraceabilityPass1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1TraceabilityPass1.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1TraceabilityPass1.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1TraceabilityPass1.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaTraceability.Controls.Add(Me.label1TraceabilityPass1, 0, 20)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.label1TraceabilityPass1, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.label1TraceabilityPass1, 1)
        Me.label1TraceabilityPass1.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1TraceabilityPass1.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1TraceabilityPass1.Size = New System.Drawing.Size(132, 23)
        '
        'textTraceabilityPass1
        '
        Me.textTraceabilityPass1.Location = New System.Drawing.Point(0, 0)
        Me.textTraceabilityPass1.Name = "textTraceabilityPass1"
        Me.textTraceabilityPass1.Tag = "TraceabilityPass1"
        Me.textTraceabilityPass1.TabIndex = 0
        Me.textTraceabilityPass1.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textTraceabilityPass1.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textTraceabilityPass1.ReadOnly = False
        Me.textTraceabilityPass1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaTraceability, "TraceabilityPass1"))
        Me.textTraceabilityPass1.Multiline = True
        Me.textTraceabilityPass1.MaxLength = 250
        Me.layoutManagerformaTraceability.Controls.Add(Me.textTraceabilityPass1, 1, 20)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.textTraceabilityPass1, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.textTraceabilityPass1, 1)
        Me.textTraceabilityPass1.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textTraceabilityPass1.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textTraceabilityPass1.Size = New System.Drawing.Size(576, 66)
        Me.textTraceabilityPass1.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1TraceabilityPass2
        '
        Me.label1TraceabilityPass2.Location = New System.Drawing.Point(0, 0)
        Me.label1TraceabilityPass2.Name = "label1TraceabilityPass2"
        Me.label1TraceabilityPass2.TabIndex = 1
        Me.label1TraceabilityPass2.Tag = "labelTraceabilityPass2"
        Me.label1TraceabilityPass2.Text = "Traceability Pass2:"
        Me.label1TraceabilityPass2.StyleSetName = "FieldUltraLabel"
        CType(Me.label1TraceabilityPass2, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
        Me.label1TraceabilityPass2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1TraceabilityPass2.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1TraceabilityPass2.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1TraceabilityPass2.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaTraceability.Controls.Add(Me.label1TraceabilityPass2, 0, 21)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.label1TraceabilityPass2, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.label1TraceabilityPass2, 1)
        Me.label1TraceabilityPass2.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1TraceabilityPass2.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1TraceabilityPass2.Size = New System.Drawing.Size(132, 23)
        '
        'textTraceabilityPass2
        '
        Me.textTraceabilityPass2.Location = New System.Drawing.Point(0, 0)
        Me.textTraceabilityPass2.Name = "textTraceabilityPass2"
        Me.textTraceabilityPass2.Tag = "TraceabilityPass2"
        Me.textTraceabilityPass2.TabIndex = 0
        Me.textTraceabilityPass2.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textTraceabilityPass2.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textTraceabilityPass2.ReadOnly = False
        Me.textTraceabilityPass2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaTraceability, "TraceabilityPass2"))
        Me.textTraceabilityPass2.Multiline = True
        Me.textTraceabilityPass2.MaxLength = 250
        Me.layoutManagerformaTraceability.Controls.Add(Me.textTraceabilityPass2, 1, 21)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.textTraceabilityPass2, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.textTraceabilityPass2, 1)
        Me.textTraceabilityPass2.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textTraceabilityPass2.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textTraceabilityPass2.Size = New System.Drawing.Size(576, 66)
        Me.textTraceabilityPass2.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1TraceabilityPass3
        '
        Me.label1TraceabilityPass3.Location = New System.Drawing.Point(0, 0)
        Me.label1TraceabilityPass3.Name = "label1TraceabilityPass3"
        Me.label1TraceabilityPass3.TabIndex = 1
        Me.label1TraceabilityPass3.Tag = "labelTraceabilityPass3"
        Me.label1TraceabilityPass3.Text = "Traceability Pass3:"
        Me.label1TraceabilityPass3.StyleSetName = "FieldUltraLabel"
        CType(Me.label1TraceabilityPass3, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
        Me.label1TraceabilityPass3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1TraceabilityPass3.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1TraceabilityPass3.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1TraceabilityPass3.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaTraceability.Controls.Add(Me.label1TraceabilityPass3, 0, 22)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.label1TraceabilityPass3, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.label1TraceabilityPass3, 1)
        Me.label1TraceabilityPass3.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1TraceabilityPass3.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1TraceabilityPass3.Size = New System.Drawing.Size(132, 23)
        '
        'textTraceabilityPass3
        '
        Me.textTraceabilityPass3.Location = New System.Drawing.Point(0, 0)
        Me.textTraceabilityPass3.Name = "textTraceabilityPass3"
        Me.textTraceabilityPass3.Tag = "TraceabilityPass3"
        Me.textTraceabilityPass3.TabIndex = 0
        Me.textTraceabilityPass3.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textTraceabilityPass3.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textTraceabilityPass3.ReadOnly = False
        Me.textTraceabilityPass3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaTraceability, "TraceabilityPass3"))
        Me.textTraceabilityPass3.Multiline = True
        Me.textTraceabilityPass3.MaxLength = 250
        Me.layoutManagerformaTraceability.Controls.Add(Me.textTraceabilityPass3, 1, 22)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.textTraceabilityPass3, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.textTraceabilityPass3, 1)
        Me.textTraceabilityPass3.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textTraceabilityPass3.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textTraceabilityPass3.Size = New System.Drawing.Size(576, 66)
        Me.textTraceabilityPass3.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1TraceabilityPass4
        '
        Me.label1TraceabilityPass4.Location = New System.Drawing.Point(0, 0)
        Me.label1TraceabilityPass4.Name = "label1TraceabilityPass4"
        Me.label1TraceabilityPass4.TabIndex = 1
        Me.label1TraceabilityPass4.Tag = "labelTraceabilityPass4"
        Me.label1TraceabilityPass4.Text = "Traceability Pass4:"
        Me.label1TraceabilityPass4.StyleSetName = "FieldUltraLabel"
        CType(Me.label1TraceabilityPass4, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
        Me.label1TraceabilityPass4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1TraceabilityPass4.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1TraceabilityPass4.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1TraceabilityPass4.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaTraceability.Controls.Add(Me.label1TraceabilityPass4, 0, 23)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.label1TraceabilityPass4, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.label1TraceabilityPass4, 1)
        Me.label1TraceabilityPass4.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1TraceabilityPass4.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1TraceabilityPass4.Size = New System.Drawing.Size(132, 23)
        '
        'textTraceabilityPass4
        '
        Me.textTraceabilityPass4.Location = New System.Drawing.Point(0, 0)
        Me.textTraceabilityPass4.Name = "textTraceabilityPass4"
        Me.textTraceabilityPass4.Tag = "TraceabilityPass4"
        Me.textTraceabilityPass4.TabIndex = 0
        Me.textTraceabilityPass4.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textTraceabilityPass4.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textTraceabilityPass4.ReadOnly = False
        Me.textTraceabilityPass4.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaTraceability, "TraceabilityPass4"))
        Me.textTraceabilityPass4.Multiline = True
        Me.textTraceabilityPass4.MaxLength = 250
        Me.layoutManagerformaTraceability.Controls.Add(Me.textTraceabilityPass4, 1, 23)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.textTraceabilityPass4, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.textTraceabilityPass4, 1)
        Me.textTraceabilityPass4.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textTraceabilityPass4.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textTraceabilityPass4.Size = New System.Drawing.Size(576, 66)
        Me.textTraceabilityPass4.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1TraceabilityProcess1
        '
        Me.label1TraceabilityProcess1.Location = New System.Drawing.Point(0, 0)
        Me.label1TraceabilityProcess1.Name = "label1TraceabilityProcess1"
        Me.label1TraceabilityProcess1.TabIndex = 1
        Me.label1TraceabilityProcess1.Tag = "labelTraceabilityProcess1"
        Me.label1TraceabilityProcess1.Text = "Traceability Process1:"
        Me.label1TraceabilityProcess1.StyleSetName = "FieldUltraLabel"
        CType(Me.label1TraceabilityProcess1, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
        Me.label1TraceabilityProcess1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1TraceabilityProcess1.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1TraceabilityProcess1.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1TraceabilityProcess1.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaTraceability.Controls.Add(Me.label1TraceabilityProcess1, 0, 24)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.label1TraceabilityProcess1, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.label1TraceabilityProcess1, 1)
        Me.label1TraceabilityProcess1.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1TraceabilityProcess1.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1TraceabilityProcess1.Size = New System.Drawing.Size(151, 23)
        '
        'textTraceabilityProcess1
        '
        Me.textTraceabilityProcess1.Location = New System.Drawing.Point(0, 0)
        Me.textTraceabilityProcess1.Name = "textTraceabilityProcess1"
        Me.textTraceabilityProcess1.Tag = "TraceabilityProcess1"
        Me.textTraceabilityProcess1.TabIndex = 0
        Me.textTraceabilityProcess1.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textTraceabilityProcess1.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textTraceabilityProcess1.ReadOnly = False
        Me.textTraceabilityProcess1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaTraceability, "TraceabilityProcess1"))
        Me.textTraceabilityProcess1.Multiline = True
        Me.textTraceabilityProcess1.MaxLength = 250
        Me.layoutManagerformaTraceability.Controls.Add(Me.textTraceabilityProcess1, 1, 24)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.textTraceabilityProcess1, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.textTraceabilityProcess1, 1)
        Me.textTraceabilityProcess1.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textTraceabilityProcess1.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textTraceabilityProcess1.Size = New System.Drawing.Size(576, 66)
        Me.textTraceabilityProcess1.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1TraceabilityProcess2
        '
        Me.label1TraceabilityProcess2.Location = New System.Drawing.Point(0, 0)
        Me.label1TraceabilityProcess2.Name = "label1TraceabilityProcess2"
        Me.label1TraceabilityProcess2.TabIndex = 1
        Me.label1TraceabilityProcess2.Tag = "labelTraceabilityProcess2"
        Me.label1TraceabilityProcess2.Text = "Traceability Process2:"
        Me.label1TraceabilityProcess2.StyleSetName = "FieldUltraLabel"
        CType(Me.label1TraceabilityProcess2, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
        Me.label1TraceabilityProcess2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1TraceabilityProcess2.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1TraceabilityProcess2.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1TraceabilityProcess2.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaTraceability.Controls.Add(Me.label1TraceabilityProcess2, 0, 25)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.label1TraceabilityProcess2, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.label1TraceabilityProcess2, 1)
        Me.label1TraceabilityProcess2.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1TraceabilityProcess2.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1TraceabilityProcess2.Size = New System.Drawing.Size(151, 23)
        '
        'textTraceabilityProcess2
        '
        Me.textTraceabilityProcess2.Location = New System.Drawing.Point(0, 0)
        Me.textTraceabilityProcess2.Name = "textTraceabilityProcess2"
        Me.textTraceabilityProcess2.Tag = "TraceabilityProcess2"
        Me.textTraceabilityProcess2.TabIndex = 0
        Me.textTraceabilityProcess2.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textTraceabilityProcess2.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textTraceabilityProcess2.ReadOnly = False
        Me.textTraceabilityProcess2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaTraceability, "TraceabilityProcess2"))
        Me.textTraceabilityProcess2.Multiline = True
        Me.textTraceabilityProcess2.MaxLength = 250
        Me.layoutManagerformaTraceability.Controls.Add(Me.textTraceabilityProcess2, 1, 25)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.textTraceabilityProcess2, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.textTraceabilityProcess2, 1)
        Me.textTraceabilityProcess2.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textTraceabilityProcess2.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textTraceabilityProcess2.Size = New System.Drawing.Size(576, 66)
        Me.textTraceabilityProcess2.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1TraceabilityProcess3
        '
        Me.label1TraceabilityProcess3.Location = New System.Drawing.Point(0, 0)
        Me.label1TraceabilityProcess3.Name = "label1TraceabilityProcess3"
        Me.label1TraceabilityProcess3.TabIndex = 1
        Me.label1TraceabilityProcess3.Tag = "labelTraceabilityProcess3"
        Me.label1TraceabilityProcess3.Text = "Traceability Process3:"
        Me.label1TraceabilityProcess3.StyleSetName = "FieldUltraLabel"
        CType(Me.label1TraceabilityProcess3, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
        Me.label1TraceabilityProcess3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1TraceabilityProcess3.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1TraceabilityProcess3.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1TraceabilityProcess3.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaTraceability.Controls.Add(Me.label1TraceabilityProcess3, 0, 26)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.label1TraceabilityProcess3, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.label1TraceabilityProcess3, 1)
        Me.label1TraceabilityProcess3.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1TraceabilityProcess3.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1TraceabilityProcess3.Size = New System.Drawing.Size(151, 23)
        '
        'textTraceabilityProcess3
        '
        Me.textTraceabilityProcess3.Location = New System.Drawing.Point(0, 0)
        Me.textTraceabilityProcess3.Name = "textTraceabilityProcess3"
        Me.textTraceabilityProcess3.Tag = "TraceabilityProcess3"
        Me.textTraceabilityProcess3.TabIndex = 0
        Me.textTraceabilityProcess3.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textTraceabilityProcess3.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textTraceabilityProcess3.ReadOnly = False
        Me.textTraceabilityProcess3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaTraceability, "TraceabilityProcess3"))
        Me.textTraceabilityProcess3.Multiline = True
        Me.textTraceabilityProcess3.MaxLength = 250
        Me.layoutManagerformaTraceability.Controls.Add(Me.textTraceabilityProcess3, 1, 26)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.textTraceabilityProcess3, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.textTraceabilityProcess3, 1)
        Me.textTraceabilityProcess3.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textTraceabilityProcess3.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textTraceabilityProcess3.Size = New System.Drawing.Size(576, 66)
        Me.textTraceabilityProcess3.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1TraceabilityProcess4
        '
        Me.label1TraceabilityProcess4.Location = New System.Drawing.Point(0, 0)
        Me.label1TraceabilityProcess4.Name = "label1TraceabilityProcess4"
        Me.label1TraceabilityProcess4.TabIndex = 1
        Me.label1TraceabilityProcess4.Tag = "labelTraceabilityProcess4"
        Me.label1TraceabilityProcess4.Text = "Traceability Process4:"
        Me.label1TraceabilityProcess4.StyleSetName = "FieldUltraLabel"
        CType(Me.label1TraceabilityProcess4, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
        Me.label1TraceabilityProcess4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1TraceabilityProcess4.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1TraceabilityProcess4.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1TraceabilityProcess4.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaTraceability.Controls.Add(Me.label1TraceabilityProcess4, 0, 27)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.label1TraceabilityProcess4, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.label1TraceabilityProcess4, 1)
        Me.label1TraceabilityProcess4.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1TraceabilityProcess4.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1TraceabilityProcess4.Size = New System.Drawing.Size(151, 23)
        '
        'textTraceabilityProcess4
        '
        Me.textTraceabilityProcess4.Location = New System.Drawing.Point(0, 0)
        Me.textTraceabilityProcess4.Name = "textTraceabilityProcess4"
        Me.textTraceabilityProcess4.Tag = "TraceabilityProcess4"
        Me.textTraceabilityProcess4.TabIndex = 0
        Me.textTraceabilityProcess4.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textTraceabilityProcess4.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textTraceabilityProcess4.ReadOnly = False
        Me.textTraceabilityProcess4.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaTraceability, "TraceabilityProcess4"))
        Me.textTraceabilityProcess4.Multiline = True
        Me.textTraceabilityProcess4.MaxLength = 250
        Me.layoutManagerformaTraceability.Controls.Add(Me.textTraceabilityProcess4, 1, 27)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.textTraceabilityProcess4, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.textTraceabilityProcess4, 1)
        Me.textTraceabilityProcess4.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textTraceabilityProcess4.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textTraceabilityProcess4.Size = New System.Drawing.Size(576, 66)
        Me.textTraceabilityProcess4.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1TraceabilityBatch1
        '
        Me.label1TraceabilityBatch1.Location = New System.Drawing.Point(0, 0)
        Me.label1TraceabilityBatch1.Name = "label1TraceabilityBatch1"
        Me.label1TraceabilityBatch1.TabIndex = 1
        Me.label1TraceabilityBatch1.Tag = "labelTraceabilityBatch1"
        Me.label1TraceabilityBatch1.Text = "Traceability Batch1:"
        Me.label1TraceabilityBatch1.StyleSetName = "FieldUltraLabel"
        CType(Me.label1TraceabilityBatch1, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
        Me.label1TraceabilityBatch1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1TraceabilityBatch1.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1TraceabilityBatch1.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1TraceabilityBatch1.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaTraceability.Controls.Add(Me.label1TraceabilityBatch1, 0, 28)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.label1TraceabilityBatch1, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.label1TraceabilityBatch1, 1)
        Me.label1TraceabilityBatch1.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1TraceabilityBatch1.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1TraceabilityBatch1.Size = New System.Drawing.Size(139, 23)
        '
        'textTraceabilityBatch1
        '
        Me.textTraceabilityBatch1.Location = New System.Drawing.Point(0, 0)
        Me.textTraceabilityBatch1.Name = "textTraceabilityBatch1"
        Me.textTraceabilityBatch1.Tag = "TraceabilityBatch1"
        Me.textTraceabilityBatch1.TabIndex = 0
        Me.textTraceabilityBatch1.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textTraceabilityBatch1.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textTraceabilityBatch1.ReadOnly = False
        Me.textTraceabilityBatch1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaTraceability, "TraceabilityBatch1"))
        Me.textTraceabilityBatch1.Multiline = True
        Me.textTraceabilityBatch1.MaxLength = 250
        Me.layoutManagerformaTraceability.Controls.Add(Me.textTraceabilityBatch1, 1, 28)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.textTraceabilityBatch1, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.textTraceabilityBatch1, 1)
        Me.textTraceabilityBatch1.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textTraceabilityBatch1.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textTraceabilityBatch1.Size = New System.Drawing.Size(576, 66)
        Me.textTraceabilityBatch1.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1TraceabilityBatch2
        '
        Me.label1TraceabilityBatch2.Location = New System.Drawing.Point(0, 0)
        Me.label1TraceabilityBatch2.Name = "label1TraceabilityBatch2"
        Me.label1TraceabilityBatch2.TabIndex = 1
        Me.label1TraceabilityBatch2.Tag = "labelTraceabilityBatch2"
        Me.label1TraceabilityBatch2.Text = "Traceability Batch2:"
        Me.label1TraceabilityBatch2.StyleSetName = "FieldUltraLabel"
        CType(Me.label1TraceabilityBatch2, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
        Me.label1TraceabilityBatch2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1TraceabilityBatch2.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1TraceabilityBatch2.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1TraceabilityBatch2.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaTraceability.Controls.Add(Me.label1TraceabilityBatch2, 0, 29)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.label1TraceabilityBatch2, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.label1TraceabilityBatch2, 1)
        Me.label1TraceabilityBatch2.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1TraceabilityBatch2.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1TraceabilityBatch2.Size = New System.Drawing.Size(139, 23)
        '
        'textTraceabilityBatch2
        '
        Me.textTraceabilityBatch2.Location = New System.Drawing.Point(0, 0)
        Me.textTraceabilityBatch2.Name = "textTraceabilityBatch2"
        Me.textTraceabilityBatch2.Tag = "TraceabilityBatch2"
        Me.textTraceabilityBatch2.TabIndex = 0
        Me.textTraceabilityBatch2.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textTraceabilityBatch2.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textTraceabilityBatch2.ReadOnly = False
        Me.textTraceabilityBatch2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaTraceability, "TraceabilityBatch2"))
        Me.textTraceabilityBatch2.Multiline = True
        Me.textTraceabilityBatch2.MaxLength = 250
        Me.layoutManagerformaTraceability.Controls.Add(Me.textTraceabilityBatch2, 1, 29)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.textTraceabilityBatch2, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.textTraceabilityBatch2, 1)
        Me.textTraceabilityBatch2.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textTraceabilityBatch2.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textTraceabilityBatch2.Size = New System.Drawing.Size(576, 66)
        Me.textTraceabilityBatch2.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1TraceabilityBatch3
        '
        Me.label1TraceabilityBatch3.Location = New System.Drawing.Point(0, 0)
        Me.label1TraceabilityBatch3.Name = "label1TraceabilityBatch3"
        Me.label1TraceabilityBatch3.TabIndex = 1
        Me.label1TraceabilityBatch3.Tag = "labelTraceabilityBatch3"
        Me.label1TraceabilityBatch3.Text = "Traceability Batch3:"
        Me.label1TraceabilityBatch3.StyleSetName = "FieldUltraLabel"
        CType(Me.label1TraceabilityBatch3, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
        Me.label1TraceabilityBatch3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1TraceabilityBatch3.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1TraceabilityBatch3.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1TraceabilityBatch3.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaTraceability.Controls.Add(Me.label1TraceabilityBatch3, 0, 30)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.label1TraceabilityBatch3, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.label1TraceabilityBatch3, 1)
        Me.label1TraceabilityBatch3.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1TraceabilityBatch3.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1TraceabilityBatch3.Size = New System.Drawing.Size(139, 23)
        '
        'textTraceabilityBatch3
        '
        Me.textTraceabilityBatch3.Location = New System.Drawing.Point(0, 0)
        Me.textTraceabilityBatch3.Name = "textTraceabilityBatch3"
        Me.textTraceabilityBatch3.Tag = "TraceabilityBatch3"
        Me.textTraceabilityBatch3.TabIndex = 0
        Me.textTraceabilityBatch3.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textTraceabilityBatch3.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textTraceabilityBatch3.ReadOnly = False
        Me.textTraceabilityBatch3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaTraceability, "TraceabilityBatch3"))
        Me.textTraceabilityBatch3.Multiline = True
        Me.textTraceabilityBatch3.MaxLength = 250
        Me.layoutManagerformaTraceability.Controls.Add(Me.textTraceabilityBatch3, 1, 30)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.textTraceabilityBatch3, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.textTraceabilityBatch3, 1)
        Me.textTraceabilityBatch3.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textTraceabilityBatch3.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textTraceabilityBatch3.Size = New System.Drawing.Size(576, 66)
        Me.textTraceabilityBatch3.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1TraceabilityBatch4
        '
        Me.label1TraceabilityBatch4.Location = New System.Drawing.Point(0, 0)
        Me.label1TraceabilityBatch4.Name = "label1TraceabilityBatch4"
        Me.label1TraceabilityBatch4.TabIndex = 1
        Me.label1TraceabilityBatch4.Tag = "labelTraceabilityBatch4"
        Me.label1TraceabilityBatch4.Text = "Traceability Batch4:"
        Me.label1TraceabilityBatch4.StyleSetName = "FieldUltraLabel"
        CType(Me.label1TraceabilityBatch4, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
        Me.label1TraceabilityBatch4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1TraceabilityBatch4.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1TraceabilityBatch4.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1TraceabilityBatch4.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaTraceability.Controls.Add(Me.label1TraceabilityBatch4, 0, 31)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.label1TraceabilityBatch4, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.label1TraceabilityBatch4, 1)
        Me.label1TraceabilityBatch4.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1TraceabilityBatch4.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1TraceabilityBatch4.Size = New System.Drawing.Size(139, 23)
        '
        'textTraceabilityBatch4
        '
        Me.textTraceabilityBatch4.Location = New System.Drawing.Point(0, 0)
        Me.textTraceabilityBatch4.Name = "textTraceabilityBatch4"
        Me.textTraceabilityBatch4.Tag = "TraceabilityBatch4"
        Me.textTraceabilityBatch4.TabIndex = 0
        Me.textTraceabilityBatch4.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textTraceabilityBatch4.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textTraceabilityBatch4.ReadOnly = False
        Me.textTraceabilityBatch4.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaTraceability, "TraceabilityBatch4"))
        Me.textTraceabilityBatch4.Multiline = True
        Me.textTraceabilityBatch4.MaxLength = 250
        Me.layoutManagerformaTraceability.Controls.Add(Me.textTraceabilityBatch4, 1, 31)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.textTraceabilityBatch4, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.textTraceabilityBatch4, 1)
        Me.textTraceabilityBatch4.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textTraceabilityBatch4.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textTraceabilityBatch4.Size = New System.Drawing.Size(576, 66)
        Me.textTraceabilityBatch4.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1TraceabilityProcedure
        '
        Me.label1TraceabilityProcedure.Location = New System.Drawing.Point(0, 0)
        Me.label1TraceabilityProcedure.Name = "label1TraceabilityProcedure"
        Me.label1TraceabilityProcedure.TabIndex = 1
        Me.label1TraceabilityProcedure.Tag = "labelTraceabilityProcedure"
        Me.label1TraceabilityProcedure.Text = "Traceability Procedure:"
        Me.label1TraceabilityProcedure.StyleSetName = "FieldUltraLabel"
        CType(Me.label1TraceabilityProcedure, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
        Me.label1TraceabilityProcedure.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1TraceabilityProcedure.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1TraceabilityProcedure.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1TraceabilityProcedure.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaTraceability.Controls.Add(Me.label1TraceabilityProcedure, 0, 32)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.label1TraceabilityProcedure, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.label1TraceabilityProcedure, 1)
        Me.label1TraceabilityProcedure.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1TraceabilityProcedure.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1TraceabilityProcedure.Size = New System.Drawing.Size(159, 23)
        '
        'textTraceabilityProcedure
        '
        Me.textTraceabilityProcedure.Location = New System.Drawing.Point(0, 0)
        Me.textTraceabilityProcedure.Name = "textTraceabilityProcedure"
        Me.textTraceabilityProcedure.Tag = "TraceabilityProcedure"
        Me.textTraceabilityProcedure.TabIndex = 0
        Me.textTraceabilityProcedure.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textTraceabilityProcedure.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textTraceabilityProcedure.ReadOnly = False
        Me.textTraceabilityProcedure.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaTraceability, "TraceabilityProcedure"))
        Me.textTraceabilityProcedure.Multiline = True
        Me.textTraceabilityProcedure.MaxLength = 250
        Me.layoutManagerformaTraceability.Controls.Add(Me.textTraceabilityProcedure, 1, 32)
        Me.layoutManagerformaTraceability.SetColumnSpan(Me.textTraceabilityProcedure, 1)
        Me.layoutManagerformaTraceability.SetRowSpan(Me.textTraceabilityProcedure, 1)
        Me.textTraceabilityProcedure.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textTraceabilityProcedure.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textTraceabilityProcedure.Size = New System.Drawing.Size(576, 66)
        Me.textTraceabilityProcedure.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'aTraceabilityFormUserControl
        '
        Me.Controls.Add(Me.layoutManagerformaTraceability)
        Me.SetNullItem.Index = 0
        Me.SetNullItem.Text = "Set Null"
        AddHandler SetNullItem.Click, AddressOf Me.SetNullItem_Click
        AddHandler Me.contextMenu1.Popup, AddressOf Me.contextMenu1_Popup
        Me.contextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.SetNullItem})
        Me.errorProvider1.DataSource = Me.bindingSourceaTraceability
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        Me.Name = "aTraceabilityFormUserControl"
        Me.Text = "aTraceability"
        Me.AutoSize = True
        Me.AutoScroll = True
        AddHandler Me.Load, AddressOf Me.aTraceabilityFormUserControl_Load
        Me.layoutManagerformaTraceability.ResumeLayout(False)
        Me.layoutManagerformaTraceability.PerformLayout()
        CType(Me.bindingSourceaTraceability, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textJobID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textTraceabilityWeldNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textTraceabilityHeatCert, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textTraceabilityPart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textTraceabilityHeatNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textTraceabilityPartUniqID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textTraceabilityHeatIndex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textTraceabilityIsVisual, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textTraceabilityRT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textTraceabilityMP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textTraceabilityUT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textTraceabilityNDTReportNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textTraceabilityNDTResult, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textTraceabilityDrawing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textTraceabilitySpoolNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textTraceabilityWelderID1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textTraceabilityWelderID2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textTraceabilityWelderID3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textTraceabilityWelderID4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textTraceabilityPass1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textTraceabilityPass2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textTraceabilityPass3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textTraceabilityPass4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textTraceabilityProcess1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textTraceabilityProcess2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textTraceabilityProcess3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textTraceabilityProcess4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textTraceabilityBatch1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textTraceabilityBatch2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textTraceabilityBatch3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textTraceabilityBatch4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textTraceabilityProcedure, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsaTraceabilityDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
