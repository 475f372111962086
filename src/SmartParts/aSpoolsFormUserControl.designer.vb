Imports System.Globalization
Imports System.Resources

Namespace SmartParts
Partial Class aSpoolsFormUserControl
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer = Nothing

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aSpoolsFormUserControl))
        Dim editorButtonaJobsJobID As Infragistics.Win.UltraWinEditors.EditorButton
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)
        Me.bindingSourceaSpools = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.bindingSourceaSpools, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.layoutManagerformaSpools = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformaSpools.SuspendLayout()
        Me.layoutManagerformaSpools.AutoSize = True
        Me.layoutManagerformaSpools.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaSpools.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaSpools.AutoScroll = False
        Me.layoutManagerformaSpools.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaSpools.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaSpools.ColumnCount = 2
        Me.layoutManagerformaSpools.RowCount = 17
        Me.layoutManagerformaSpools.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaSpools.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaSpools.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaSpools.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaSpools.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaSpools.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaSpools.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaSpools.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaSpools.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaSpools.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaSpools.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaSpools.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaSpools.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaSpools.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaSpools.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaSpools.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaSpools.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaSpools.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaSpools.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.label1SpoolNumber = New Infragistics.Win.Misc.UltraLabel
        Me.textSpoolNumber = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1SpoolDate = New Infragistics.Win.Misc.UltraLabel
        Me.datePickerSpoolDate = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.label1SpoolNote = New Infragistics.Win.Misc.UltraLabel
        Me.textSpoolNote = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1SpoolStatusID = New Infragistics.Win.Misc.UltraLabel
        Me.textSpoolStatusID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1SpoolRevision = New Infragistics.Win.Misc.UltraLabel
        Me.textSpoolRevision = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1SpoolDrawing = New Infragistics.Win.Misc.UltraLabel
        Me.textSpoolDrawing = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1SpoolIsHydroRequired = New Infragistics.Win.Misc.UltraLabel
        Me.checkSpoolIsHydroRequired = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.label1SpoolHydroType = New Infragistics.Win.Misc.UltraLabel
        Me.textSpoolHydroType = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1SpoolIsSurfaceRequired = New Infragistics.Win.Misc.UltraLabel
        Me.checkSpoolIsSurfaceRequired = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.label1SpoolSurfaceType = New Infragistics.Win.Misc.UltraLabel
        Me.textSpoolSurfaceType = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1SpoolIsPWHTRequired = New Infragistics.Win.Misc.UltraLabel
        Me.checkSpoolIsPWHTRequired = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.label1SpoolPWHTType = New Infragistics.Win.Misc.UltraLabel
        Me.textSpoolPWHTType = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1SpoolCompletedDate = New Infragistics.Win.Misc.UltraLabel
        Me.datePickerSpoolCompletedDate = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.label1SpoolHasHistory = New Infragistics.Win.Misc.UltraLabel
        Me.checkSpoolHasHistory = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.label1SpoolIsVisualCheck = New Infragistics.Win.Misc.UltraLabel
        Me.checkSpoolIsVisualCheck = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.label1JobID = New Infragistics.Win.Misc.UltraLabel
        Me.textJobID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        CType(Me.textSpoolNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textSpoolNote, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textSpoolStatusID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textSpoolRevision, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textSpoolDrawing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textSpoolHydroType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textSpoolSurfaceType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textSpoolPWHTType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textJobID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dsaSpoolsDataSet1 = New ValtatiaGeneric.aSpoolsDataSet
        CType(Me.dsaSpoolsDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dsaSpoolsDataSet1
        '
        Me.dsaSpoolsDataSet1.DataSetName = "dsaSpools"
        Me.dsaSpoolsDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")
        '
        'bindingSourceaSpools
        '
        Me.bindingSourceaSpools.DataSource = Me.dsaSpoolsDataSet1
        Me.bindingSourceaSpools.DataMember = "aSpools"
        CType(Me.bindingSourceaSpools, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'label1SpoolNumber
        '
        Me.label1SpoolNumber.Location = New System.Drawing.Point(0, 0)
        Me.label1SpoolNumber.Name = "label1SpoolNumber"
        Me.label1SpoolNumber.TabIndex = 1
        Me.label1SpoolNumber.Tag = "labelSpoolNumber"
        Me.label1SpoolNumber.Text = "Spool Number:"
        Me.label1SpoolNumber.StyleSetName = "FieldUltraLabel"
        Me.label1SpoolNumber.AutoSize = True
        Me.label1SpoolNumber.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top
        Me.label1SpoolNumber.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1SpoolNumber.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1SpoolNumber.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaSpools.Controls.Add(Me.label1SpoolNumber, 0, 0)
        Me.layoutManagerformaSpools.SetColumnSpan(Me.label1SpoolNumber, 1)
        Me.layoutManagerformaSpools.SetRowSpan(Me.label1SpoolNumber, 1)
        Me.label1SpoolNumber.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1SpoolNumber.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1SpoolNumber.Size = New System.Drawing.Size(107, 23)
        '
        'textSpoolNumber
        '
        Me.textSpoolNumber.Location = New System.Drawing.Point(0, 0)
        Me.textSpoolNumber.Name = "textSpoolNumber"
        Me.textSpoolNumber.Tag = "SpoolNumber"
        Me.textSpoolNumber.TabIndex = 0
        Me.textSpoolNumber.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textSpoolNumber.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textSpoolNumber.ReadOnly = False
        Me.textSpoolNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaSpools, "SpoolNumber"))
        Me.textSpoolNumber.Multiline = True
        Me.textSpoolNumber.MaxLength = 250
        Me.layoutManagerformaSpools.Controls.Add(Me.textSpoolNumber, 1, 0)
        Me.layoutManagerformaSpools.SetColumnSpan(Me.textSpoolNumber, 1)
        Me.layoutManagerformaSpools.SetRowSpan(Me.textSpoolNumber, 1)
        Me.textSpoolNumber.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textSpoolNumber.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textSpoolNumber.Size = New System.Drawing.Size(576, 66)
        Me.textSpoolNumber.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1SpoolDate
        '
        Me.label1SpoolDate.Location = New System.Drawing.Point(0, 0)
        Me.label1SpoolDate.Name = "label1SpoolDate"
        Me.label1SpoolDate.TabIndex = 1
        Me.label1SpoolDate.Tag = "labelSpoolDate"
        Me.label1SpoolDate.Text = "Spool Date:"
        Me.label1SpoolDate.StyleSetName = "FieldUltraLabel"
        Me.label1SpoolDate.AutoSize = True
        Me.label1SpoolDate.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1SpoolDate.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1SpoolDate.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1SpoolDate.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaSpools.Controls.Add(Me.label1SpoolDate, 0, 1)
        Me.layoutManagerformaSpools.SetColumnSpan(Me.label1SpoolDate, 1)
        Me.layoutManagerformaSpools.SetRowSpan(Me.label1SpoolDate, 1)
        Me.label1SpoolDate.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1SpoolDate.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1SpoolDate.Size = New System.Drawing.Size(86, 23)
        '
        'datePickerSpoolDate
        '
        Me.datePickerSpoolDate.Location = New System.Drawing.Point(0, 0)
        Me.datePickerSpoolDate.Name = "datePickerSpoolDate"
        Me.datePickerSpoolDate.Tag = "SpoolDate"
        Me.datePickerSpoolDate.TabIndex = 0
        Me.datePickerSpoolDate.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.datePickerSpoolDate.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.datePickerSpoolDate.Enabled = True
        Me.layoutManagerformaSpools.Controls.Add(Me.datePickerSpoolDate, 1, 1)
        Me.layoutManagerformaSpools.SetColumnSpan(Me.datePickerSpoolDate, 1)
        Me.layoutManagerformaSpools.SetRowSpan(Me.datePickerSpoolDate, 1)
        Me.datePickerSpoolDate.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.datePickerSpoolDate.MinimumSize = New System.Drawing.Size(100, 22)
        Me.datePickerSpoolDate.Size = New System.Drawing.Size(100, 22)
        '
        'label1SpoolNote
        '
        Me.label1SpoolNote.Location = New System.Drawing.Point(0, 0)
        Me.label1SpoolNote.Name = "label1SpoolNote"
        Me.label1SpoolNote.TabIndex = 1
        Me.label1SpoolNote.Tag = "labelSpoolNote"
        Me.label1SpoolNote.Text = "Spool Note:"
        Me.label1SpoolNote.StyleSetName = "FieldUltraLabel"
        Me.label1SpoolNote.AutoSize = True
        Me.label1SpoolNote.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top
        Me.label1SpoolNote.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1SpoolNote.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1SpoolNote.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaSpools.Controls.Add(Me.label1SpoolNote, 0, 2)
        Me.layoutManagerformaSpools.SetColumnSpan(Me.label1SpoolNote, 1)
        Me.layoutManagerformaSpools.SetRowSpan(Me.label1SpoolNote, 1)
        Me.label1SpoolNote.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1SpoolNote.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1SpoolNote.Size = New System.Drawing.Size(87, 23)
        '
        'textSpoolNote
        '
        Me.textSpoolNote.Location = New System.Drawing.Point(0, 0)
        Me.textSpoolNote.Name = "textSpoolNote"
        Me.textSpoolNote.Tag = "SpoolNote"
        Me.textSpoolNote.TabIndex = 0
        Me.textSpoolNote.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textSpoolNote.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textSpoolNote.ReadOnly = False
        Me.textSpoolNote.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaSpools, "SpoolNote"))
        Me.textSpoolNote.Multiline = True
        Me.textSpoolNote.MaxLength = 250
        Me.layoutManagerformaSpools.Controls.Add(Me.textSpoolNote, 1, 2)
        Me.layoutManagerformaSpools.SetColumnSpan(Me.textSpoolNote, 1)
        Me.layoutManagerformaSpools.SetRowSpan(Me.textSpoolNote, 1)
        Me.textSpoolNote.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textSpoolNote.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textSpoolNote.Size = New System.Drawing.Size(576, 66)
        Me.textSpoolNote.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1SpoolStatusID
        '
        Me.label1SpoolStatusID.Location = New System.Drawing.Point(0, 0)
        Me.label1SpoolStatusID.Name = "label1SpoolStatusID"
        Me.label1SpoolStatusID.TabIndex = 1
        Me.label1SpoolStatusID.Tag = "labelSpoolStatusID"
        Me.label1SpoolStatusID.Text = "Spool Status ID:"
        Me.label1SpoolStatusID.StyleSetName = "FieldUltraLabel"
        Me.label1SpoolStatusID.AutoSize = True
        Me.label1SpoolStatusID.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1SpoolStatusID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1SpoolStatusID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1SpoolStatusID.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaSpools.Controls.Add(Me.label1SpoolStatusID, 0, 3)
        Me.layoutManagerformaSpools.SetColumnSpan(Me.label1SpoolStatusID, 1)
        Me.layoutManagerformaSpools.SetRowSpan(Me.label1SpoolStatusID, 1)
        Me.label1SpoolStatusID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1SpoolStatusID.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1SpoolStatusID.Size = New System.Drawing.Size(116, 23)
        '
        'textSpoolStatusID
        '
        Me.textSpoolStatusID.Location = New System.Drawing.Point(0, 0)
        Me.textSpoolStatusID.Name = "textSpoolStatusID"
        Me.textSpoolStatusID.Tag = "SpoolStatusID"
        Me.textSpoolStatusID.TabIndex = 0
        Me.textSpoolStatusID.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textSpoolStatusID.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textSpoolStatusID.ReadOnly = False
        Me.textSpoolStatusID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textSpoolStatusID.Enter, AddressOf Me.numericEditor_Enter
        Me.textSpoolStatusID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaSpools, "SpoolStatusID"))
        Me.textSpoolStatusID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Integer]
        Me.textSpoolStatusID.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textSpoolStatusID.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textSpoolStatusID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Me.layoutManagerformaSpools.Controls.Add(Me.textSpoolStatusID, 1, 3)
        Me.layoutManagerformaSpools.SetColumnSpan(Me.textSpoolStatusID, 1)
        Me.layoutManagerformaSpools.SetRowSpan(Me.textSpoolStatusID, 1)
        Me.textSpoolStatusID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textSpoolStatusID.MinimumSize = New System.Drawing.Size(99, 22)
        Me.textSpoolStatusID.Size = New System.Drawing.Size(99, 22)
        '
        'label1SpoolRevision
        '
        Me.label1SpoolRevision.Location = New System.Drawing.Point(0, 0)
        Me.label1SpoolRevision.Name = "label1SpoolRevision"
        Me.label1SpoolRevision.TabIndex = 1
        Me.label1SpoolRevision.Tag = "labelSpoolRevision"
        Me.label1SpoolRevision.Text = "Spool Revision:"
        Me.label1SpoolRevision.StyleSetName = "FieldUltraLabel"
        Me.label1SpoolRevision.AutoSize = True
        Me.label1SpoolRevision.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top
        Me.label1SpoolRevision.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1SpoolRevision.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1SpoolRevision.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaSpools.Controls.Add(Me.label1SpoolRevision, 0, 4)
        Me.layoutManagerformaSpools.SetColumnSpan(Me.label1SpoolRevision, 1)
        Me.layoutManagerformaSpools.SetRowSpan(Me.label1SpoolRevision, 1)
        Me.label1SpoolRevision.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1SpoolRevision.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1SpoolRevision.Size = New System.Drawing.Size(110, 23)
        '
        'textSpoolRevision
        '
        Me.textSpoolRevision.Location = New System.Drawing.Point(0, 0)
        Me.textSpoolRevision.Name = "textSpoolRevision"
        Me.textSpoolRevision.Tag = "SpoolRevision"
        Me.textSpoolRevision.TabIndex = 0
        Me.textSpoolRevision.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textSpoolRevision.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textSpoolRevision.ReadOnly = False
        Me.textSpoolRevision.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaSpools, "SpoolRevision"))
        Me.textSpoolRevision.Multiline = True
        Me.textSpoolRevision.MaxLength = 250
        Me.layoutManagerformaSpools.Controls.Add(Me.textSpoolRevision, 1, 4)
        Me.layoutManagerformaSpools.SetColumnSpan(Me.textSpoolRevision, 1)
        Me.layoutManagerformaSpools.SetRowSpan(Me.textSpoolRevision, 1)
        Me.textSpoolRevision.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textSpoolRevision.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textSpoolRevision.Size = New System.Drawing.Size(576, 66)
        Me.textSpoolRevision.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1SpoolDrawing
        '
        Me.label1SpoolDrawing.Location = New System.Drawing.Point(0, 0)
        Me.label1SpoolDrawing.Name = "label1SpoolDrawing"
        Me.label1SpoolDrawing.TabIndex = 1
        Me.label1SpoolDrawing.Tag = "labelSpoolDrawing"
        Me.label1SpoolDrawing.Text = "Spool Drawing:"
        Me.label1SpoolDrawing.StyleSetName = "FieldUltraLabel"
        Me.label1SpoolDrawing.AutoSize = True
        Me.label1SpoolDrawing.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top
        Me.label1SpoolDrawing.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1SpoolDrawing.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1SpoolDrawing.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaSpools.Controls.Add(Me.label1SpoolDrawing, 0, 5)
        Me.layoutManagerformaSpools.SetColumnSpan(Me.label1SpoolDrawing, 1)
        Me.layoutManagerformaSpools.SetRowSpan(Me.label1SpoolDrawing, 1)
        Me.label1SpoolDrawing.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1SpoolDrawing.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1SpoolDrawing.Size = New System.Drawing.Size(110, 23)
        '
        'textSpoolDrawing
        '
        Me.textSpoolDrawing.Location = New System.Drawing.Point(0, 0)
        Me.textSpoolDrawing.Name = "textSpoolDrawing"
        Me.textSpoolDrawing.Tag = "SpoolDrawing"
        Me.textSpoolDrawing.TabIndex = 0
        Me.textSpoolDrawing.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textSpoolDrawing.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textSpoolDrawing.ReadOnly = False
        Me.textSpoolDrawing.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaSpools, "SpoolDrawing"))
        Me.textSpoolDrawing.Multiline = True
        Me.textSpoolDrawing.MaxLength = 250
        Me.layoutManagerformaSpools.Controls.Add(Me.textSpoolDrawing, 1, 5)
        Me.layoutManagerformaSpools.SetColumnSpan(Me.textSpoolDrawing, 1)
        Me.layoutManagerformaSpools.SetRowSpan(Me.textSpoolDrawing, 1)
        Me.textSpoolDrawing.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textSpoolDrawing.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textSpoolDrawing.Size = New System.Drawing.Size(576, 66)
        Me.textSpoolDrawing.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1SpoolIsHydroRequired
        '
        Me.label1SpoolIsHydroRequired.Location = New System.Drawing.Point(0, 0)
        Me.label1SpoolIsHydroRequired.Name = "label1SpoolIsHydroRequired"
        Me.label1SpoolIsHydroRequired.TabIndex = 1
        Me.label1SpoolIsHydroRequired.Tag = "labelSpoolIsHydroRequired"
        Me.label1SpoolIsHydroRequired.Text = "Spool Is Hydro Required:"
        Me.label1SpoolIsHydroRequired.StyleSetName = "FieldUltraLabel"
        Me.label1SpoolIsHydroRequired.AutoSize = True
        Me.label1SpoolIsHydroRequired.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1SpoolIsHydroRequired.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1SpoolIsHydroRequired.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1SpoolIsHydroRequired.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaSpools.Controls.Add(Me.label1SpoolIsHydroRequired, 0, 6)
        Me.layoutManagerformaSpools.SetColumnSpan(Me.label1SpoolIsHydroRequired, 1)
        Me.layoutManagerformaSpools.SetRowSpan(Me.label1SpoolIsHydroRequired, 1)
        Me.label1SpoolIsHydroRequired.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1SpoolIsHydroRequired.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1SpoolIsHydroRequired.Size = New System.Drawing.Size(170, 23)
        '
        'checkSpoolIsHydroRequired
        '
        Me.checkSpoolIsHydroRequired.Location = New System.Drawing.Point(0, 0)
        Me.checkSpoolIsHydroRequired.Name = "checkSpoolIsHydroRequired"
        Me.checkSpoolIsHydroRequired.Tag = "SpoolIsHydroRequired"
        Me.checkSpoolIsHydroRequired.TabIndex = 0
        Me.checkSpoolIsHydroRequired.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.checkSpoolIsHydroRequired.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.checkSpoolIsHydroRequired.Enabled = True
        Me.layoutManagerformaSpools.Controls.Add(Me.checkSpoolIsHydroRequired, 1, 6)
        Me.layoutManagerformaSpools.SetColumnSpan(Me.checkSpoolIsHydroRequired, 1)
        Me.layoutManagerformaSpools.SetRowSpan(Me.checkSpoolIsHydroRequired, 1)
        Me.checkSpoolIsHydroRequired.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.checkSpoolIsHydroRequired.MinimumSize = New System.Drawing.Size(13, 13)
        Me.checkSpoolIsHydroRequired.Size = New System.Drawing.Size(13, 13)
        '
        'label1SpoolHydroType
        '
        Me.label1SpoolHydroType.Location = New System.Drawing.Point(0, 0)
        Me.label1SpoolHydroType.Name = "label1SpoolHydroType"
        Me.label1SpoolHydroType.TabIndex = 1
        Me.label1SpoolHydroType.Tag = "labelSpoolHydroType"
        Me.label1SpoolHydroType.Text = "Spool:"
        Me.label1SpoolHydroType.StyleSetName = "FieldUltraLabel"
        Me.label1SpoolHydroType.AutoSize = True
        Me.label1SpoolHydroType.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top
        Me.label1SpoolHydroType.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1SpoolHydroType.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1SpoolHydroType.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaSpools.Controls.Add(Me.label1SpoolHydroType, 0, 7)
        Me.layoutManagerformaSpools.SetColumnSpan(Me.label1SpoolHydroType, 1)
        Me.layoutManagerformaSpools.SetRowSpan(Me.label1SpoolHydroType, 1)
        Me.label1SpoolHydroType.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1SpoolHydroType.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1SpoolHydroType.Size = New System.Drawing.Size(54, 23)
        '
        'textSpoolHydroType
        '
        Me.textSpoolHydroType.Location = New System.Drawing.Point(0, 0)
        Me.textSpoolHydroType.Name = "textSpoolHydroType"
        Me.textSpoolHydroType.Tag = "SpoolHydroType"
        Me.textSpoolHydroType.TabIndex = 0
        Me.textSpoolHydroType.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textSpoolHydroType.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textSpoolHydroType.ReadOnly = False
        Me.textSpoolHydroType.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaSpools, "SpoolHydroType"))
        Me.textSpoolHydroType.Multiline = True
        Me.textSpoolHydroType.MaxLength = 250
        Me.layoutManagerformaSpools.Controls.Add(Me.textSpoolHydroType, 1, 7)
        Me.layoutManagerformaSpools.SetColumnSpan(Me.textSpoolHydroType, 1)
        Me.layoutManagerformaSpools.SetRowSpan(Me.textSpoolHydroType, 1)
        Me.textSpoolHydroType.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textSpoolHydroType.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textSpoolHydroType.Size = New System.Drawing.Size(576, 66)
        Me.textSpoolHydroType.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1SpoolIsSurfaceRequired
        '
        Me.label1SpoolIsSurfaceRequired.Location = New System.Drawing.Point(0, 0)
        Me.label1SpoolIsSurfaceRequired.Name = "label1SpoolIsSurfaceRequired"
        Me.label1SpoolIsSurfaceRequired.TabIndex = 1
        Me.label1SpoolIsSurfaceRequired.Tag = "labelSpoolIsSurfaceRequired"
        Me.label1SpoolIsSurfaceRequired.Text = "Spool Is Surface Required:"
        Me.label1SpoolIsSurfaceRequired.StyleSetName = "FieldUltraLabel"
        Me.label1SpoolIsSurfaceRequired.AutoSize = True
        Me.label1SpoolIsSurfaceRequired.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1SpoolIsSurfaceRequired.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1SpoolIsSurfaceRequired.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1SpoolIsSurfaceRequired.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaSpools.Controls.Add(Me.label1SpoolIsSurfaceRequired, 0, 8)
        Me.layoutManagerformaSpools.SetColumnSpan(Me.label1SpoolIsSurfaceRequired, 1)
        Me.layoutManagerformaSpools.SetRowSpan(Me.label1SpoolIsSurfaceRequired, 1)
        Me.label1SpoolIsSurfaceRequired.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1SpoolIsSurfaceRequired.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1SpoolIsSurfaceRequired.Size = New System.Drawing.Size(180, 23)
        '
        'checkSpoolIsSurfaceRequired
        '
        Me.checkSpoolIsSurfaceRequired.Location = New System.Drawing.Point(0, 0)
        Me.checkSpoolIsSurfaceRequired.Name = "checkSpoolIsSurfaceRequired"
        Me.checkSpoolIsSurfaceRequired.Tag = "SpoolIsSurfaceRequired"
        Me.checkSpoolIsSurfaceRequired.TabIndex = 0
        Me.checkSpoolIsSurfaceRequired.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.checkSpoolIsSurfaceRequired.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.checkSpoolIsSurfaceRequired.Enabled = True
        Me.layoutManagerformaSpools.Controls.Add(Me.checkSpoolIsSurfaceRequired, 1, 8)
        Me.layoutManagerformaSpools.SetColumnSpan(Me.checkSpoolIsSurfaceRequired, 1)
        Me.layoutManagerformaSpools.SetRowSpan(Me.checkSpoolIsSurfaceRequired, 1)
        Me.checkSpoolIsSurfaceRequired.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.checkSpoolIsSurfaceRequired.MinimumSize = New System.Drawing.Size(13, 13)
        Me.checkSpoolIsSurfaceRequired.Size = New System.Drawing.Size(13, 13)
        '
        'label1SpoolSurfaceType
        '
        Me.label1SpoolSurfaceType.Location = New System.Drawing.Point(0, 0)
        Me.label1SpoolSurfaceType.Name = "label1SpoolSurfaceType"
        Me.label1SpoolSurfaceType.TabIndex = 1
        Me.label1SpoolSurfaceType.Tag = "labelSpoolSurfaceType"
        Me.label1SpoolSurfaceType.Text = "Spool Surface Type:"
        Me.label1SpoolSurfaceType.StyleSetName = "FieldUltraLabel"
        Me.label1SpoolSurfaceType.AutoSize = True
        Me.label1SpoolSurfaceType.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top
        Me.label1SpoolSurfaceType.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1SpoolSurfaceType.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1SpoolSurfaceType.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaSpools.Controls.Add(Me.label1SpoolSurfaceType, 0, 9)
        Me.layoutManagerformaSpools.SetColumnSpan(Me.label1SpoolSurfaceType, 1)
        Me.layoutManagerformaSpools.SetRowSpan(Me.label1SpoolSurfaceType, 1)
        Me.label1SpoolSurfaceType.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1SpoolSurfaceType.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1SpoolSurfaceType.Size = New System.Drawing.Size(138, 23)
        '
        'textSpoolSurfaceType
        '
        Me.textSpoolSurfaceType.Location = New System.Drawing.Point(0, 0)
        Me.textSpoolSurfaceType.Name = "textSpoolSurfaceType"
        Me.textSpoolSurfaceType.Tag = "SpoolSurfaceType"
        Me.textSpoolSurfaceType.TabIndex = 0
        Me.textSpoolSurfaceType.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textSpoolSurfaceType.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textSpoolSurfaceType.ReadOnly = False
        Me.textSpoolSurfaceType.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaSpools, "SpoolSurfaceType"))
        Me.textSpoolSurfaceType.Multiline = True
        Me.textSpoolSurfaceType.MaxLength = 250
        Me.layoutManagerformaSpools.Controls.Add(Me.textSpoolSurfaceType, 1, 9)
        Me.layoutManagerformaSpools.SetColumnSpan(Me.textSpoolSurfaceType, 1)
        Me.layoutManagerformaSpools.SetRowSpan(Me.textSpoolSurfaceType, 1)
        Me.textSpoolSurfaceType.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textSpoolSurfaceType.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textSpoolSurfaceType.Size = New System.Drawing.Size(576, 66)
        Me.textSpoolSurfaceType.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1SpoolIsPWHTRequired
        '
        Me.label1SpoolIsPWHTRequired.Location = New System.Drawing.Point(0, 0)
        Me.label1SpoolIsPWHTRequired.Name = "label1SpoolIsPWHTRequired"
        Me.label1SpoolIsPWHTRequired.TabIndex = 1
        Me.label1SpoolIsPWHTRequired.Tag = "labelSpoolIsPWHTRequired"
        Me.label1SpoolIsPWHTRequired.Text = "Spool Is PWHT Required:"
        Me.label1SpoolIsPWHTRequired.StyleSetName = "FieldUltraLabel"
        Me.label1SpoolIsPWHTRequired.AutoSize = True
        Me.label1SpoolIsPWHTRequired.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1SpoolIsPWHTRequired.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1SpoolIsPWHTRequired.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1SpoolIsPWHTRequired.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaSpools.Controls.Add(Me.label1SpoolIsPWHTRequired, 0, 10)
        Me.layoutManagerformaSpools.SetColumnSpan(Me.label1SpoolIsPWHTRequired, 1)
        Me.layoutManagerformaSpools.SetRowSpan(Me.label1SpoolIsPWHTRequired, 1)
        Me.label1SpoolIsPWHTRequired.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1SpoolIsPWHTRequired.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1SpoolIsPWHTRequired.Size = New System.Drawing.Size(171, 23)
        '
        'checkSpoolIsPWHTRequired
        '
        Me.checkSpoolIsPWHTRequired.Location = New System.Drawing.Point(0, 0)
        Me.checkSpoolIsPWHTRequired.Name = "checkSpoolIsPWHTRequired"
        Me.checkSpoolIsPWHTRequired.Tag = "SpoolIsPWHTRequired"
        Me.checkSpoolIsPWHTRequired.TabIndex = 0
        Me.checkSpoolIsPWHTRequired.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.checkSpoolIsPWHTRequired.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.checkSpoolIsPWHTRequired.Enabled = True
        Me.layoutManagerformaSpools.Controls.Add(Me.checkSpoolIsPWHTRequired, 1, 10)
        Me.layoutManagerformaSpools.SetColumnSpan(Me.checkSpoolIsPWHTRequired, 1)
        Me.layoutManagerformaSpools.SetRowSpan(Me.checkSpoolIsPWHTRequired, 1)
        Me.checkSpoolIsPWHTRequired.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.checkSpoolIsPWHTRequired.MinimumSize = New System.Drawing.Size(13, 13)
        Me.checkSpoolIsPWHTRequired.Size = New System.Drawing.Size(13, 13)
        '
        'label1SpoolPWHTType
        '
        Me.label1SpoolPWHTType.Location = New System.Drawing.Point(0, 0)
        Me.label1SpoolPWHTType.Name = "label1SpoolPWHTType"
        Me.label1SpoolPWHTType.TabIndex = 1
        Me.label1SpoolPWHTType.Tag = "labelSpoolPWHTType"
        Me.label1SpoolPWHTType.Text = "Spool PWHT Type:"
        Me.label1SpoolPWHTType.StyleSetName = "FieldUltraLabel"
        Me.label1SpoolPWHTType.AutoSize = True
        Me.label1SpoolPWHTType.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top
        Me.label1SpoolPWHTType.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1SpoolPWHTType.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1SpoolPWHTType.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaSpools.Controls.Add(Me.label1SpoolPWHTType, 0, 11)
        Me.layoutManagerformaSpools.SetColumnSpan(Me.label1SpoolPWHTType, 1)
        Me.layoutManagerformaSpools.SetRowSpan(Me.label1SpoolPWHTType, 1)
        Me.label1SpoolPWHTType.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1SpoolPWHTType.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1SpoolPWHTType.Size = New System.Drawing.Size(128, 23)
        '
        'textSpoolPWHTType
        '
        Me.textSpoolPWHTType.Location = New System.Drawing.Point(0, 0)
        Me.textSpoolPWHTType.Name = "textSpoolPWHTType"
        Me.textSpoolPWHTType.Tag = "SpoolPWHTType"
        Me.textSpoolPWHTType.TabIndex = 0
        Me.textSpoolPWHTType.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textSpoolPWHTType.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textSpoolPWHTType.ReadOnly = False
        Me.textSpoolPWHTType.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaSpools, "SpoolPWHTType"))
        Me.textSpoolPWHTType.Multiline = True
        Me.textSpoolPWHTType.MaxLength = 250
        Me.layoutManagerformaSpools.Controls.Add(Me.textSpoolPWHTType, 1, 11)
        Me.layoutManagerformaSpools.SetColumnSpan(Me.textSpoolPWHTType, 1)
        Me.layoutManagerformaSpools.SetRowSpan(Me.textSpoolPWHTType, 1)
        Me.textSpoolPWHTType.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textSpoolPWHTType.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textSpoolPWHTType.Size = New System.Drawing.Size(576, 66)
        Me.textSpoolPWHTType.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1SpoolCompletedDate
        '
        Me.label1SpoolCompletedDate.Location = New System.Drawing.Point(0, 0)
        Me.label1SpoolCompletedDate.Name = "label1SpoolCompletedDate"
        Me.label1SpoolCompletedDate.TabIndex = 1
        Me.label1SpoolCompletedDate.Tag = "labelSpoolCompletedDate"
        Me.label1SpoolCompletedDate.Text = "Spool Completed Date:"
        Me.label1SpoolCompletedDate.StyleSetName = "FieldUltraLabel"
        Me.label1SpoolCompletedDate.AutoSize = True
        Me.label1SpoolCompletedDate.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1SpoolCompletedDate.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1SpoolCompletedDate.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1SpoolCompletedDate.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaSpools.Controls.Add(Me.label1SpoolCompletedDate, 0, 12)
        Me.layoutManagerformaSpools.SetColumnSpan(Me.label1SpoolCompletedDate, 1)
        Me.layoutManagerformaSpools.SetRowSpan(Me.label1SpoolCompletedDate, 1)
        Me.label1SpoolCompletedDate.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1SpoolCompletedDate.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1SpoolCompletedDate.Size = New System.Drawing.Size(157, 23)
        '
        'datePickerSpoolCompletedDate
        '
        Me.datePickerSpoolCompletedDate.Location = New System.Drawing.Point(0, 0)
        Me.datePickerSpoolCompletedDate.Name = "datePickerSpoolCompletedDate"
        Me.datePickerSpoolCompletedDate.Tag = "SpoolCompletedDate"
        Me.datePickerSpoolCompletedDate.TabIndex = 0
        Me.datePickerSpoolCompletedDate.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.datePickerSpoolCompletedDate.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.datePickerSpoolCompletedDate.Enabled = True
        Me.layoutManagerformaSpools.Controls.Add(Me.datePickerSpoolCompletedDate, 1, 12)
        Me.layoutManagerformaSpools.SetColumnSpan(Me.datePickerSpoolCompletedDate, 1)
        Me.layoutManagerformaSpools.SetRowSpan(Me.datePickerSpoolCompletedDate, 1)
        Me.datePickerSpoolCompletedDate.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.datePickerSpoolCompletedDate.MinimumSize = New System.Drawing.Size(100, 22)
        Me.datePickerSpoolCompletedDate.Size = New System.Drawing.Size(100, 22)
        '
        'label1SpoolHasHistory
        '
        Me.label1SpoolHasHistory.Location = New System.Drawing.Point(0, 0)
        Me.label1SpoolHasHistory.Name = "label1SpoolHasHistory"
        Me.label1SpoolHasHistory.TabIndex = 1
        Me.label1SpoolHasHistory.Tag = "labelSpoolHasHistory"
        Me.label1SpoolHasHistory.Text = "Spool Has History:"
        Me.label1SpoolHasHistory.StyleSetName = "FieldUltraLabel"
        Me.label1SpoolHasHistory.AutoSize = True
        Me.label1SpoolHasHistory.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1SpoolHasHistory.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1SpoolHasHistory.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1SpoolHasHistory.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaSpools.Controls.Add(Me.label1SpoolHasHistory, 0, 13)
        Me.layoutManagerformaSpools.SetColumnSpan(Me.label1SpoolHasHistory, 1)
        Me.layoutManagerformaSpools.SetRowSpan(Me.label1SpoolHasHistory, 1)
        Me.label1SpoolHasHistory.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1SpoolHasHistory.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1SpoolHasHistory.Size = New System.Drawing.Size(129, 23)
        '
        'checkSpoolHasHistory
        '
        Me.checkSpoolHasHistory.Location = New System.Drawing.Point(0, 0)
        Me.checkSpoolHasHistory.Name = "checkSpoolHasHistory"
        Me.checkSpoolHasHistory.Tag = "SpoolHasHistory"
        Me.checkSpoolHasHistory.TabIndex = 0
        Me.checkSpoolHasHistory.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.checkSpoolHasHistory.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.checkSpoolHasHistory.Enabled = True
        Me.layoutManagerformaSpools.Controls.Add(Me.checkSpoolHasHistory, 1, 13)
        Me.layoutManagerformaSpools.SetColumnSpan(Me.checkSpoolHasHistory, 1)
        Me.layoutManagerformaSpools.SetRowSpan(Me.checkSpoolHasHistory, 1)
        Me.checkSpoolHasHistory.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.checkSpoolHasHistory.MinimumSize = New System.Drawing.Size(13, 13)
        Me.checkSpoolHasHistory.Size = New System.Drawing.Size(13, 13)
        '
        'label1SpoolIsVisualCheck
        '
        Me.label1SpoolIsVisualCheck.Location = New System.Drawing.Point(0, 0)
        Me.label1SpoolIsVisualCheck.Name = "label1SpoolIsVisualCheck"
        Me.label1SpoolIsVisualCheck.TabIndex = 1
        Me.label1SpoolIsVisualCheck.Tag = "labelSpoolIsVisualCheck"
        Me.label1SpoolIsVisualCheck.Text = "Spool Is Visual Check:"
        Me.label1SpoolIsVisualCheck.StyleSetName = "FieldUltraLabel"
        Me.label1SpoolIsVisualCheck.AutoSize = True
        Me.label1SpoolIsVisualCheck.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1SpoolIsVisualCheck.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1SpoolIsVisualCheck.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1SpoolIsVisualCheck.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaSpools.Controls.Add(Me.label1SpoolIsVisualCheck, 0, 14)
        Me.layoutManagerformaSpools.SetColumnSpan(Me.label1SpoolIsVisualCheck, 1)
        Me.layoutManagerformaSpools.SetRowSpan(Me.label1SpoolIsVisualCheck, 1)
        Me.label1SpoolIsVisualCheck.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1SpoolIsVisualCheck.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1SpoolIsVisualCheck.Size = New System.Drawing.Size(152, 23)
        '
        'checkSpoolIsVisualCheck
        '
        Me.checkSpoolIsVisualCheck.Location = New System.Drawing.Point(0, 0)
        Me.checkSpoolIsVisualCheck.Name = "checkSpoolIsVisualCheck"
        Me.checkSpoolIsVisualCheck.Tag = "SpoolIsVisualCheck"
        Me.checkSpoolIsVisualCheck.TabIndex = 0
        Me.checkSpoolIsVisualCheck.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.checkSpoolIsVisualCheck.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.checkSpoolIsVisualCheck.Enabled = True
        Me.layoutManagerformaSpools.Controls.Add(Me.checkSpoolIsVisualCheck, 1, 14)
        Me.layoutManagerformaSpools.SetColumnSpan(Me.checkSpoolIsVisualCheck, 1)
        Me.layoutManagerformaSpools.SetRowSpan(Me.checkSpoolIsVisualCheck, 1)
        Me.checkSpoolIsVisualCheck.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.checkSpoolIsVisualCheck.MinimumSize = New System.Drawing.Size(13, 13)
        Me.checkSpoolIsVisualCheck.Size = New System.Drawing.Size(13, 13)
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
        Me.layoutManagerformaSpools.Controls.Add(Me.label1JobID, 0, 15)
        Me.layoutManagerformaSpools.SetColumnSpan(Me.label1JobID, 1)
        Me.layoutManagerformaSpools.SetRowSpan(Me.label1JobID, 1)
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
        Me.textJobID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaSpools, "JobID"))
        Me.textJobID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Integer]
        Me.textJobID.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textJobID.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textJobID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        editorButtonaJobsJobID = New Infragistics.Win.UltraWinEditors.EditorButton
        editorButtonaJobsJobID.Key = "editorButtonaJobsJobID"
        editorButtonaJobsJobID.Tag = "editorButtonaJobsJobID"
        editorButtonaJobsJobID.Text = "..."
        Me.textJobID.ButtonsRight.Add(editorButtonaJobsJobID)
        AddHandler Me.textJobID.EditorButtonClick, AddressOf Me.CallPromptaJobsJobID
        Me.layoutManagerformaSpools.Controls.Add(Me.textJobID, 1, 15)
        Me.layoutManagerformaSpools.SetColumnSpan(Me.textJobID, 1)
        Me.layoutManagerformaSpools.SetRowSpan(Me.textJobID, 1)
        Me.textJobID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textJobID.MinimumSize = New System.Drawing.Size(119, 22)
        Me.textJobID.Size = New System.Drawing.Size(119, 22)
        '
        'aSpoolsFormUserControl
        '
        Me.Controls.Add(Me.layoutManagerformaSpools)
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
        Me.errorProvider1.DataSource = Me.bindingSourceaSpools
        '
        'errorProviderValidator1
        '
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        '
        'aSpoolsFormUserControl
        '
        Me.Name = "aSpoolsFormUserControl"
        Me.Text = "aSpools"
        Me.AutoSize = True
        Me.AutoScroll = True
        AddHandler Me.Load, AddressOf Me.aSpoolsFormUserControl_Load
        Me.layoutManagerformaSpools.ResumeLayout(False)
        Me.layoutManagerformaSpools.PerformLayout()
        CType(Me.bindingSourceaSpools, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textSpoolNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textSpoolNote, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textSpoolStatusID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textSpoolRevision, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textSpoolDrawing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textSpoolHydroType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textSpoolSurfaceType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textSpoolPWHTType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textJobID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsaSpoolsDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator
    Private bindingSourceaSpools As System.Windows.Forms.BindingSource
    Protected layoutManagerformaSpools As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents label1SpoolNumber As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textSpoolNumber As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1SpoolDate As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents datePickerSpoolDate As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Protected WithEvents label1SpoolNote As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textSpoolNote As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1SpoolStatusID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textSpoolStatusID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1SpoolRevision As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textSpoolRevision As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1SpoolDrawing As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textSpoolDrawing As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1SpoolIsHydroRequired As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents checkSpoolIsHydroRequired As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Protected WithEvents label1SpoolHydroType As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textSpoolHydroType As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1SpoolIsSurfaceRequired As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents checkSpoolIsSurfaceRequired As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Protected WithEvents label1SpoolSurfaceType As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textSpoolSurfaceType As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1SpoolIsPWHTRequired As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents checkSpoolIsPWHTRequired As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Protected WithEvents label1SpoolPWHTType As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textSpoolPWHTType As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1SpoolCompletedDate As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents datePickerSpoolCompletedDate As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Protected WithEvents label1SpoolHasHistory As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents checkSpoolHasHistory As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Protected WithEvents label1SpoolIsVisualCheck As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents checkSpoolIsVisualCheck As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Protected WithEvents label1JobID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textJobID As Infragistics.Win.UltraWinEditors.UltraNumericEditor

End Class
End Namespace
