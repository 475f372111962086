Namespace SmartParts
Partial Public Class aJobsFormUserControl
    Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "

    Private components As System.ComponentModel.IContainer = Nothing

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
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

    'Our Binding Sources
    Private bindingSourceaJobs As System.Windows.Forms.BindingSource

    'Our layout manager
    Protected layoutManagerformaJobs As System.Windows.Forms.TableLayoutPanel

    'User Controls
    Protected WithEvents label1JobNumber As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textJobNumber As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1JobRevision As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textJobRevision As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1JobDescription As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textJobDescription As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1JobDate As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents datePickerJobDate As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Protected WithEvents label1CompanyID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textCompanyID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1JobContactID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textJobContactID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1JobOrderNumber As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textJobOrderNumber As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1JobPhone As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textJobPhone As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1JobEmail As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textJobEmail As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1StatusID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textStatusID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1SupervisorID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textSupervisorID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1MaterialID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textMaterialID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1ConstructionCodeID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textConstructionCodeID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1JobRequestHydroTest As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents checkJobRequestHydroTest As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Protected WithEvents label1JobHydroTestType As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textJobHydroTestType As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1JobRequestSurfaceTest As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents checkJobRequestSurfaceTest As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Protected WithEvents label1JobSurfaceTestType As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textJobSurfaceTestType As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1JobNote As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textJobNote As Infragistics.Win.UltraWinEditors.UltraTextEditor

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)
        Me.bindingSourceaJobs = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.bindingSourceaJobs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.layoutManagerformaJobs = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformaJobs.SuspendLayout()
        Me.layoutManagerformaJobs.AutoSize = True
        Me.layoutManagerformaJobs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaJobs.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaJobs.AutoScroll = False
        Me.layoutManagerformaJobs.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaJobs.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaJobs.ColumnCount = 2
        Me.layoutManagerformaJobs.RowCount = 19
        Me.layoutManagerformaJobs.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaJobs.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaJobs.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaJobs.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaJobs.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaJobs.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaJobs.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaJobs.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaJobs.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaJobs.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaJobs.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaJobs.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaJobs.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaJobs.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaJobs.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaJobs.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaJobs.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaJobs.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaJobs.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaJobs.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaJobs.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.label1JobNumber = New Infragistics.Win.Misc.UltraLabel
        Me.textJobNumber = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1JobRevision = New Infragistics.Win.Misc.UltraLabel
        Me.textJobRevision = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1JobDescription = New Infragistics.Win.Misc.UltraLabel
        Me.textJobDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1JobDate = New Infragistics.Win.Misc.UltraLabel
        Me.datePickerJobDate = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.label1CompanyID = New Infragistics.Win.Misc.UltraLabel
        Me.textCompanyID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1JobContactID = New Infragistics.Win.Misc.UltraLabel
        Me.textJobContactID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1JobOrderNumber = New Infragistics.Win.Misc.UltraLabel
        Me.textJobOrderNumber = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1JobPhone = New Infragistics.Win.Misc.UltraLabel
        Me.textJobPhone = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1JobEmail = New Infragistics.Win.Misc.UltraLabel
        Me.textJobEmail = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1StatusID = New Infragistics.Win.Misc.UltraLabel
        Me.textStatusID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1SupervisorID = New Infragistics.Win.Misc.UltraLabel
        Me.textSupervisorID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1MaterialID = New Infragistics.Win.Misc.UltraLabel
        Me.textMaterialID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1ConstructionCodeID = New Infragistics.Win.Misc.UltraLabel
        Me.textConstructionCodeID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1JobRequestHydroTest = New Infragistics.Win.Misc.UltraLabel
        Me.checkJobRequestHydroTest = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.label1JobHydroTestType = New Infragistics.Win.Misc.UltraLabel
        Me.textJobHydroTestType = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1JobRequestSurfaceTest = New Infragistics.Win.Misc.UltraLabel
        Me.checkJobRequestSurfaceTest = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.label1JobSurfaceTestType = New Infragistics.Win.Misc.UltraLabel
        Me.textJobSurfaceTestType = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1JobNote = New Infragistics.Win.Misc.UltraLabel
        Me.textJobNote = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        CType(Me.textJobNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textJobRevision, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textJobDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textCompanyID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textJobContactID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textJobOrderNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textJobPhone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textJobEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textStatusID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textSupervisorID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textMaterialID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textConstructionCodeID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textJobHydroTestType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textJobSurfaceTestType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textJobNote, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dsaJobsDataSet1 = New ValtatiaGeneric.aJobsDataSet
        CType(Me.dsaJobsDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dsaJobsDataSet1
        '
        Me.dsaJobsDataSet1.DataSetName = "dsaJobs"
        Me.dsaJobsDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")
        '
        'bindingSourceaJobs
        '
        Me.bindingSourceaJobs.DataSource = Me.dsaJobsDataSet1
        Me.bindingSourceaJobs.DataMember = "aJobs"
        '
        ' label1JobNumber
        '
        Me.label1JobNumber.Location = New System.Drawing.Point(0, 0)
        Me.label1JobNumber.Name = "label1JobNumber"
        Me.label1JobNumber.TabIndex = 1
        Me.label1JobNumber.Tag = "labelJobNumber"
        Me.label1JobNumber.Text = "Job Number:"
        Me.label1JobNumber.StyleSetName = "FieldUltraLabel"
        Me.label1JobNumber.AutoSize = True
        Me.label1JobNumber.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1JobNumber.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1JobNumber.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1JobNumber.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaJobs.Controls.Add(Me.label1JobNumber, 0, 0)
        Me.layoutManagerformaJobs.SetColumnSpan(Me.label1JobNumber, 1)
        Me.layoutManagerformaJobs.SetRowSpan(Me.label1JobNumber, 1)
        Me.label1JobNumber.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1JobNumber.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1JobNumber.Size = New System.Drawing.Size(84, 23)
        '
        ' textJobNumber
        '
        Me.textJobNumber.Location = New System.Drawing.Point(0, 0)
        Me.textJobNumber.Name = "textJobNumber"
        Me.textJobNumber.Tag = "JobNumber"
        Me.textJobNumber.TabIndex = 0
        Me.textJobNumber.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler textJobNumber.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textJobNumber.ReadOnly = False
        Me.textJobNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaJobs, "JobNumber"))
        Me.textJobNumber.MaxLength = 50
        Me.layoutManagerformaJobs.Controls.Add(Me.textJobNumber, 1, 0)
        Me.layoutManagerformaJobs.SetColumnSpan(Me.textJobNumber, 1)
        Me.layoutManagerformaJobs.SetRowSpan(Me.textJobNumber, 1)
        Me.textJobNumber.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textJobNumber.MinimumSize = New System.Drawing.Size(366, 22)
        Me.textJobNumber.Size = New System.Drawing.Size(366, 22)
        '
        ' label1JobRevision
        '
        Me.label1JobRevision.Location = New System.Drawing.Point(0, 0)
        Me.label1JobRevision.Name = "label1JobRevision"
        Me.label1JobRevision.TabIndex = 1
        Me.label1JobRevision.Tag = "labelJobRevision"
        Me.label1JobRevision.Text = "Job Revision:"
        Me.label1JobRevision.StyleSetName = "FieldUltraLabel"
        Me.label1JobRevision.AutoSize = True
        Me.label1JobRevision.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1JobRevision.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1JobRevision.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1JobRevision.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaJobs.Controls.Add(Me.label1JobRevision, 0, 1)
        Me.layoutManagerformaJobs.SetColumnSpan(Me.label1JobRevision, 1)
        Me.layoutManagerformaJobs.SetRowSpan(Me.label1JobRevision, 1)
        Me.label1JobRevision.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1JobRevision.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1JobRevision.Size = New System.Drawing.Size(96, 23)
        '
        ' textJobRevision
        '
        Me.textJobRevision.Location = New System.Drawing.Point(0, 0)
        Me.textJobRevision.Name = "textJobRevision"
        Me.textJobRevision.Tag = "JobRevision"
        Me.textJobRevision.TabIndex = 0
        Me.textJobRevision.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler textJobRevision.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textJobRevision.ReadOnly = False
        Me.textJobRevision.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaJobs, "JobRevision"))
        Me.textJobRevision.MaxLength = 50
        Me.layoutManagerformaJobs.Controls.Add(Me.textJobRevision, 1, 1)
        Me.layoutManagerformaJobs.SetColumnSpan(Me.textJobRevision, 1)
        Me.layoutManagerformaJobs.SetRowSpan(Me.textJobRevision, 1)
        Me.textJobRevision.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textJobRevision.MinimumSize = New System.Drawing.Size(366, 22)
        Me.textJobRevision.Size = New System.Drawing.Size(366, 22)
        '
        ' label1JobDescription
        '
        Me.label1JobDescription.Location = New System.Drawing.Point(0, 0)
        Me.label1JobDescription.Name = "label1JobDescription"
        Me.label1JobDescription.TabIndex = 1
        Me.label1JobDescription.Tag = "labelJobDescription"
        Me.label1JobDescription.Text = "Job Description:"
        Me.label1JobDescription.StyleSetName = "FieldUltraLabel"
        Me.label1JobDescription.AutoSize = True
        Me.label1JobDescription.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1JobDescription.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1JobDescription.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1JobDescription.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaJobs.Controls.Add(Me.label1JobDescription, 0, 2)
        Me.layoutManagerformaJobs.SetColumnSpan(Me.label1JobDescription, 1)
        Me.layoutManagerformaJobs.SetRowSpan(Me.label1JobDescription, 1)
        Me.label1JobDescription.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1JobDescription.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1JobDescription.Size = New System.Drawing.Size(116, 23)
        '
        ' textJobDescription
        '
        Me.textJobDescription.Location = New System.Drawing.Point(0, 0)
        Me.textJobDescription.Name = "textJobDescription"
        Me.textJobDescription.Tag = "JobDescription"
        Me.textJobDescription.TabIndex = 0
        Me.textJobDescription.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler textJobDescription.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textJobDescription.ReadOnly = False
        Me.textJobDescription.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaJobs, "JobDescription"))
        Me.textJobDescription.Multiline = True
        Me.textJobDescription.MaxLength = 250
        Me.layoutManagerformaJobs.Controls.Add(Me.textJobDescription, 1, 2)
        Me.layoutManagerformaJobs.SetColumnSpan(Me.textJobDescription, 1)
        Me.layoutManagerformaJobs.SetRowSpan(Me.textJobDescription, 1)
        Me.textJobDescription.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textJobDescription.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textJobDescription.Size = New System.Drawing.Size(576, 66)
        Me.textJobDescription.Dock = System.Windows.Forms.DockStyle.Fill
        '
        ' label1JobDate
        '
        Me.label1JobDate.Location = New System.Drawing.Point(0, 0)
        Me.label1JobDate.Name = "label1JobDate"
        Me.label1JobDate.TabIndex = 1
        Me.label1JobDate.Tag = "labelJobDate"
        Me.label1JobDate.Text = "Job Date:"
        Me.label1JobDate.StyleSetName = "FieldUltraLabel"
        Me.label1JobDate.AutoSize = True
        Me.label1JobDate.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1JobDate.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1JobDate.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1JobDate.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaJobs.Controls.Add(Me.label1JobDate, 0, 3)
        Me.layoutManagerformaJobs.SetColumnSpan(Me.label1JobDate, 1)
        Me.layoutManagerformaJobs.SetRowSpan(Me.label1JobDate, 1)
        Me.label1JobDate.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1JobDate.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1JobDate.Size = New System.Drawing.Size(70, 23)
        '
        ' datePickerJobDate
        '
        Me.datePickerJobDate.Location = New System.Drawing.Point(0, 0)
        Me.datePickerJobDate.Name = "datePickerJobDate"
        Me.datePickerJobDate.Tag = "JobDate"
        Me.datePickerJobDate.TabIndex = 0
        Me.datePickerJobDate.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler datePickerJobDate.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.datePickerJobDate.Enabled = True
        Me.datePickerJobDate.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaJobs, "JobDate"))
        Me.layoutManagerformaJobs.Controls.Add(Me.datePickerJobDate, 1, 3)
        Me.layoutManagerformaJobs.SetColumnSpan(Me.datePickerJobDate, 1)
        Me.layoutManagerformaJobs.SetRowSpan(Me.datePickerJobDate, 1)
        Me.datePickerJobDate.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.datePickerJobDate.MinimumSize = New System.Drawing.Size(100, 22)
        Me.datePickerJobDate.Size = New System.Drawing.Size(100, 22)
        '
        ' label1CompanyID
        '
        Me.label1CompanyID.Location = New System.Drawing.Point(0, 0)
        Me.label1CompanyID.Name = "label1CompanyID"
        Me.label1CompanyID.TabIndex = 1
        Me.label1CompanyID.Tag = "labelCompanyID"
        Me.label1CompanyID.Text = "Company ID:"
        Me.label1CompanyID.StyleSetName = "FieldUltraLabel"
        Me.label1CompanyID.AutoSize = True
        Me.label1CompanyID.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1CompanyID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1CompanyID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1CompanyID.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaJobs.Controls.Add(Me.label1CompanyID, 0, 4)
        Me.layoutManagerformaJobs.SetColumnSpan(Me.label1CompanyID, 1)
        Me.layoutManagerformaJobs.SetRowSpan(Me.label1CompanyID, 1)
        Me.label1CompanyID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1CompanyID.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1CompanyID.Size = New System.Drawing.Size(84, 23)
        '
        ' textCompanyID
        '
        Me.textCompanyID.Location = New System.Drawing.Point(0, 0)
        Me.textCompanyID.Name = "textCompanyID"
        Me.textCompanyID.Tag = "CompanyID"
        Me.textCompanyID.TabIndex = 0
        Me.textCompanyID.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler textCompanyID.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textCompanyID.ReadOnly = False
        Me.textCompanyID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler textCompanyID.Enter, AddressOf Me.numericEditor_Enter
        Me.textCompanyID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaJobs, "CompanyID"))
        Me.textCompanyID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.textCompanyID.MaxValue = Decimal.MaxValue
        Me.textCompanyID.MinValue = Decimal.MinValue
        Me.textCompanyID.MaskInput = "{LOC}-nnnnnnnnnnnn"

        Dim editNewButtonCompanyID As New Infragistics.Win.UltraWinEditors.EditorButton
        editNewButtonCompanyID.Key = "editorButtonxCompaniesCompanyID"
        editNewButtonCompanyID.Tag = "editorButtonxCompaniesCompanyID"
        editNewButtonCompanyID.Text = "..."
        Me.textCompanyID.ButtonsRight.Add(editNewButtonCompanyID)
        AddHandler Me.textCompanyID.EditorButtonClick, AddressOf Me.CallPromptxCompaniesCompanyID
        Me.layoutManagerformaJobs.Controls.Add(Me.textCompanyID, 1, 4)
        Me.layoutManagerformaJobs.SetColumnSpan(Me.textCompanyID, 1)
        Me.layoutManagerformaJobs.SetRowSpan(Me.textCompanyID, 1)
        Me.textCompanyID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textCompanyID.MinimumSize = New System.Drawing.Size(119, 22)
        Me.textCompanyID.Size = New System.Drawing.Size(119, 22)
        '
        ' label1JobContactID
        '
        Me.label1JobContactID.Location = New System.Drawing.Point(0, 0)
        Me.label1JobContactID.Name = "label1JobContactID"
        Me.label1JobContactID.TabIndex = 1
        Me.label1JobContactID.Tag = "labelJobContactID"
        Me.label1JobContactID.Text = "Job Contact ID:"
        Me.label1JobContactID.StyleSetName = "FieldUltraLabel"
        Me.label1JobContactID.AutoSize = True
        Me.label1JobContactID.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1JobContactID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1JobContactID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1JobContactID.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaJobs.Controls.Add(Me.label1JobContactID, 0, 5)
        Me.layoutManagerformaJobs.SetColumnSpan(Me.label1JobContactID, 1)
        Me.layoutManagerformaJobs.SetRowSpan(Me.label1JobContactID, 1)
        Me.label1JobContactID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1JobContactID.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1JobContactID.Size = New System.Drawing.Size(110, 23)
        '
        ' textJobContactID
        '
        Me.textJobContactID.Location = New System.Drawing.Point(0, 0)
        Me.textJobContactID.Name = "textJobContactID"
        Me.textJobContactID.Tag = "JobContactID"
        Me.textJobContactID.TabIndex = 0
        Me.textJobContactID.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler textJobContactID.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textJobContactID.ReadOnly = False
        Me.textJobContactID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler textJobContactID.Enter, AddressOf Me.numericEditor_Enter
        Me.textJobContactID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaJobs, "JobContactID"))
        Me.textJobContactID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.textJobContactID.MaxValue = Decimal.MaxValue
        Me.textJobContactID.MinValue = Decimal.MinValue
        Me.textJobContactID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Me.layoutManagerformaJobs.Controls.Add(Me.textJobContactID, 1, 5)
        Me.layoutManagerformaJobs.SetColumnSpan(Me.textJobContactID, 1)
        Me.layoutManagerformaJobs.SetRowSpan(Me.textJobContactID, 1)
        Me.textJobContactID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textJobContactID.MinimumSize = New System.Drawing.Size(119, 22)
        Me.textJobContactID.Size = New System.Drawing.Size(119, 22)
        '
        ' label1JobOrderNumber
        '
        Me.label1JobOrderNumber.Location = New System.Drawing.Point(0, 0)
        Me.label1JobOrderNumber.Name = "label1JobOrderNumber"
        Me.label1JobOrderNumber.TabIndex = 1
        Me.label1JobOrderNumber.Tag = "labelJobOrderNumber"
        Me.label1JobOrderNumber.Text = "Job Order Number:"
        Me.label1JobOrderNumber.StyleSetName = "FieldUltraLabel"
        Me.label1JobOrderNumber.AutoSize = True
        Me.label1JobOrderNumber.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1JobOrderNumber.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1JobOrderNumber.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1JobOrderNumber.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaJobs.Controls.Add(Me.label1JobOrderNumber, 0, 6)
        Me.layoutManagerformaJobs.SetColumnSpan(Me.label1JobOrderNumber, 1)
        Me.layoutManagerformaJobs.SetRowSpan(Me.label1JobOrderNumber, 1)
        Me.label1JobOrderNumber.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1JobOrderNumber.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1JobOrderNumber.Size = New System.Drawing.Size(122, 23)
        '
        ' textJobOrderNumber
        '
        Me.textJobOrderNumber.Location = New System.Drawing.Point(0, 0)
        Me.textJobOrderNumber.Name = "textJobOrderNumber"
        Me.textJobOrderNumber.Tag = "JobOrderNumber"
        Me.textJobOrderNumber.TabIndex = 0
        Me.textJobOrderNumber.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler textJobOrderNumber.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textJobOrderNumber.ReadOnly = False
        Me.textJobOrderNumber.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaJobs, "JobOrderNumber"))
        Me.textJobOrderNumber.MaxLength = 50
        Me.layoutManagerformaJobs.Controls.Add(Me.textJobOrderNumber, 1, 6)
        Me.layoutManagerformaJobs.SetColumnSpan(Me.textJobOrderNumber, 1)
        Me.layoutManagerformaJobs.SetRowSpan(Me.textJobOrderNumber, 1)
        Me.textJobOrderNumber.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textJobOrderNumber.MinimumSize = New System.Drawing.Size(366, 22)
        Me.textJobOrderNumber.Size = New System.Drawing.Size(366, 22)
        '
        ' label1JobPhone
        '
        Me.label1JobPhone.Location = New System.Drawing.Point(0, 0)
        Me.label1JobPhone.Name = "label1JobPhone"
        Me.label1JobPhone.TabIndex = 1
        Me.label1JobPhone.Tag = "labelJobPhone"
        Me.label1JobPhone.Text = "Job Phone:"
        Me.label1JobPhone.StyleSetName = "FieldUltraLabel"
        Me.label1JobPhone.AutoSize = True
        Me.label1JobPhone.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1JobPhone.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1JobPhone.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1JobPhone.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaJobs.Controls.Add(Me.label1JobPhone, 0, 7)
        Me.layoutManagerformaJobs.SetColumnSpan(Me.label1JobPhone, 1)
        Me.layoutManagerformaJobs.SetRowSpan(Me.label1JobPhone, 1)
        Me.label1JobPhone.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1JobPhone.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1JobPhone.Size = New System.Drawing.Size(77, 23)
        '
        ' textJobPhone
        '
        Me.textJobPhone.Location = New System.Drawing.Point(0, 0)
        Me.textJobPhone.Name = "textJobPhone"
        Me.textJobPhone.Tag = "JobPhone"
        Me.textJobPhone.TabIndex = 0
        Me.textJobPhone.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler textJobPhone.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textJobPhone.ReadOnly = False
        Me.textJobPhone.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaJobs, "JobPhone"))
        Me.textJobPhone.MaxLength = 50
        Me.layoutManagerformaJobs.Controls.Add(Me.textJobPhone, 1, 7)
        Me.layoutManagerformaJobs.SetColumnSpan(Me.textJobPhone, 1)
        Me.layoutManagerformaJobs.SetRowSpan(Me.textJobPhone, 1)
        Me.textJobPhone.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textJobPhone.MinimumSize = New System.Drawing.Size(366, 22)
        Me.textJobPhone.Size = New System.Drawing.Size(366, 22)
        '
        ' label1JobEmail
        '
        Me.label1JobEmail.Location = New System.Drawing.Point(0, 0)
        Me.label1JobEmail.Name = "label1JobEmail"
        Me.label1JobEmail.TabIndex = 1
        Me.label1JobEmail.Tag = "labelJobEmail"
        Me.label1JobEmail.Text = "Job Email:"
        Me.label1JobEmail.StyleSetName = "FieldUltraLabel"
        Me.label1JobEmail.AutoSize = True
        Me.label1JobEmail.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1JobEmail.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1JobEmail.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1JobEmail.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaJobs.Controls.Add(Me.label1JobEmail, 0, 8)
        Me.layoutManagerformaJobs.SetColumnSpan(Me.label1JobEmail, 1)
        Me.layoutManagerformaJobs.SetRowSpan(Me.label1JobEmail, 1)
        Me.label1JobEmail.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1JobEmail.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1JobEmail.Size = New System.Drawing.Size(77, 23)
        '
        ' textJobEmail
        '
        Me.textJobEmail.Location = New System.Drawing.Point(0, 0)
        Me.textJobEmail.Name = "textJobEmail"
        Me.textJobEmail.Tag = "JobEmail"
        Me.textJobEmail.TabIndex = 0
        Me.textJobEmail.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler textJobEmail.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textJobEmail.ReadOnly = False
        Me.textJobEmail.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaJobs, "JobEmail"))
        Me.textJobEmail.MaxLength = 50
        Me.layoutManagerformaJobs.Controls.Add(Me.textJobEmail, 1, 8)
        Me.layoutManagerformaJobs.SetColumnSpan(Me.textJobEmail, 1)
        Me.layoutManagerformaJobs.SetRowSpan(Me.textJobEmail, 1)
        Me.textJobEmail.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textJobEmail.MinimumSize = New System.Drawing.Size(366, 22)
        Me.textJobEmail.Size = New System.Drawing.Size(366, 22)
        '
        ' label1StatusID
        '
        Me.label1StatusID.Location = New System.Drawing.Point(0, 0)
        Me.label1StatusID.Name = "label1StatusID"
        Me.label1StatusID.TabIndex = 1
        Me.label1StatusID.Tag = "labelStatusID"
        Me.label1StatusID.Text = "Status ID:"
        Me.label1StatusID.StyleSetName = "FieldUltraLabel"
        Me.label1StatusID.AutoSize = True
        Me.label1StatusID.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1StatusID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1StatusID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1StatusID.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaJobs.Controls.Add(Me.label1StatusID, 0, 9)
        Me.layoutManagerformaJobs.SetColumnSpan(Me.label1StatusID, 1)
        Me.layoutManagerformaJobs.SetRowSpan(Me.label1StatusID, 1)
        Me.label1StatusID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1StatusID.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1StatusID.Size = New System.Drawing.Size(77, 23)
        '
        ' textStatusID
        '
        Me.textStatusID.Location = New System.Drawing.Point(0, 0)
        Me.textStatusID.Name = "textStatusID"
        Me.textStatusID.Tag = "StatusID"
        Me.textStatusID.TabIndex = 0
        Me.textStatusID.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler textStatusID.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textStatusID.ReadOnly = False
        Me.textStatusID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler textStatusID.Enter, AddressOf Me.numericEditor_Enter
        Me.textStatusID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaJobs, "StatusID"))
        Me.textStatusID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.textStatusID.MaxValue = Decimal.MaxValue
        Me.textStatusID.MinValue = Decimal.MinValue
        Me.textStatusID.MaskInput = "{LOC}-nnnnnnnnnnnn"

        Dim editNewButtonStatusID As New Infragistics.Win.UltraWinEditors.EditorButton
        editNewButtonStatusID.Key = "editorButtonxStatusStatusID"
        editNewButtonStatusID.Tag = "editorButtonxStatusStatusID"
        editNewButtonStatusID.Text = "..."
        Me.textStatusID.ButtonsRight.Add(editNewButtonStatusID)
        AddHandler Me.textStatusID.EditorButtonClick, AddressOf Me.CallPromptxStatusStatusID
        Me.layoutManagerformaJobs.Controls.Add(Me.textStatusID, 1, 9)
        Me.layoutManagerformaJobs.SetColumnSpan(Me.textStatusID, 1)
        Me.layoutManagerformaJobs.SetRowSpan(Me.textStatusID, 1)
        Me.textStatusID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textStatusID.MinimumSize = New System.Drawing.Size(119, 22)
        Me.textStatusID.Size = New System.Drawing.Size(119, 22)
        '
        ' label1SupervisorID
        '
        Me.label1SupervisorID.Location = New System.Drawing.Point(0, 0)
        Me.label1SupervisorID.Name = "label1SupervisorID"
        Me.label1SupervisorID.TabIndex = 1
        Me.label1SupervisorID.Tag = "labelSupervisorID"
        Me.label1SupervisorID.Text = "Supervisor ID:"
        Me.label1SupervisorID.StyleSetName = "FieldUltraLabel"
        Me.label1SupervisorID.AutoSize = True
        Me.label1SupervisorID.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1SupervisorID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1SupervisorID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1SupervisorID.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaJobs.Controls.Add(Me.label1SupervisorID, 0, 10)
        Me.layoutManagerformaJobs.SetColumnSpan(Me.label1SupervisorID, 1)
        Me.layoutManagerformaJobs.SetRowSpan(Me.label1SupervisorID, 1)
        Me.label1SupervisorID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1SupervisorID.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1SupervisorID.Size = New System.Drawing.Size(103, 23)
        '
        ' textSupervisorID
        '
        Me.textSupervisorID.Location = New System.Drawing.Point(0, 0)
        Me.textSupervisorID.Name = "textSupervisorID"
        Me.textSupervisorID.Tag = "SupervisorID"
        Me.textSupervisorID.TabIndex = 0
        Me.textSupervisorID.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler textSupervisorID.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textSupervisorID.ReadOnly = False
        Me.textSupervisorID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler textSupervisorID.Enter, AddressOf Me.numericEditor_Enter
        Me.textSupervisorID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaJobs, "SupervisorID"))
        Me.textSupervisorID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.textSupervisorID.MaxValue = Decimal.MaxValue
        Me.textSupervisorID.MinValue = Decimal.MinValue
        Me.textSupervisorID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Me.layoutManagerformaJobs.Controls.Add(Me.textSupervisorID, 1, 10)
        Me.layoutManagerformaJobs.SetColumnSpan(Me.textSupervisorID, 1)
        Me.layoutManagerformaJobs.SetRowSpan(Me.textSupervisorID, 1)
        Me.textSupervisorID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textSupervisorID.MinimumSize = New System.Drawing.Size(119, 22)
        Me.textSupervisorID.Size = New System.Drawing.Size(119, 22)
        '
        ' label1MaterialID
        '
        Me.label1MaterialID.Location = New System.Drawing.Point(0, 0)
        Me.label1MaterialID.Name = "label1MaterialID"
        Me.label1MaterialID.TabIndex = 1
        Me.label1MaterialID.Tag = "labelMaterialID"
        Me.label1MaterialID.Text = "Material ID:"
        Me.label1MaterialID.StyleSetName = "FieldUltraLabel"
        Me.label1MaterialID.AutoSize = True
        Me.label1MaterialID.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1MaterialID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1MaterialID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1MaterialID.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaJobs.Controls.Add(Me.label1MaterialID, 0, 11)
        Me.layoutManagerformaJobs.SetColumnSpan(Me.label1MaterialID, 1)
        Me.layoutManagerformaJobs.SetRowSpan(Me.label1MaterialID, 1)
        Me.label1MaterialID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1MaterialID.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1MaterialID.Size = New System.Drawing.Size(90, 23)
        '
        ' textMaterialID
        '
        Me.textMaterialID.Location = New System.Drawing.Point(0, 0)
        Me.textMaterialID.Name = "textMaterialID"
        Me.textMaterialID.Tag = "MaterialID"
        Me.textMaterialID.TabIndex = 0
        Me.textMaterialID.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler textMaterialID.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textMaterialID.ReadOnly = False
        Me.textMaterialID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler textMaterialID.Enter, AddressOf Me.numericEditor_Enter
        Me.textMaterialID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaJobs, "MaterialID"))
        Me.textMaterialID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.textMaterialID.MaxValue = Decimal.MaxValue
        Me.textMaterialID.MinValue = Decimal.MinValue
        Me.textMaterialID.MaskInput = "{LOC}-nnnnnnnnnnnn"

        Dim editNewButtonMaterialID As New Infragistics.Win.UltraWinEditors.EditorButton
        editNewButtonMaterialID.Key = "editorButtonaMaterialsMaterialID"
        editNewButtonMaterialID.Tag = "editorButtonaMaterialsMaterialID"
        editNewButtonMaterialID.Text = "..."
        Me.textMaterialID.ButtonsRight.Add(editNewButtonMaterialID)
        AddHandler Me.textMaterialID.EditorButtonClick, AddressOf Me.CallPromptaMaterialsMaterialID
        Me.layoutManagerformaJobs.Controls.Add(Me.textMaterialID, 1, 11)
        Me.layoutManagerformaJobs.SetColumnSpan(Me.textMaterialID, 1)
        Me.layoutManagerformaJobs.SetRowSpan(Me.textMaterialID, 1)
        Me.textMaterialID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textMaterialID.MinimumSize = New System.Drawing.Size(119, 22)
        Me.textMaterialID.Size = New System.Drawing.Size(119, 22)
        '
        ' label1ConstructionCodeID
        '
        Me.label1ConstructionCodeID.Location = New System.Drawing.Point(0, 0)
        Me.label1ConstructionCodeID.Name = "label1ConstructionCodeID"
        Me.label1ConstructionCodeID.TabIndex = 1
        Me.label1ConstructionCodeID.Tag = "labelConstructionCodeID"
        Me.label1ConstructionCodeID.Text = "Construction Code ID:"
        Me.label1ConstructionCodeID.StyleSetName = "FieldUltraLabel"
        Me.label1ConstructionCodeID.AutoSize = True
        Me.label1ConstructionCodeID.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1ConstructionCodeID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1ConstructionCodeID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1ConstructionCodeID.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaJobs.Controls.Add(Me.label1ConstructionCodeID, 0, 12)
        Me.layoutManagerformaJobs.SetColumnSpan(Me.label1ConstructionCodeID, 1)
        Me.layoutManagerformaJobs.SetRowSpan(Me.label1ConstructionCodeID, 1)
        Me.label1ConstructionCodeID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1ConstructionCodeID.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1ConstructionCodeID.Size = New System.Drawing.Size(148, 23)
        '
        ' textConstructionCodeID
        '
        Me.textConstructionCodeID.Location = New System.Drawing.Point(0, 0)
        Me.textConstructionCodeID.Name = "textConstructionCodeID"
        Me.textConstructionCodeID.Tag = "ConstructionCodeID"
        Me.textConstructionCodeID.TabIndex = 0
        Me.textConstructionCodeID.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler textConstructionCodeID.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textConstructionCodeID.ReadOnly = False
        Me.textConstructionCodeID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler textConstructionCodeID.Enter, AddressOf Me.numericEditor_Enter
        Me.textConstructionCodeID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaJobs, "ConstructionCodeID"))
        Me.textConstructionCodeID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.textConstructionCodeID.MaxValue = Decimal.MaxValue
        Me.textConstructionCodeID.MinValue = Decimal.MinValue
        Me.textConstructionCodeID.MaskInput = "{LOC}-nnnnnnnnnnnn"

        Dim editNewButtonConstructionCodeID As New Infragistics.Win.UltraWinEditors.EditorButton
        editNewButtonConstructionCodeID.Key = "editorButtonaConstructionCodesConstructionCodeID"
        editNewButtonConstructionCodeID.Tag = "editorButtonaConstructionCodesConstructionCodeID"
        editNewButtonConstructionCodeID.Text = "..."
        Me.textConstructionCodeID.ButtonsRight.Add(editNewButtonConstructionCodeID)
        AddHandler Me.textConstructionCodeID.EditorButtonClick, AddressOf Me.CallPromptaConstructionCodesConstructionCodeID
        Me.layoutManagerformaJobs.Controls.Add(Me.textConstructionCodeID, 1, 12)
        Me.layoutManagerformaJobs.SetColumnSpan(Me.textConstructionCodeID, 1)
        Me.layoutManagerformaJobs.SetRowSpan(Me.textConstructionCodeID, 1)
        Me.textConstructionCodeID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textConstructionCodeID.MinimumSize = New System.Drawing.Size(119, 22)
        Me.textConstructionCodeID.Size = New System.Drawing.Size(119, 22)
        '
        ' label1JobRequestHydroTest
        '
        Me.label1JobRequestHydroTest.Location = New System.Drawing.Point(0, 0)
        Me.label1JobRequestHydroTest.Name = "label1JobRequestHydroTest"
        Me.label1JobRequestHydroTest.TabIndex = 1
        Me.label1JobRequestHydroTest.Tag = "labelJobRequestHydroTest"
        Me.label1JobRequestHydroTest.Text = "Job Request Hydro Test:"
        Me.label1JobRequestHydroTest.StyleSetName = "FieldUltraLabel"
        Me.label1JobRequestHydroTest.AutoSize = True
        Me.label1JobRequestHydroTest.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1JobRequestHydroTest.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1JobRequestHydroTest.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1JobRequestHydroTest.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaJobs.Controls.Add(Me.label1JobRequestHydroTest, 0, 13)
        Me.layoutManagerformaJobs.SetColumnSpan(Me.label1JobRequestHydroTest, 1)
        Me.layoutManagerformaJobs.SetRowSpan(Me.label1JobRequestHydroTest, 1)
        Me.label1JobRequestHydroTest.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1JobRequestHydroTest.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1JobRequestHydroTest.Size = New System.Drawing.Size(162, 23)
        '
        ' checkJobRequestHydroTest
        '
        Me.checkJobRequestHydroTest.Location = New System.Drawing.Point(0, 0)
        Me.checkJobRequestHydroTest.Name = "checkJobRequestHydroTest"
        Me.checkJobRequestHydroTest.Tag = "JobRequestHydroTest"
        Me.checkJobRequestHydroTest.TabIndex = 0
        Me.checkJobRequestHydroTest.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler checkJobRequestHydroTest.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.checkJobRequestHydroTest.Enabled = True
        Me.checkJobRequestHydroTest.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.bindingSourceaJobs, "JobRequestHydroTest", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, False))
        Me.layoutManagerformaJobs.Controls.Add(Me.checkJobRequestHydroTest, 1, 13)
        Me.layoutManagerformaJobs.SetColumnSpan(Me.checkJobRequestHydroTest, 1)
        Me.layoutManagerformaJobs.SetRowSpan(Me.checkJobRequestHydroTest, 1)
        Me.checkJobRequestHydroTest.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.checkJobRequestHydroTest.MinimumSize = New System.Drawing.Size(13, 13)
        Me.checkJobRequestHydroTest.Size = New System.Drawing.Size(13, 13)
        '
        ' label1JobHydroTestType
        '
        Me.label1JobHydroTestType.Location = New System.Drawing.Point(0, 0)
        Me.label1JobHydroTestType.Name = "label1JobHydroTestType"
        Me.label1JobHydroTestType.TabIndex = 1
        Me.label1JobHydroTestType.Tag = "labelJobHydroTestType"
        Me.label1JobHydroTestType.Text = "Job Hydro Test Type:"
        Me.label1JobHydroTestType.StyleSetName = "FieldUltraLabel"
        Me.label1JobHydroTestType.AutoSize = True
        Me.label1JobHydroTestType.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1JobHydroTestType.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1JobHydroTestType.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1JobHydroTestType.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaJobs.Controls.Add(Me.label1JobHydroTestType, 0, 14)
        Me.layoutManagerformaJobs.SetColumnSpan(Me.label1JobHydroTestType, 1)
        Me.layoutManagerformaJobs.SetRowSpan(Me.label1JobHydroTestType, 1)
        Me.label1JobHydroTestType.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1JobHydroTestType.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1JobHydroTestType.Size = New System.Drawing.Size(142, 23)
        '
        ' textJobHydroTestType
        '
        Me.textJobHydroTestType.Location = New System.Drawing.Point(0, 0)
        Me.textJobHydroTestType.Name = "textJobHydroTestType"
        Me.textJobHydroTestType.Tag = "JobHydroTestType"
        Me.textJobHydroTestType.TabIndex = 0
        Me.textJobHydroTestType.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler textJobHydroTestType.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textJobHydroTestType.ReadOnly = False
        Me.textJobHydroTestType.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaJobs, "JobHydroTestType"))
        Me.textJobHydroTestType.MaxLength = 50
        Me.layoutManagerformaJobs.Controls.Add(Me.textJobHydroTestType, 1, 14)
        Me.layoutManagerformaJobs.SetColumnSpan(Me.textJobHydroTestType, 1)
        Me.layoutManagerformaJobs.SetRowSpan(Me.textJobHydroTestType, 1)
        Me.textJobHydroTestType.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textJobHydroTestType.MinimumSize = New System.Drawing.Size(366, 22)
        Me.textJobHydroTestType.Size = New System.Drawing.Size(366, 22)
        '
        ' label1JobRequestSurfaceTest
        '
        Me.label1JobRequestSurfaceTest.Location = New System.Drawing.Point(0, 0)
        Me.label1JobRequestSurfaceTest.Name = "label1JobRequestSurfaceTest"
        Me.label1JobRequestSurfaceTest.TabIndex = 1
        Me.label1JobRequestSurfaceTest.Tag = "labelJobRequestSurfaceTest"
        Me.label1JobRequestSurfaceTest.Text = "Job Request Surface Test:"
        Me.label1JobRequestSurfaceTest.StyleSetName = "FieldUltraLabel"
        Me.label1JobRequestSurfaceTest.AutoSize = True
        Me.label1JobRequestSurfaceTest.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1JobRequestSurfaceTest.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1JobRequestSurfaceTest.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1JobRequestSurfaceTest.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaJobs.Controls.Add(Me.label1JobRequestSurfaceTest, 0, 15)
        Me.layoutManagerformaJobs.SetColumnSpan(Me.label1JobRequestSurfaceTest, 1)
        Me.layoutManagerformaJobs.SetRowSpan(Me.label1JobRequestSurfaceTest, 1)
        Me.label1JobRequestSurfaceTest.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1JobRequestSurfaceTest.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1JobRequestSurfaceTest.Size = New System.Drawing.Size(174, 23)
        '
        ' checkJobRequestSurfaceTest
        '
        Me.checkJobRequestSurfaceTest.Location = New System.Drawing.Point(0, 0)
        Me.checkJobRequestSurfaceTest.Name = "checkJobRequestSurfaceTest"
        Me.checkJobRequestSurfaceTest.Tag = "JobRequestSurfaceTest"
        Me.checkJobRequestSurfaceTest.TabIndex = 0
        Me.checkJobRequestSurfaceTest.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler checkJobRequestSurfaceTest.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.checkJobRequestSurfaceTest.Enabled = True
        Me.checkJobRequestSurfaceTest.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.bindingSourceaJobs, "JobRequestSurfaceTest", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, False))
        Me.layoutManagerformaJobs.Controls.Add(Me.checkJobRequestSurfaceTest, 1, 15)
        Me.layoutManagerformaJobs.SetColumnSpan(Me.checkJobRequestSurfaceTest, 1)
        Me.layoutManagerformaJobs.SetRowSpan(Me.checkJobRequestSurfaceTest, 1)
        Me.checkJobRequestSurfaceTest.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.checkJobRequestSurfaceTest.MinimumSize = New System.Drawing.Size(13, 13)
        Me.checkJobRequestSurfaceTest.Size = New System.Drawing.Size(13, 13)
        '
        ' label1JobSurfaceTestType
        '
        Me.label1JobSurfaceTestType.Location = New System.Drawing.Point(0, 0)
        Me.label1JobSurfaceTestType.Name = "label1JobSurfaceTestType"
        Me.label1JobSurfaceTestType.TabIndex = 1
        Me.label1JobSurfaceTestType.Tag = "labelJobSurfaceTestType"
        Me.label1JobSurfaceTestType.Text = "Job Surface Test Type:"
        Me.label1JobSurfaceTestType.StyleSetName = "FieldUltraLabel"
        Me.label1JobSurfaceTestType.AutoSize = True
        Me.label1JobSurfaceTestType.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1JobSurfaceTestType.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1JobSurfaceTestType.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1JobSurfaceTestType.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaJobs.Controls.Add(Me.label1JobSurfaceTestType, 0, 16)
        Me.layoutManagerformaJobs.SetColumnSpan(Me.label1JobSurfaceTestType, 1)
        Me.layoutManagerformaJobs.SetRowSpan(Me.label1JobSurfaceTestType, 1)
        Me.label1JobSurfaceTestType.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1JobSurfaceTestType.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1JobSurfaceTestType.Size = New System.Drawing.Size(155, 23)
        '
        ' textJobSurfaceTestType
        '
        Me.textJobSurfaceTestType.Location = New System.Drawing.Point(0, 0)
        Me.textJobSurfaceTestType.Name = "textJobSurfaceTestType"
        Me.textJobSurfaceTestType.Tag = "JobSurfaceTestType"
        Me.textJobSurfaceTestType.TabIndex = 0
        Me.textJobSurfaceTestType.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler textJobSurfaceTestType.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textJobSurfaceTestType.ReadOnly = False
        Me.textJobSurfaceTestType.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaJobs, "JobSurfaceTestType"))
        Me.textJobSurfaceTestType.MaxLength = 50
        Me.layoutManagerformaJobs.Controls.Add(Me.textJobSurfaceTestType, 1, 16)
        Me.layoutManagerformaJobs.SetColumnSpan(Me.textJobSurfaceTestType, 1)
        Me.layoutManagerformaJobs.SetRowSpan(Me.textJobSurfaceTestType, 1)
        Me.textJobSurfaceTestType.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textJobSurfaceTestType.MinimumSize = New System.Drawing.Size(366, 22)
        Me.textJobSurfaceTestType.Size = New System.Drawing.Size(366, 22)
        '
        ' label1JobNote
        '
        Me.label1JobNote.Location = New System.Drawing.Point(0, 0)
        Me.label1JobNote.Name = "label1JobNote"
        Me.label1JobNote.TabIndex = 1
        Me.label1JobNote.Tag = "labelJobNote"
        Me.label1JobNote.Text = "Job Note:"
        Me.label1JobNote.StyleSetName = "FieldUltraLabel"
        Me.label1JobNote.AutoSize = True
        Me.label1JobNote.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1JobNote.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1JobNote.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1JobNote.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaJobs.Controls.Add(Me.label1JobNote, 0, 17)
        Me.layoutManagerformaJobs.SetColumnSpan(Me.label1JobNote, 1)
        Me.layoutManagerformaJobs.SetRowSpan(Me.label1JobNote, 1)
        Me.label1JobNote.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1JobNote.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1JobNote.Size = New System.Drawing.Size(70, 23)
        '
        ' textJobNote
        '
        Me.textJobNote.Location = New System.Drawing.Point(0, 0)
        Me.textJobNote.Name = "textJobNote"
        Me.textJobNote.Tag = "JobNote"
        Me.textJobNote.TabIndex = 0
        Me.textJobNote.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler textJobNote.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textJobNote.ReadOnly = False
        Me.textJobNote.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaJobs, "JobNote"))
        Me.textJobNote.Multiline = True
        Me.textJobNote.MaxLength = 250
        Me.layoutManagerformaJobs.Controls.Add(Me.textJobNote, 1, 17)
        Me.layoutManagerformaJobs.SetColumnSpan(Me.textJobNote, 1)
        Me.layoutManagerformaJobs.SetRowSpan(Me.textJobNote, 1)
        Me.textJobNote.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textJobNote.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textJobNote.Size = New System.Drawing.Size(576, 66)
        Me.textJobNote.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controls.Add(Me.layoutManagerformaJobs)

        'contextMenu1
        '
        Me.SetNullItem.Index = 0
        Me.SetNullItem.Text = "Set Null"
        AddHandler SetNullItem.Click, AddressOf Me.SetNullItem_Click
        AddHandler contextMenu1.Popup, AddressOf Me.contextMenu1_Popup
        Me.contextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.SetNullItem})
        'errorProvider1
        '
        Me.errorProvider1.DataSource = Me.bindingSourceaJobs
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        '
        'aJobsFormUserControl
        '
        Me.Name = "aJobsFormUserControl"
        Me.Text = "aJobs"
        Me.AutoSize = True
        Me.AutoScroll = True
        AddHandler Me.Load, AddressOf Me.aJobsFormUserControl_Load
        Me.layoutManagerformaJobs.ResumeLayout(False)
        Me.layoutManagerformaJobs.PerformLayout()
        CType(Me.bindingSourceaJobs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textJobNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textJobRevision, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textJobDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textCompanyID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textJobContactID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textJobOrderNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textJobPhone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textJobEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textStatusID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textSupervisorID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textMaterialID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textConstructionCodeID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textJobHydroTestType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textJobSurfaceTestType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textJobNote, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsaJobsDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

#End Region

End Class
End Namespace
