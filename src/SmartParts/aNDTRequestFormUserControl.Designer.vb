Namespace SmartParts
Partial Class aNDTRequestFormUserControl
#Region "Code added by the Windows Form Designer"
    '  Windows Form Designer

    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.  Do not modify it
    ' using the code editor.

    Private components As System.ComponentModel.IContainer = Nothing

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator
    Protected layoutManagerformaNDTRequest As System.Windows.Forms.TableLayoutPanel

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim editorButton3 As Infragistics.Win.UltraWinEditors.EditorButton
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aNDTRequestFormUserControl))
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)
        Me.bindingSourceaNDTRequest = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.bindingSourceaNDTRequest, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.layoutManagerformaNDTRequest = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformaNDTRequest.SuspendLayout()
        Me.layoutManagerformaNDTRequest.AutoSize = True
        Me.layoutManagerformaNDTRequest.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaNDTRequest.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaNDTRequest.AutoScroll = False
        Me.layoutManagerformaNDTRequest.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaNDTRequest.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaNDTRequest.ColumnCount = 2
        Me.layoutManagerformaNDTRequest.RowCount = 21
        Me.layoutManagerformaNDTRequest.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaNDTRequest.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaNDTRequest.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaNDTRequest.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaNDTRequest.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaNDTRequest.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaNDTRequest.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaNDTRequest.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaNDTRequest.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaNDTRequest.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaNDTRequest.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaNDTRequest.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaNDTRequest.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaNDTRequest.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaNDTRequest.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaNDTRequest.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaNDTRequest.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaNDTRequest.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaNDTRequest.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaNDTRequest.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaNDTRequest.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaNDTRequest.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaNDTRequest.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.label1NDTRequestIsComplete = New Infragistics.Win.Misc.UltraLabel
        Me.checkNDTRequestIsComplete = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.label1NDTRequestDate = New Infragistics.Win.Misc.UltraLabel
        Me.datePickerNDTRequestDate = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.label1WeldID = New Infragistics.Win.Misc.UltraLabel
        Me.textWeldID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1NDTRequestIsCancelled = New Infragistics.Win.Misc.UltraLabel
        Me.checkNDTRequestIsCancelled = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.label1NDTRequestComment = New Infragistics.Win.Misc.UltraLabel
        Me.textNDTRequestComment = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1NDTRequestWeldNo = New Infragistics.Win.Misc.UltraLabel
        Me.textNDTRequestWeldNo = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1NDTRequestSpoolNo = New Infragistics.Win.Misc.UltraLabel
        Me.textNDTRequestSpoolNo = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1NDTRequestDrawing = New Infragistics.Win.Misc.UltraLabel
        Me.textNDTRequestDrawing = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1NDTRequestOD = New Infragistics.Win.Misc.UltraLabel
        Me.textNDTRequestOD = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1NDTRequestWT = New Infragistics.Win.Misc.UltraLabel
        Me.textNDTRequestWT = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1NDTRequestMaterial = New Infragistics.Win.Misc.UltraLabel
        Me.textNDTRequestMaterial = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1NDTRequestWPS = New Infragistics.Win.Misc.UltraLabel
        Me.textNDTRequestWPS = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1NDTRequestWelderCode = New Infragistics.Win.Misc.UltraLabel
        Me.textNDTRequestWelderCode = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1NDTRequestWeldPass = New Infragistics.Win.Misc.UltraLabel
        Me.textNDTRequestWeldPass = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1NDTRequestNDTType = New Infragistics.Win.Misc.UltraLabel
        Me.textNDTRequestNDTType = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1NDTRequestJobID = New Infragistics.Win.Misc.UltraLabel
        Me.textNDTRequestJobID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1NDTRequestLocation = New Infragistics.Win.Misc.UltraLabel
        Me.textNDTRequestLocation = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1NDTRequestVisual = New Infragistics.Win.Misc.UltraLabel
        Me.textNDTRequestVisual = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1NDTRequestProductionTest = New Infragistics.Win.Misc.UltraLabel
        Me.textNDTRequestProductionTest = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1NDTRequestCode = New Infragistics.Win.Misc.UltraLabel
        Me.textNDTRequestCode = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1NDTRequestType = New Infragistics.Win.Misc.UltraLabel
        Me.textNDTRequestType = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        CType(Me.textWeldID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textNDTRequestComment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textNDTRequestWeldNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textNDTRequestSpoolNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textNDTRequestDrawing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textNDTRequestOD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textNDTRequestWT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textNDTRequestMaterial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textNDTRequestWPS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textNDTRequestWelderCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textNDTRequestWeldPass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textNDTRequestNDTType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textNDTRequestJobID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textNDTRequestLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textNDTRequestVisual, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textNDTRequestProductionTest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textNDTRequestCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textNDTRequestType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dsaNDTRequestDataSet1 = New ValtatiaGeneric.aNDTRequestDataSet
        CType(Me.dsaNDTRequestDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dsaNDTRequestDataSet1
        '
        Me.dsaNDTRequestDataSet1.DataSetName = "dsaNDTRequest"
        Me.dsaNDTRequestDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")
        '
        'bindingSourceaNDTRequest
        '
        Me.bindingSourceaNDTRequest.DataSource = Me.dsaNDTRequestDataSet1
        Me.bindingSourceaNDTRequest.DataMember = "aNDTRequest"
        CType(Me.bindingSourceaNDTRequest, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'label1NDTRequestIsComplete
        '
        Me.label1NDTRequestIsComplete.Location = New System.Drawing.Point(0, 0)
        Me.label1NDTRequestIsComplete.Name = "label1NDTRequestIsComplete"
        Me.label1NDTRequestIsComplete.TabIndex = 1
        Me.label1NDTRequestIsComplete.Tag = "labelNDTRequestIsComplete"
        Me.label1NDTRequestIsComplete.Text = "NDT Request Is Complete:"
        Me.label1NDTRequestIsComplete.StyleSetName = "FieldUltraLabel"
        Me.label1NDTRequestIsComplete.AutoSize = True
        Me.label1NDTRequestIsComplete.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1NDTRequestIsComplete.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1NDTRequestIsComplete.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1NDTRequestIsComplete.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaNDTRequest.Controls.Add(Me.label1NDTRequestIsComplete, 0, 0)
        Me.layoutManagerformaNDTRequest.SetColumnSpan(Me.label1NDTRequestIsComplete, 1)
        Me.layoutManagerformaNDTRequest.SetRowSpan(Me.label1NDTRequestIsComplete, 1)
        Me.label1NDTRequestIsComplete.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1NDTRequestIsComplete.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1NDTRequestIsComplete.Size = New System.Drawing.Size(178, 23)
        '
        'checkNDTRequestIsComplete
        '
        Me.checkNDTRequestIsComplete.Location = New System.Drawing.Point(0, 0)
        Me.checkNDTRequestIsComplete.Name = "checkNDTRequestIsComplete"
        Me.checkNDTRequestIsComplete.Tag = "NDTRequestIsComplete"
        Me.checkNDTRequestIsComplete.TabIndex = 0
        Me.checkNDTRequestIsComplete.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.checkNDTRequestIsComplete.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.checkNDTRequestIsComplete.Enabled = True
        Me.layoutManagerformaNDTRequest.Controls.Add(Me.checkNDTRequestIsComplete, 1, 0)
        Me.layoutManagerformaNDTRequest.SetColumnSpan(Me.checkNDTRequestIsComplete, 1)
        Me.layoutManagerformaNDTRequest.SetRowSpan(Me.checkNDTRequestIsComplete, 1)
        Me.checkNDTRequestIsComplete.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.checkNDTRequestIsComplete.MinimumSize = New System.Drawing.Size(13, 13)
        Me.checkNDTRequestIsComplete.Size = New System.Drawing.Size(13, 13)
        '
        'label1NDTRequestDate
        '
        Me.label1NDTRequestDate.Location = New System.Drawing.Point(0, 0)
        Me.label1NDTRequestDate.Name = "label1NDTRequestDate"
        Me.label1NDTRequestDate.TabIndex = 1
        Me.label1NDTRequestDate.Tag = "labelNDTRequestDate"
        Me.label1NDTRequestDate.Text = "NDT Request Date:"
        Me.label1NDTRequestDate.StyleSetName = "FieldUltraLabel"
        Me.label1NDTRequestDate.AutoSize = True
        Me.label1NDTRequestDate.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1NDTRequestDate.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1NDTRequestDate.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1NDTRequestDate.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaNDTRequest.Controls.Add(Me.label1NDTRequestDate, 0, 1)
        Me.layoutManagerformaNDTRequest.SetColumnSpan(Me.label1NDTRequestDate, 1)
        Me.layoutManagerformaNDTRequest.SetRowSpan(Me.label1NDTRequestDate, 1)
        Me.label1NDTRequestDate.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1NDTRequestDate.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1NDTRequestDate.Size = New System.Drawing.Size(133, 23)
        '
        'datePickerNDTRequestDate
        '
        Me.datePickerNDTRequestDate.Location = New System.Drawing.Point(0, 0)
        Me.datePickerNDTRequestDate.Name = "datePickerNDTRequestDate"
        Me.datePickerNDTRequestDate.Tag = "NDTRequestDate"
        Me.datePickerNDTRequestDate.TabIndex = 0
        Me.datePickerNDTRequestDate.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.datePickerNDTRequestDate.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.datePickerNDTRequestDate.Enabled = True
        Me.layoutManagerformaNDTRequest.Controls.Add(Me.datePickerNDTRequestDate, 1, 1)
        Me.layoutManagerformaNDTRequest.SetColumnSpan(Me.datePickerNDTRequestDate, 1)
        Me.layoutManagerformaNDTRequest.SetRowSpan(Me.datePickerNDTRequestDate, 1)
        Me.datePickerNDTRequestDate.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.datePickerNDTRequestDate.MinimumSize = New System.Drawing.Size(100, 22)
        Me.datePickerNDTRequestDate.Size = New System.Drawing.Size(100, 22)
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
        Me.label1WeldID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1WeldID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1WeldID.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaNDTRequest.Controls.Add(Me.label1WeldID, 0, 2)
        Me.layoutManagerformaNDTRequest.SetColumnSpan(Me.label1WeldID, 1)
        Me.layoutManagerformaNDTRequest.SetRowSpan(Me.label1WeldID, 1)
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
        Me.textWeldID.PromptChar = " "c
        AddHandler Me.textWeldID.Enter, AddressOf Me.numericEditor_Enter
        Me.textWeldID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaNDTRequest, "WeldID"))
        Me.textWeldID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textWeldID.MaxValue = Decimal.MaxValue
        Me.textWeldID.MinValue = Decimal.MinValue
        Me.textWeldID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        editorButton3 = New Infragistics.Win.UltraWinEditors.EditorButton
        editorButton3.Key = "editorButtonaWeldsWeldID"
        editorButton3.Tag = "editorButtonaWeldsWeldID"
        editorButton3.Text = "..."
        Me.textWeldID.ButtonsRight.Add(editorButton3)
        AddHandler Me.textWeldID.EditorButtonClick, AddressOf Me.CallPromptaWeldsWeldID
        Me.layoutManagerformaNDTRequest.Controls.Add(Me.textWeldID, 1, 2)
        Me.layoutManagerformaNDTRequest.SetColumnSpan(Me.textWeldID, 1)
        Me.layoutManagerformaNDTRequest.SetRowSpan(Me.textWeldID, 1)
        Me.textWeldID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textWeldID.MinimumSize = New System.Drawing.Size(119, 22)
        Me.textWeldID.Size = New System.Drawing.Size(119, 22)
        '
        'label1NDTRequestIsCancelled
        '
        Me.label1NDTRequestIsCancelled.Location = New System.Drawing.Point(0, 0)
        Me.label1NDTRequestIsCancelled.Name = "label1NDTRequestIsCancelled"
        Me.label1NDTRequestIsCancelled.TabIndex = 1
        Me.label1NDTRequestIsCancelled.Tag = "labelNDTRequestIsCancelled"
        Me.label1NDTRequestIsCancelled.Text = "NDT Request Is Cancelled:"
        Me.label1NDTRequestIsCancelled.StyleSetName = "FieldUltraLabel"
        Me.label1NDTRequestIsCancelled.AutoSize = True
        Me.label1NDTRequestIsCancelled.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1NDTRequestIsCancelled.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1NDTRequestIsCancelled.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1NDTRequestIsCancelled.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaNDTRequest.Controls.Add(Me.label1NDTRequestIsCancelled, 0, 3)
        Me.layoutManagerformaNDTRequest.SetColumnSpan(Me.label1NDTRequestIsCancelled, 1)
        Me.layoutManagerformaNDTRequest.SetRowSpan(Me.label1NDTRequestIsCancelled, 1)
        Me.label1NDTRequestIsCancelled.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1NDTRequestIsCancelled.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1NDTRequestIsCancelled.Size = New System.Drawing.Size(179, 23)
        '
        'checkNDTRequestIsCancelled
        '
        Me.checkNDTRequestIsCancelled.Location = New System.Drawing.Point(0, 0)
        Me.checkNDTRequestIsCancelled.Name = "checkNDTRequestIsCancelled"
        Me.checkNDTRequestIsCancelled.Tag = "NDTRequestIsCancelled"
        Me.checkNDTRequestIsCancelled.TabIndex = 0
        Me.checkNDTRequestIsCancelled.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.checkNDTRequestIsCancelled.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.checkNDTRequestIsCancelled.Enabled = True
        Me.layoutManagerformaNDTRequest.Controls.Add(Me.checkNDTRequestIsCancelled, 1, 3)
        Me.layoutManagerformaNDTRequest.SetColumnSpan(Me.checkNDTRequestIsCancelled, 1)
        Me.layoutManagerformaNDTRequest.SetRowSpan(Me.checkNDTRequestIsCancelled, 1)
        Me.checkNDTRequestIsCancelled.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.checkNDTRequestIsCancelled.MinimumSize = New System.Drawing.Size(13, 13)
        Me.checkNDTRequestIsCancelled.Size = New System.Drawing.Size(13, 13)
        '
        'label1NDTRequestComment
        '
        Me.label1NDTRequestComment.Location = New System.Drawing.Point(0, 0)
        Me.label1NDTRequestComment.Name = "label1NDTRequestComment"
        Me.label1NDTRequestComment.TabIndex = 1
        Me.label1NDTRequestComment.Tag = "labelNDTRequestComment"
        Me.label1NDTRequestComment.Text = "NDT Request Comment:"
        Me.label1NDTRequestComment.StyleSetName = "FieldUltraLabel"
        Me.label1NDTRequestComment.AutoSize = True
        Me.label1NDTRequestComment.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1NDTRequestComment.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1NDTRequestComment.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1NDTRequestComment.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaNDTRequest.Controls.Add(Me.label1NDTRequestComment, 0, 4)
        Me.layoutManagerformaNDTRequest.SetColumnSpan(Me.label1NDTRequestComment, 1)
        Me.layoutManagerformaNDTRequest.SetRowSpan(Me.label1NDTRequestComment, 1)
        Me.label1NDTRequestComment.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1NDTRequestComment.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1NDTRequestComment.Size = New System.Drawing.Size(163, 23)
        '
        'textNDTRequestComment
        '
        Me.textNDTRequestComment.Location = New System.Drawing.Point(0, 0)
        Me.textNDTRequestComment.Name = "textNDTRequestComment"
        Me.textNDTRequestComment.Tag = "NDTRequestComment"
        Me.textNDTRequestComment.TabIndex = 0
        Me.textNDTRequestComment.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textNDTRequestComment.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textNDTRequestComment.ReadOnly = False
        Me.textNDTRequestComment.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaNDTRequest, "NDTRequestComment"))
        Me.textNDTRequestComment.Multiline = True
        Me.textNDTRequestComment.MaxLength = 250
        Me.layoutManagerformaNDTRequest.Controls.Add(Me.textNDTRequestComment, 1, 4)
        Me.layoutManagerformaNDTRequest.SetColumnSpan(Me.textNDTRequestComment, 1)
        Me.layoutManagerformaNDTRequest.SetRowSpan(Me.textNDTRequestComment, 1)
        Me.textNDTRequestComment.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textNDTRequestComment.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textNDTRequestComment.Size = New System.Drawing.Size(576, 66)
        Me.textNDTRequestComment.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1NDTRequestWeldNo
        '
        Me.label1NDTRequestWeldNo.Location = New System.Drawing.Point(0, 0)
        Me.label1NDTRequestWeldNo.Name = "label1NDTRequestWeldNo"
        Me.label1NDTRequestWeldNo.TabIndex = 1
        Me.label1NDTRequestWeldNo.Tag = "labelNDTRequestWeldNo"
        Me.label1NDTRequestWeldNo.Text = "NDT Request Weld No:"
        Me.label1NDTRequestWeldNo.StyleSetName = "FieldUltraLabel"
        Me.label1NDTRequestWeldNo.AutoSize = True
        Me.label1NDTRequestWeldNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1NDTRequestWeldNo.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1NDTRequestWeldNo.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1NDTRequestWeldNo.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaNDTRequest.Controls.Add(Me.label1NDTRequestWeldNo, 0, 5)
        Me.layoutManagerformaNDTRequest.SetColumnSpan(Me.label1NDTRequestWeldNo, 1)
        Me.layoutManagerformaNDTRequest.SetRowSpan(Me.label1NDTRequestWeldNo, 1)
        Me.label1NDTRequestWeldNo.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1NDTRequestWeldNo.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1NDTRequestWeldNo.Size = New System.Drawing.Size(156, 23)
        '
        'textNDTRequestWeldNo
        '
        Me.textNDTRequestWeldNo.Location = New System.Drawing.Point(0, 0)
        Me.textNDTRequestWeldNo.Name = "textNDTRequestWeldNo"
        Me.textNDTRequestWeldNo.Tag = "NDTRequestWeldNo"
        Me.textNDTRequestWeldNo.TabIndex = 0
        Me.textNDTRequestWeldNo.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textNDTRequestWeldNo.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textNDTRequestWeldNo.ReadOnly = False
        Me.textNDTRequestWeldNo.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaNDTRequest, "NDTRequestWeldNo"))
        Me.textNDTRequestWeldNo.Multiline = True
        Me.textNDTRequestWeldNo.MaxLength = 250
        Me.layoutManagerformaNDTRequest.Controls.Add(Me.textNDTRequestWeldNo, 1, 5)
        Me.layoutManagerformaNDTRequest.SetColumnSpan(Me.textNDTRequestWeldNo, 1)
        Me.layoutManagerformaNDTRequest.SetRowSpan(Me.textNDTRequestWeldNo, 1)
        Me.textNDTRequestWeldNo.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textNDTRequestWeldNo.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textNDTRequestWeldNo.Size = New System.Drawing.Size(576, 66)
        Me.textNDTRequestWeldNo.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1NDTRequestSpoolNo
        '
        Me.label1NDTRequestSpoolNo.Location = New System.Drawing.Point(0, 0)
        Me.label1NDTRequestSpoolNo.Name = "label1NDTRequestSpoolNo"
        Me.label1NDTRequestSpoolNo.TabIndex = 1
        Me.label1NDTRequestSpoolNo.Tag = "labelNDTRequestSpoolNo"
        Me.label1NDTRequestSpoolNo.Text = "NDT Request Spool No:"
        Me.label1NDTRequestSpoolNo.StyleSetName = "FieldUltraLabel"
        Me.label1NDTRequestSpoolNo.AutoSize = True
        Me.label1NDTRequestSpoolNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1NDTRequestSpoolNo.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1NDTRequestSpoolNo.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1NDTRequestSpoolNo.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaNDTRequest.Controls.Add(Me.label1NDTRequestSpoolNo, 0, 6)
        Me.layoutManagerformaNDTRequest.SetColumnSpan(Me.label1NDTRequestSpoolNo, 1)
        Me.layoutManagerformaNDTRequest.SetRowSpan(Me.label1NDTRequestSpoolNo, 1)
        Me.label1NDTRequestSpoolNo.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1NDTRequestSpoolNo.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1NDTRequestSpoolNo.Size = New System.Drawing.Size(159, 23)
        '
        'textNDTRequestSpoolNo
        '
        Me.textNDTRequestSpoolNo.Location = New System.Drawing.Point(0, 0)
        Me.textNDTRequestSpoolNo.Name = "textNDTRequestSpoolNo"
        Me.textNDTRequestSpoolNo.Tag = "NDTRequestSpoolNo"
        Me.textNDTRequestSpoolNo.TabIndex = 0
        Me.textNDTRequestSpoolNo.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textNDTRequestSpoolNo.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textNDTRequestSpoolNo.ReadOnly = False
        Me.textNDTRequestSpoolNo.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaNDTRequest, "NDTRequestSpoolNo"))
        Me.textNDTRequestSpoolNo.Multiline = True
        Me.textNDTRequestSpoolNo.MaxLength = 250
        Me.layoutManagerformaNDTRequest.Controls.Add(Me.textNDTRequestSpoolNo, 1, 6)
        Me.layoutManagerformaNDTRequest.SetColumnSpan(Me.textNDTRequestSpoolNo, 1)
        Me.layoutManagerformaNDTRequest.SetRowSpan(Me.textNDTRequestSpoolNo, 1)
        Me.textNDTRequestSpoolNo.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textNDTRequestSpoolNo.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textNDTRequestSpoolNo.Size = New System.Drawing.Size(576, 66)
        Me.textNDTRequestSpoolNo.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1NDTRequestDrawing
        '
        Me.label1NDTRequestDrawing.Location = New System.Drawing.Point(0, 0)
        Me.label1NDTRequestDrawing.Name = "label1NDTRequestDrawing"
        Me.label1NDTRequestDrawing.TabIndex = 1
        Me.label1NDTRequestDrawing.Tag = "labelNDTRequestDrawing"
        Me.label1NDTRequestDrawing.Text = "NDT Request Drawing:"
        Me.label1NDTRequestDrawing.StyleSetName = "FieldUltraLabel"
        Me.label1NDTRequestDrawing.AutoSize = True
        Me.label1NDTRequestDrawing.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1NDTRequestDrawing.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1NDTRequestDrawing.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1NDTRequestDrawing.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaNDTRequest.Controls.Add(Me.label1NDTRequestDrawing, 0, 7)
        Me.layoutManagerformaNDTRequest.SetColumnSpan(Me.label1NDTRequestDrawing, 1)
        Me.layoutManagerformaNDTRequest.SetRowSpan(Me.label1NDTRequestDrawing, 1)
        Me.label1NDTRequestDrawing.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1NDTRequestDrawing.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1NDTRequestDrawing.Size = New System.Drawing.Size(156, 23)
        '
        'textNDTRequestDrawing
        '
        Me.textNDTRequestDrawing.Location = New System.Drawing.Point(0, 0)
        Me.textNDTRequestDrawing.Name = "textNDTRequestDrawing"
        Me.textNDTRequestDrawing.Tag = "NDTRequestDrawing"
        Me.textNDTRequestDrawing.TabIndex = 0
        Me.textNDTRequestDrawing.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textNDTRequestDrawing.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textNDTRequestDrawing.ReadOnly = False
        Me.textNDTRequestDrawing.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaNDTRequest, "NDTRequestDrawing"))
        Me.textNDTRequestDrawing.Multiline = True
        Me.textNDTRequestDrawing.MaxLength = 250
        Me.layoutManagerformaNDTRequest.Controls.Add(Me.textNDTRequestDrawing, 1, 7)
        Me.layoutManagerformaNDTRequest.SetColumnSpan(Me.textNDTRequestDrawing, 1)
        Me.layoutManagerformaNDTRequest.SetRowSpan(Me.textNDTRequestDrawing, 1)
        Me.textNDTRequestDrawing.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textNDTRequestDrawing.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textNDTRequestDrawing.Size = New System.Drawing.Size(576, 66)
        Me.textNDTRequestDrawing.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1NDTRequestOD
        '
        Me.label1NDTRequestOD.Location = New System.Drawing.Point(0, 0)
        Me.label1NDTRequestOD.Name = "label1NDTRequestOD"
        Me.label1NDTRequestOD.TabIndex = 1
        Me.label1NDTRequestOD.Tag = "labelNDTRequestOD"
        Me.label1NDTRequestOD.Text = "NDT Request OD:"
        Me.label1NDTRequestOD.StyleSetName = "FieldUltraLabel"
        Me.label1NDTRequestOD.AutoSize = True
        Me.label1NDTRequestOD.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1NDTRequestOD.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1NDTRequestOD.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1NDTRequestOD.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaNDTRequest.Controls.Add(Me.label1NDTRequestOD, 0, 8)
        Me.layoutManagerformaNDTRequest.SetColumnSpan(Me.label1NDTRequestOD, 1)
        Me.layoutManagerformaNDTRequest.SetRowSpan(Me.label1NDTRequestOD, 1)
        Me.label1NDTRequestOD.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1NDTRequestOD.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1NDTRequestOD.Size = New System.Drawing.Size(122, 23)
        '
        'textNDTRequestOD
        '
        Me.textNDTRequestOD.Location = New System.Drawing.Point(0, 0)
        Me.textNDTRequestOD.Name = "textNDTRequestOD"
        Me.textNDTRequestOD.Tag = "NDTRequestOD"
        Me.textNDTRequestOD.TabIndex = 0
        Me.textNDTRequestOD.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textNDTRequestOD.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textNDTRequestOD.ReadOnly = False
        Me.textNDTRequestOD.PromptChar = " "c
        AddHandler Me.textNDTRequestOD.Enter, AddressOf Me.numericEditor_Enter
        Me.textNDTRequestOD.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaNDTRequest, "NDTRequestOD"))
        Me.textNDTRequestOD.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textNDTRequestOD.MaxValue = Decimal.MaxValue
        Me.textNDTRequestOD.MinValue = Decimal.MinValue
        Me.textNDTRequestOD.MaskInput = "{LOC}-nnnnnnnn.nn"
        Me.layoutManagerformaNDTRequest.Controls.Add(Me.textNDTRequestOD, 1, 8)
        Me.layoutManagerformaNDTRequest.SetColumnSpan(Me.textNDTRequestOD, 1)
        Me.layoutManagerformaNDTRequest.SetRowSpan(Me.textNDTRequestOD, 1)
        Me.textNDTRequestOD.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textNDTRequestOD.MinimumSize = New System.Drawing.Size(89, 22)
        Me.textNDTRequestOD.Size = New System.Drawing.Size(89, 22)
        '
        'label1NDTRequestWT
        '
        Me.label1NDTRequestWT.Location = New System.Drawing.Point(0, 0)
        Me.label1NDTRequestWT.Name = "label1NDTRequestWT"
        Me.label1NDTRequestWT.TabIndex = 1
        Me.label1NDTRequestWT.Tag = "labelNDTRequestWT"
        Me.label1NDTRequestWT.Text = "NDT Request WT:"
        Me.label1NDTRequestWT.StyleSetName = "FieldUltraLabel"
        Me.label1NDTRequestWT.AutoSize = True
        Me.label1NDTRequestWT.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1NDTRequestWT.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1NDTRequestWT.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1NDTRequestWT.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaNDTRequest.Controls.Add(Me.label1NDTRequestWT, 0, 9)
        Me.layoutManagerformaNDTRequest.SetColumnSpan(Me.label1NDTRequestWT, 1)
        Me.layoutManagerformaNDTRequest.SetRowSpan(Me.label1NDTRequestWT, 1)
        Me.label1NDTRequestWT.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1NDTRequestWT.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1NDTRequestWT.Size = New System.Drawing.Size(124, 23)
        '
        'textNDTRequestWT
        '
        Me.textNDTRequestWT.Location = New System.Drawing.Point(0, 0)
        Me.textNDTRequestWT.Name = "textNDTRequestWT"
        Me.textNDTRequestWT.Tag = "NDTRequestWT"
        Me.textNDTRequestWT.TabIndex = 0
        Me.textNDTRequestWT.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textNDTRequestWT.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textNDTRequestWT.ReadOnly = False
        Me.textNDTRequestWT.PromptChar = " "c
        AddHandler Me.textNDTRequestWT.Enter, AddressOf Me.numericEditor_Enter
        Me.textNDTRequestWT.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaNDTRequest, "NDTRequestWT"))
        Me.textNDTRequestWT.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textNDTRequestWT.MaxValue = Decimal.MaxValue
        Me.textNDTRequestWT.MinValue = Decimal.MinValue
        Me.textNDTRequestWT.MaskInput = "{LOC}-nnnnnnnn.nn"
        Me.layoutManagerformaNDTRequest.Controls.Add(Me.textNDTRequestWT, 1, 9)
        Me.layoutManagerformaNDTRequest.SetColumnSpan(Me.textNDTRequestWT, 1)
        Me.layoutManagerformaNDTRequest.SetRowSpan(Me.textNDTRequestWT, 1)
        Me.textNDTRequestWT.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textNDTRequestWT.MinimumSize = New System.Drawing.Size(89, 22)
        Me.textNDTRequestWT.Size = New System.Drawing.Size(89, 22)
        '
        'label1NDTRequestMaterial
        '
        Me.label1NDTRequestMaterial.Location = New System.Drawing.Point(0, 0)
        Me.label1NDTRequestMaterial.Name = "label1NDTRequestMaterial"
        Me.label1NDTRequestMaterial.TabIndex = 1
        Me.label1NDTRequestMaterial.Tag = "labelNDTRequestMaterial"
        Me.label1NDTRequestMaterial.Text = "NDT Request Material:"
        Me.label1NDTRequestMaterial.StyleSetName = "FieldUltraLabel"
        Me.label1NDTRequestMaterial.AutoSize = True
        Me.label1NDTRequestMaterial.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1NDTRequestMaterial.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1NDTRequestMaterial.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1NDTRequestMaterial.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaNDTRequest.Controls.Add(Me.label1NDTRequestMaterial, 0, 10)
        Me.layoutManagerformaNDTRequest.SetColumnSpan(Me.label1NDTRequestMaterial, 1)
        Me.layoutManagerformaNDTRequest.SetRowSpan(Me.label1NDTRequestMaterial, 1)
        Me.label1NDTRequestMaterial.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1NDTRequestMaterial.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1NDTRequestMaterial.Size = New System.Drawing.Size(155, 23)
        '
        'textNDTRequestMaterial
        '
        Me.textNDTRequestMaterial.Location = New System.Drawing.Point(0, 0)
        Me.textNDTRequestMaterial.Name = "textNDTRequestMaterial"
        Me.textNDTRequestMaterial.Tag = "NDTRequestMaterial"
        Me.textNDTRequestMaterial.TabIndex = 0
        Me.textNDTRequestMaterial.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textNDTRequestMaterial.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textNDTRequestMaterial.ReadOnly = False
        Me.textNDTRequestMaterial.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaNDTRequest, "NDTRequestMaterial"))
        Me.textNDTRequestMaterial.Multiline = True
        Me.textNDTRequestMaterial.MaxLength = 250
        Me.layoutManagerformaNDTRequest.Controls.Add(Me.textNDTRequestMaterial, 1, 10)
        Me.layoutManagerformaNDTRequest.SetColumnSpan(Me.textNDTRequestMaterial, 1)
        Me.layoutManagerformaNDTRequest.SetRowSpan(Me.textNDTRequestMaterial, 1)
        Me.textNDTRequestMaterial.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textNDTRequestMaterial.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textNDTRequestMaterial.Size = New System.Drawing.Size(576, 66)
        Me.textNDTRequestMaterial.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1NDTRequestWPS
        '
        Me.label1NDTRequestWPS.Location = New System.Drawing.Point(0, 0)
        Me.label1NDTRequestWPS.Name = "label1NDTRequestWPS"
        Me.label1NDTRequestWPS.TabIndex = 1
        Me.label1NDTRequestWPS.Tag = "labelNDTRequestWPS"
        Me.label1NDTRequestWPS.Text = "NDT Request WPS:"
        Me.label1NDTRequestWPS.StyleSetName = "FieldUltraLabel"
        Me.label1NDTRequestWPS.AutoSize = True
        Me.label1NDTRequestWPS.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1NDTRequestWPS.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1NDTRequestWPS.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1NDTRequestWPS.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaNDTRequest.Controls.Add(Me.label1NDTRequestWPS, 0, 11)
        Me.layoutManagerformaNDTRequest.SetColumnSpan(Me.label1NDTRequestWPS, 1)
        Me.layoutManagerformaNDTRequest.SetRowSpan(Me.label1NDTRequestWPS, 1)
        Me.label1NDTRequestWPS.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1NDTRequestWPS.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1NDTRequestWPS.Size = New System.Drawing.Size(132, 23)
        '
        'textNDTRequestWPS
        '
        Me.textNDTRequestWPS.Location = New System.Drawing.Point(0, 0)
        Me.textNDTRequestWPS.Name = "textNDTRequestWPS"
        Me.textNDTRequestWPS.Tag = "NDTRequestWPS"
        Me.textNDTRequestWPS.TabIndex = 0
        Me.textNDTRequestWPS.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textNDTRequestWPS.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textNDTRequestWPS.ReadOnly = False
        Me.textNDTRequestWPS.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaNDTRequest, "NDTRequestWPS"))
        Me.textNDTRequestWPS.Multiline = True
        Me.textNDTRequestWPS.MaxLength = 250
        Me.layoutManagerformaNDTRequest.Controls.Add(Me.textNDTRequestWPS, 1, 11)
        Me.layoutManagerformaNDTRequest.SetColumnSpan(Me.textNDTRequestWPS, 1)
        Me.layoutManagerformaNDTRequest.SetRowSpan(Me.textNDTRequestWPS, 1)
        Me.textNDTRequestWPS.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textNDTRequestWPS.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textNDTRequestWPS.Size = New System.Drawing.Size(576, 66)
        Me.textNDTRequestWPS.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1NDTRequestWelderCode
        '
        Me.label1NDTRequestWelderCode.Location = New System.Drawing.Point(0, 0)
        Me.label1NDTRequestWelderCode.Name = "label1NDTRequestWelderCode"
        Me.label1NDTRequestWelderCode.TabIndex = 1
        Me.label1NDTRequestWelderCode.Tag = "labelNDTRequestWelderCode"
        Me.label1NDTRequestWelderCode.Text = "NDT Request Welder:"
        Me.label1NDTRequestWelderCode.StyleSetName = "FieldUltraLabel"
        Me.label1NDTRequestWelderCode.AutoSize = True
        Me.label1NDTRequestWelderCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1NDTRequestWelderCode.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1NDTRequestWelderCode.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1NDTRequestWelderCode.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaNDTRequest.Controls.Add(Me.label1NDTRequestWelderCode, 0, 12)
        Me.layoutManagerformaNDTRequest.SetColumnSpan(Me.label1NDTRequestWelderCode, 1)
        Me.layoutManagerformaNDTRequest.SetRowSpan(Me.label1NDTRequestWelderCode, 1)
        Me.label1NDTRequestWelderCode.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1NDTRequestWelderCode.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1NDTRequestWelderCode.Size = New System.Drawing.Size(148, 23)
        '
        'textNDTRequestWelderCode
        '
        Me.textNDTRequestWelderCode.Location = New System.Drawing.Point(0, 0)
        Me.textNDTRequestWelderCode.Name = "textNDTRequestWelderCode"
        Me.textNDTRequestWelderCode.Tag = "NDTRequestWelderCode"
        Me.textNDTRequestWelderCode.TabIndex = 0
        Me.textNDTRequestWelderCode.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textNDTRequestWelderCode.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textNDTRequestWelderCode.ReadOnly = False
        Me.textNDTRequestWelderCode.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaNDTRequest, "NDTRequestWelderCode"))
        Me.textNDTRequestWelderCode.Multiline = True
        Me.textNDTRequestWelderCode.MaxLength = 250
        Me.layoutManagerformaNDTRequest.Controls.Add(Me.textNDTRequestWelderCode, 1, 12)
        Me.layoutManagerformaNDTRequest.SetColumnSpan(Me.textNDTRequestWelderCode, 1)
        Me.layoutManagerformaNDTRequest.SetRowSpan(Me.textNDTRequestWelderCode, 1)
        Me.textNDTRequestWelderCode.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textNDTRequestWelderCode.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textNDTRequestWelderCode.Size = New System.Drawing.Size(576, 66)
        Me.textNDTRequestWelderCode.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1NDTRequestWeldPass
        '
        Me.label1NDTRequestWeldPass.Location = New System.Drawing.Point(0, 0)
        Me.label1NDTRequestWeldPass.Name = "label1NDTRequestWeldPass"
        Me.label1NDTRequestWeldPass.TabIndex = 1
        Me.label1NDTRequestWeldPass.Tag = "labelNDTRequestWeldPass"
        Me.label1NDTRequestWeldPass.Text = "NDT Request Weld Pass:"
        Me.label1NDTRequestWeldPass.StyleSetName = "FieldUltraLabel"
        Me.label1NDTRequestWeldPass.AutoSize = True
        Me.label1NDTRequestWeldPass.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1NDTRequestWeldPass.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1NDTRequestWeldPass.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1NDTRequestWeldPass.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaNDTRequest.Controls.Add(Me.label1NDTRequestWeldPass, 0, 13)
        Me.layoutManagerformaNDTRequest.SetColumnSpan(Me.label1NDTRequestWeldPass, 1)
        Me.layoutManagerformaNDTRequest.SetRowSpan(Me.label1NDTRequestWeldPass, 1)
        Me.label1NDTRequestWeldPass.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1NDTRequestWeldPass.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1NDTRequestWeldPass.Size = New System.Drawing.Size(167, 23)
        '
        'textNDTRequestWeldPass
        '
        Me.textNDTRequestWeldPass.Location = New System.Drawing.Point(0, 0)
        Me.textNDTRequestWeldPass.Name = "textNDTRequestWeldPass"
        Me.textNDTRequestWeldPass.Tag = "NDTRequestWeldPass"
        Me.textNDTRequestWeldPass.TabIndex = 0
        Me.textNDTRequestWeldPass.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textNDTRequestWeldPass.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textNDTRequestWeldPass.ReadOnly = False
        Me.textNDTRequestWeldPass.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaNDTRequest, "NDTRequestWeldPass"))
        Me.textNDTRequestWeldPass.Multiline = True
        Me.textNDTRequestWeldPass.MaxLength = 250
        Me.layoutManagerformaNDTRequest.Controls.Add(Me.textNDTRequestWeldPass, 1, 13)
        Me.layoutManagerformaNDTRequest.SetColumnSpan(Me.textNDTRequestWeldPass, 1)
        Me.layoutManagerformaNDTRequest.SetRowSpan(Me.textNDTRequestWeldPass, 1)
        Me.textNDTRequestWeldPass.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textNDTRequestWeldPass.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textNDTRequestWeldPass.Size = New System.Drawing.Size(576, 66)
        Me.textNDTRequestWeldPass.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1NDTRequestNDTType
        '
        Me.label1NDTRequestNDTType.Location = New System.Drawing.Point(0, 0)
        Me.label1NDTRequestNDTType.Name = "label1NDTRequestNDTType"
        Me.label1NDTRequestNDTType.TabIndex = 1
        Me.label1NDTRequestNDTType.Tag = "labelNDTRequestNDTType"
        Me.label1NDTRequestNDTType.Text = "NDT Request NDT Type:"
        Me.label1NDTRequestNDTType.StyleSetName = "FieldUltraLabel"
        Me.label1NDTRequestNDTType.AutoSize = True
        Me.label1NDTRequestNDTType.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1NDTRequestNDTType.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1NDTRequestNDTType.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1NDTRequestNDTType.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaNDTRequest.Controls.Add(Me.label1NDTRequestNDTType, 0, 14)
        Me.layoutManagerformaNDTRequest.SetColumnSpan(Me.label1NDTRequestNDTType, 1)
        Me.layoutManagerformaNDTRequest.SetRowSpan(Me.label1NDTRequestNDTType, 1)
        Me.label1NDTRequestNDTType.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1NDTRequestNDTType.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1NDTRequestNDTType.Size = New System.Drawing.Size(163, 23)
        '
        'textNDTRequestNDTType
        '
        Me.textNDTRequestNDTType.Location = New System.Drawing.Point(0, 0)
        Me.textNDTRequestNDTType.Name = "textNDTRequestNDTType"
        Me.textNDTRequestNDTType.Tag = "NDTRequestNDTType"
        Me.textNDTRequestNDTType.TabIndex = 0
        Me.textNDTRequestNDTType.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textNDTRequestNDTType.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textNDTRequestNDTType.ReadOnly = False
        Me.textNDTRequestNDTType.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaNDTRequest, "NDTRequestNDTType"))
        Me.textNDTRequestNDTType.Multiline = True
        Me.textNDTRequestNDTType.MaxLength = 250
        Me.layoutManagerformaNDTRequest.Controls.Add(Me.textNDTRequestNDTType, 1, 14)
        Me.layoutManagerformaNDTRequest.SetColumnSpan(Me.textNDTRequestNDTType, 1)
        Me.layoutManagerformaNDTRequest.SetRowSpan(Me.textNDTRequestNDTType, 1)
        Me.textNDTRequestNDTType.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textNDTRequestNDTType.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textNDTRequestNDTType.Size = New System.Drawing.Size(576, 66)
        Me.textNDTRequestNDTType.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1NDTRequestJobID
        '
        Me.label1NDTRequestJobID.Location = New System.Drawing.Point(0, 0)
        Me.label1NDTRequestJobID.Name = "label1NDTRequestJobID"
        Me.label1NDTRequestJobID.TabIndex = 1
        Me.label1NDTRequestJobID.Tag = "labelNDTRequestJobID"
        Me.label1NDTRequestJobID.Text = "NDT Request Job ID:"
        Me.label1NDTRequestJobID.StyleSetName = "FieldUltraLabel"
        Me.label1NDTRequestJobID.AutoSize = True
        Me.label1NDTRequestJobID.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1NDTRequestJobID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1NDTRequestJobID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1NDTRequestJobID.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaNDTRequest.Controls.Add(Me.label1NDTRequestJobID, 0, 15)
        Me.layoutManagerformaNDTRequest.SetColumnSpan(Me.label1NDTRequestJobID, 1)
        Me.layoutManagerformaNDTRequest.SetRowSpan(Me.label1NDTRequestJobID, 1)
        Me.label1NDTRequestJobID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1NDTRequestJobID.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1NDTRequestJobID.Size = New System.Drawing.Size(144, 23)
        '
        'textNDTRequestJobID
        '
        Me.textNDTRequestJobID.Location = New System.Drawing.Point(0, 0)
        Me.textNDTRequestJobID.Name = "textNDTRequestJobID"
        Me.textNDTRequestJobID.Tag = "NDTRequestJobID"
        Me.textNDTRequestJobID.TabIndex = 0
        Me.textNDTRequestJobID.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textNDTRequestJobID.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textNDTRequestJobID.ReadOnly = False
        Me.textNDTRequestJobID.PromptChar = " "c
        AddHandler Me.textNDTRequestJobID.Enter, AddressOf Me.numericEditor_Enter
        Me.textNDTRequestJobID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaNDTRequest, "NDTRequestJobID"))
        Me.textNDTRequestJobID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textNDTRequestJobID.MaxValue = Decimal.MaxValue
        Me.textNDTRequestJobID.MinValue = Decimal.MinValue
        Me.textNDTRequestJobID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Me.layoutManagerformaNDTRequest.Controls.Add(Me.textNDTRequestJobID, 1, 15)
        Me.layoutManagerformaNDTRequest.SetColumnSpan(Me.textNDTRequestJobID, 1)
        Me.layoutManagerformaNDTRequest.SetRowSpan(Me.textNDTRequestJobID, 1)
        Me.textNDTRequestJobID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textNDTRequestJobID.MinimumSize = New System.Drawing.Size(99, 22)
        Me.textNDTRequestJobID.Size = New System.Drawing.Size(99, 22)
        '
        'label1NDTRequestLocation
        '
        Me.label1NDTRequestLocation.Location = New System.Drawing.Point(0, 0)
        Me.label1NDTRequestLocation.Name = "label1NDTRequestLocation"
        Me.label1NDTRequestLocation.TabIndex = 1
        Me.label1NDTRequestLocation.Tag = "labelNDTRequestLocation"
        Me.label1NDTRequestLocation.Text = "NDT Request Location:"
        Me.label1NDTRequestLocation.StyleSetName = "FieldUltraLabel"
        Me.label1NDTRequestLocation.AutoSize = True
        Me.label1NDTRequestLocation.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1NDTRequestLocation.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1NDTRequestLocation.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1NDTRequestLocation.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaNDTRequest.Controls.Add(Me.label1NDTRequestLocation, 0, 16)
        Me.layoutManagerformaNDTRequest.SetColumnSpan(Me.label1NDTRequestLocation, 1)
        Me.layoutManagerformaNDTRequest.SetRowSpan(Me.label1NDTRequestLocation, 1)
        Me.label1NDTRequestLocation.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1NDTRequestLocation.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1NDTRequestLocation.Size = New System.Drawing.Size(157, 23)
        '
        'textNDTRequestLocation
        '
        Me.textNDTRequestLocation.Location = New System.Drawing.Point(0, 0)
        Me.textNDTRequestLocation.Name = "textNDTRequestLocation"
        Me.textNDTRequestLocation.Tag = "NDTRequestLocation"
        Me.textNDTRequestLocation.TabIndex = 0
        Me.textNDTRequestLocation.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textNDTRequestLocation.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textNDTRequestLocation.ReadOnly = False
        Me.textNDTRequestLocation.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaNDTRequest, "NDTRequestLocation"))
        Me.textNDTRequestLocation.Multiline = True
        Me.textNDTRequestLocation.MaxLength = 250
        Me.layoutManagerformaNDTRequest.Controls.Add(Me.textNDTRequestLocation, 1, 16)
        Me.layoutManagerformaNDTRequest.SetColumnSpan(Me.textNDTRequestLocation, 1)
        Me.layoutManagerformaNDTRequest.SetRowSpan(Me.textNDTRequestLocation, 1)
        Me.textNDTRequestLocation.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textNDTRequestLocation.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textNDTRequestLocation.Size = New System.Drawing.Size(576, 66)
        Me.textNDTRequestLocation.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1NDTRequestVisual
        '
        Me.label1NDTRequestVisual.Location = New System.Drawing.Point(0, 0)
        Me.label1NDTRequestVisual.Name = "label1NDTRequestVisual"
        Me.label1NDTRequestVisual.TabIndex = 1
        Me.label1NDTRequestVisual.Tag = "labelNDTRequestVisual"
        Me.label1NDTRequestVisual.Text = "NDT Request Visual:"
        Me.label1NDTRequestVisual.StyleSetName = "FieldUltraLabel"
        Me.label1NDTRequestVisual.AutoSize = True
        Me.label1NDTRequestVisual.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1NDTRequestVisual.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1NDTRequestVisual.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1NDTRequestVisual.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaNDTRequest.Controls.Add(Me.label1NDTRequestVisual, 0, 17)
        Me.layoutManagerformaNDTRequest.SetColumnSpan(Me.label1NDTRequestVisual, 1)
        Me.layoutManagerformaNDTRequest.SetRowSpan(Me.label1NDTRequestVisual, 1)
        Me.label1NDTRequestVisual.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1NDTRequestVisual.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1NDTRequestVisual.Size = New System.Drawing.Size(141, 23)
        '
        'textNDTRequestVisual
        '
        Me.textNDTRequestVisual.Location = New System.Drawing.Point(0, 0)
        Me.textNDTRequestVisual.Name = "textNDTRequestVisual"
        Me.textNDTRequestVisual.Tag = "NDTRequestVisual"
        Me.textNDTRequestVisual.TabIndex = 0
        Me.textNDTRequestVisual.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textNDTRequestVisual.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textNDTRequestVisual.ReadOnly = False
        Me.textNDTRequestVisual.PromptChar = " "c
        AddHandler Me.textNDTRequestVisual.Enter, AddressOf Me.numericEditor_Enter
        Me.textNDTRequestVisual.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaNDTRequest, "NDTRequestVisual"))
        Me.textNDTRequestVisual.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textNDTRequestVisual.MaxValue = Decimal.MaxValue
        Me.textNDTRequestVisual.MinValue = Decimal.MinValue
        Me.textNDTRequestVisual.MaskInput = "{LOC}-nnnnnnnn.nn"
        Me.layoutManagerformaNDTRequest.Controls.Add(Me.textNDTRequestVisual, 1, 17)
        Me.layoutManagerformaNDTRequest.SetColumnSpan(Me.textNDTRequestVisual, 1)
        Me.layoutManagerformaNDTRequest.SetRowSpan(Me.textNDTRequestVisual, 1)
        Me.textNDTRequestVisual.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textNDTRequestVisual.MinimumSize = New System.Drawing.Size(89, 22)
        Me.textNDTRequestVisual.Size = New System.Drawing.Size(89, 22)
        '
        'label1NDTRequestProductionTest
        '
        Me.label1NDTRequestProductionTest.Location = New System.Drawing.Point(0, 0)
        Me.label1NDTRequestProductionTest.Name = "label1NDTRequestProductionTest"
        Me.label1NDTRequestProductionTest.TabIndex = 1
        Me.label1NDTRequestProductionTest.Tag = "labelNDTRequestProductionTest"
        Me.label1NDTRequestProductionTest.Text = "NDT Request Production Test:"
        Me.label1NDTRequestProductionTest.StyleSetName = "FieldUltraLabel"
        Me.label1NDTRequestProductionTest.AutoSize = True
        Me.label1NDTRequestProductionTest.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1NDTRequestProductionTest.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1NDTRequestProductionTest.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1NDTRequestProductionTest.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaNDTRequest.Controls.Add(Me.label1NDTRequestProductionTest, 0, 18)
        Me.layoutManagerformaNDTRequest.SetColumnSpan(Me.label1NDTRequestProductionTest, 1)
        Me.layoutManagerformaNDTRequest.SetRowSpan(Me.label1NDTRequestProductionTest, 1)
        Me.label1NDTRequestProductionTest.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1NDTRequestProductionTest.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1NDTRequestProductionTest.Size = New System.Drawing.Size(201, 23)
        '
        'textNDTRequestProductionTest
        '
        Me.textNDTRequestProductionTest.Location = New System.Drawing.Point(0, 0)
        Me.textNDTRequestProductionTest.Name = "textNDTRequestProductionTest"
        Me.textNDTRequestProductionTest.Tag = "NDTRequestProductionTest"
        Me.textNDTRequestProductionTest.TabIndex = 0
        Me.textNDTRequestProductionTest.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textNDTRequestProductionTest.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textNDTRequestProductionTest.ReadOnly = False
        Me.textNDTRequestProductionTest.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaNDTRequest, "NDTRequestProductionTest"))
        Me.textNDTRequestProductionTest.Multiline = True
        Me.textNDTRequestProductionTest.MaxLength = 250
        Me.layoutManagerformaNDTRequest.Controls.Add(Me.textNDTRequestProductionTest, 1, 18)
        Me.layoutManagerformaNDTRequest.SetColumnSpan(Me.textNDTRequestProductionTest, 1)
        Me.layoutManagerformaNDTRequest.SetRowSpan(Me.textNDTRequestProductionTest, 1)
        Me.textNDTRequestProductionTest.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textNDTRequestProductionTest.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textNDTRequestProductionTest.Size = New System.Drawing.Size(576, 66)
        Me.textNDTRequestProductionTest.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1NDTRequestCode
        '
        Me.label1NDTRequestCode.Location = New System.Drawing.Point(0, 0)
        Me.label1NDTRequestCode.Name = "label1NDTRequestCode"
        Me.label1NDTRequestCode.TabIndex = 1
        Me.label1NDTRequestCode.Tag = "labelNDTRequestCode"
        Me.label1NDTRequestCode.Text = "NDT Request Code:"
        Me.label1NDTRequestCode.StyleSetName = "FieldUltraLabel"
        Me.label1NDTRequestCode.AutoSize = True
        Me.label1NDTRequestCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1NDTRequestCode.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1NDTRequestCode.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1NDTRequestCode.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaNDTRequest.Controls.Add(Me.label1NDTRequestCode, 0, 19)
        Me.layoutManagerformaNDTRequest.SetColumnSpan(Me.label1NDTRequestCode, 1)
        Me.layoutManagerformaNDTRequest.SetRowSpan(Me.label1NDTRequestCode, 1)
        Me.label1NDTRequestCode.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1NDTRequestCode.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1NDTRequestCode.Size = New System.Drawing.Size(135, 23)
        '
        'textNDTRequestCode
        '
        Me.textNDTRequestCode.Location = New System.Drawing.Point(0, 0)
        Me.textNDTRequestCode.Name = "textNDTRequestCode"
        Me.textNDTRequestCode.Tag = "NDTRequestCode"
        Me.textNDTRequestCode.TabIndex = 0
        Me.textNDTRequestCode.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textNDTRequestCode.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textNDTRequestCode.ReadOnly = False
        Me.textNDTRequestCode.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaNDTRequest, "NDTRequestCode"))
        Me.textNDTRequestCode.Multiline = True
        Me.textNDTRequestCode.MaxLength = 250
        Me.layoutManagerformaNDTRequest.Controls.Add(Me.textNDTRequestCode, 1, 19)
        Me.layoutManagerformaNDTRequest.SetColumnSpan(Me.textNDTRequestCode, 1)
        Me.layoutManagerformaNDTRequest.SetRowSpan(Me.textNDTRequestCode, 1)
        Me.textNDTRequestCode.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textNDTRequestCode.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textNDTRequestCode.Size = New System.Drawing.Size(576, 66)
        Me.textNDTRequestCode.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1NDTRequestType
        '
        Me.label1NDTRequestType.Location = New System.Drawing.Point(0, 0)
        Me.label1NDTRequestType.Name = "label1NDTRequestType"
        Me.label1NDTRequestType.TabIndex = 1
        Me.label1NDTRequestType.Tag = "labelNDTRequestType"
        Me.label1NDTRequestType.Text = "NDT Request Type:"
        Me.label1NDTRequestType.StyleSetName = "FieldUltraLabel"
        Me.label1NDTRequestType.AutoSize = True
        Me.label1NDTRequestType.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1NDTRequestType.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1NDTRequestType.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1NDTRequestType.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaNDTRequest.Controls.Add(Me.label1NDTRequestType, 0, 20)
        Me.layoutManagerformaNDTRequest.SetColumnSpan(Me.label1NDTRequestType, 1)
        Me.layoutManagerformaNDTRequest.SetRowSpan(Me.label1NDTRequestType, 1)
        Me.label1NDTRequestType.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1NDTRequestType.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1NDTRequestType.Size = New System.Drawing.Size(133, 23)
        '
        'textNDTRequestType
        '
        Me.textNDTRequestType.Location = New System.Drawing.Point(0, 0)
        Me.textNDTRequestType.Name = "textNDTRequestType"
        Me.textNDTRequestType.Tag = "NDTRequestType"
        Me.textNDTRequestType.TabIndex = 0
        Me.textNDTRequestType.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textNDTRequestType.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textNDTRequestType.ReadOnly = False
        Me.textNDTRequestType.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaNDTRequest, "NDTRequestType"))
        Me.textNDTRequestType.Multiline = True
        Me.textNDTRequestType.MaxLength = 250
        Me.layoutManagerformaNDTRequest.Controls.Add(Me.textNDTRequestType, 1, 20)
        Me.layoutManagerformaNDTRequest.SetColumnSpan(Me.textNDTRequestType, 1)
        Me.layoutManagerformaNDTRequest.SetRowSpan(Me.textNDTRequestType, 1)
        Me.textNDTRequestType.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textNDTRequestType.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textNDTRequestType.Size = New System.Drawing.Size(576, 66)
        Me.textNDTRequestType.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'aNDTRequestFormUserControl
        '
        Me.Controls.Add(Me.layoutManagerformaNDTRequest)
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
        Me.errorProvider1.DataSource = Me.bindingSourceaNDTRequest
        '
        'errorProviderValidator1
        '
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        Me.Name = "aNDTRequestFormUserControl"
        Me.Text = "aNDTRequest"
        Me.AutoSize = True
        Me.AutoScroll = True
        AddHandler Me.Load, AddressOf Me.aNDTRequestFormUserControl_Load
        Me.layoutManagerformaNDTRequest.ResumeLayout(False)
        Me.layoutManagerformaNDTRequest.PerformLayout()
        CType(Me.bindingSourceaNDTRequest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textWeldID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textNDTRequestComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textNDTRequestWeldNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textNDTRequestSpoolNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textNDTRequestDrawing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textNDTRequestOD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textNDTRequestWT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textNDTRequestMaterial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textNDTRequestWPS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textNDTRequestWelderCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textNDTRequestWeldPass, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textNDTRequestNDTType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textNDTRequestJobID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textNDTRequestLocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textNDTRequestVisual, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textNDTRequestProductionTest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textNDTRequestCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textNDTRequestType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsaNDTRequestDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region
    Protected WithEvents label1NDTRequestIsComplete As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents checkNDTRequestIsComplete As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Protected WithEvents label1NDTRequestDate As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents datePickerNDTRequestDate As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Protected WithEvents label1WeldID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textWeldID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1NDTRequestIsCancelled As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents checkNDTRequestIsCancelled As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Protected WithEvents label1NDTRequestComment As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textNDTRequestComment As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1NDTRequestWeldNo As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textNDTRequestWeldNo As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1NDTRequestSpoolNo As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textNDTRequestSpoolNo As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1NDTRequestDrawing As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textNDTRequestDrawing As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1NDTRequestOD As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textNDTRequestOD As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1NDTRequestWT As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textNDTRequestWT As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1NDTRequestMaterial As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textNDTRequestMaterial As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1NDTRequestWPS As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textNDTRequestWPS As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1NDTRequestWelderCode As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textNDTRequestWelderCode As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1NDTRequestWeldPass As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textNDTRequestWeldPass As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1NDTRequestNDTType As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textNDTRequestNDTType As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1NDTRequestJobID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textNDTRequestJobID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1NDTRequestLocation As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textNDTRequestLocation As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1NDTRequestVisual As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textNDTRequestVisual As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1NDTRequestProductionTest As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textNDTRequestProductionTest As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1NDTRequestCode As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textNDTRequestCode As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1NDTRequestType As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textNDTRequestType As Infragistics.Win.UltraWinEditors.UltraTextEditor
End Class
End Namespace
