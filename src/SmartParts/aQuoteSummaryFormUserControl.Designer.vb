Option Strict Off
Option Explicit On
Imports DeklaritLibrary
Imports DeKlarit.Win.Helper
Imports System.Globalization
Namespace SmartParts
Partial Class aQuoteSummaryFormUserControl
    Inherits System.Windows.Forms.UserControl

    Private components As System.ComponentModel.IContainer = Nothing


    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu

    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem

    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip

    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator
    Private bindingSourceaQuoteSummary As System.Windows.Forms.BindingSource '
    'Layour Manager
    Protected layoutManagerformaQuoteSummary As System.Windows.Forms.TableLayoutPanel
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If (disposing) Then
            If (Not (components) Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Protected WithEvents label1QuoteSummaryAdministration As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textQuoteSummaryAdministration As Infragistics.Win.UltraWinEditors.UltraNumericEditor

    Protected WithEvents label1QuoteSummaryQualification As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textQuoteSummaryQualification As Infragistics.Win.UltraWinEditors.UltraNumericEditor

    Protected WithEvents label1QuoteSummaryFacility As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textQuoteSummaryFacility As Infragistics.Win.UltraWinEditors.UltraNumericEditor

    Protected WithEvents label1QuoteSummaryEquipment As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textQuoteSummaryEquipment As Infragistics.Win.UltraWinEditors.UltraNumericEditor

    Protected WithEvents label1QuoteSummaryShopFabrication As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textQuoteSummaryShopFabrication As Infragistics.Win.UltraWinEditors.UltraNumericEditor

    Protected WithEvents label1QuoteSummarySiteFabrication As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textQuoteSummarySiteFabrication As Infragistics.Win.UltraWinEditors.UltraNumericEditor

    Protected WithEvents label1QuoteSummaryDemobilisation As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textQuoteSummaryDemobilisation As Infragistics.Win.UltraWinEditors.UltraNumericEditor

    Protected WithEvents label1QuoteSummaryMaterial As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textQuoteSummaryMaterial As Infragistics.Win.UltraWinEditors.UltraNumericEditor

    Protected WithEvents label1QuoteSummaryAdmin As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textQuoteSummaryAdmin As Infragistics.Win.UltraWinEditors.UltraNumericEditor

    Protected WithEvents label1QuoteSummaryProfit As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textQuoteSummaryProfit As Infragistics.Win.UltraWinEditors.UltraNumericEditor

    Protected WithEvents label1QuoteSummaryContingency As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textQuoteSummaryContingency As Infragistics.Win.UltraWinEditors.UltraNumericEditor

    Protected WithEvents label1QuoteSummaryInsurance As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textQuoteSummaryInsurance As Infragistics.Win.UltraWinEditors.UltraNumericEditor

    Protected WithEvents label1JobID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textJobID As Infragistics.Win.UltraWinEditors.UltraNumericEditor


    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim editorButton1 As Infragistics.Win.UltraWinEditors.EditorButton
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aQuoteSummaryFormUserControl))
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)
        Me.bindingSourceaQuoteSummary = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.bindingSourceaQuoteSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.layoutManagerformaQuoteSummary = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformaQuoteSummary.SuspendLayout()

        'layoutManagerformaQuoteSummary
        '
        Me.layoutManagerformaQuoteSummary.AutoSize = True
        Me.layoutManagerformaQuoteSummary.Dock = DockStyle.Fill
        Me.layoutManagerformaQuoteSummary.AutoSizeMode = AutoSizeMode.GrowAndShrink

        Me.layoutManagerformaQuoteSummary.AutoScroll = False
        Me.layoutManagerformaQuoteSummary.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaQuoteSummary.Size = New System.Drawing.Size(0, 0)

        Me.layoutManagerformaQuoteSummary.ColumnCount = 2
        Me.layoutManagerformaQuoteSummary.RowCount = 14

        Me.layoutManagerformaQuoteSummary.ColumnStyles.Add(New ColumnStyle())
        Me.layoutManagerformaQuoteSummary.ColumnStyles.Add(New ColumnStyle())

        Me.layoutManagerformaQuoteSummary.RowStyles.Add(New RowStyle())
        Me.layoutManagerformaQuoteSummary.RowStyles.Add(New RowStyle())
        Me.layoutManagerformaQuoteSummary.RowStyles.Add(New RowStyle())
        Me.layoutManagerformaQuoteSummary.RowStyles.Add(New RowStyle())
        Me.layoutManagerformaQuoteSummary.RowStyles.Add(New RowStyle())
        Me.layoutManagerformaQuoteSummary.RowStyles.Add(New RowStyle())
        Me.layoutManagerformaQuoteSummary.RowStyles.Add(New RowStyle())
        Me.layoutManagerformaQuoteSummary.RowStyles.Add(New RowStyle())
        Me.layoutManagerformaQuoteSummary.RowStyles.Add(New RowStyle())
        Me.layoutManagerformaQuoteSummary.RowStyles.Add(New RowStyle())
        Me.layoutManagerformaQuoteSummary.RowStyles.Add(New RowStyle())
        Me.layoutManagerformaQuoteSummary.RowStyles.Add(New RowStyle())
        Me.layoutManagerformaQuoteSummary.RowStyles.Add(New RowStyle())
        Me.layoutManagerformaQuoteSummary.RowStyles.Add(New RowStyle())

        Me.label1QuoteSummaryAdministration = New Infragistics.Win.Misc.UltraLabel()
        Me.textQuoteSummaryAdministration = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.label1QuoteSummaryQualification = New Infragistics.Win.Misc.UltraLabel()
        Me.textQuoteSummaryQualification = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.label1QuoteSummaryFacility = New Infragistics.Win.Misc.UltraLabel()
        Me.textQuoteSummaryFacility = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.label1QuoteSummaryEquipment = New Infragistics.Win.Misc.UltraLabel()
        Me.textQuoteSummaryEquipment = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.label1QuoteSummaryShopFabrication = New Infragistics.Win.Misc.UltraLabel()
        Me.textQuoteSummaryShopFabrication = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.label1QuoteSummarySiteFabrication = New Infragistics.Win.Misc.UltraLabel()
        Me.textQuoteSummarySiteFabrication = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.label1QuoteSummaryDemobilisation = New Infragistics.Win.Misc.UltraLabel()
        Me.textQuoteSummaryDemobilisation = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.label1QuoteSummaryMaterial = New Infragistics.Win.Misc.UltraLabel()
        Me.textQuoteSummaryMaterial = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.label1QuoteSummaryAdmin = New Infragistics.Win.Misc.UltraLabel()
        Me.textQuoteSummaryAdmin = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.label1QuoteSummaryProfit = New Infragistics.Win.Misc.UltraLabel()
        Me.textQuoteSummaryProfit = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.label1QuoteSummaryContingency = New Infragistics.Win.Misc.UltraLabel()
        Me.textQuoteSummaryContingency = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.label1QuoteSummaryInsurance = New Infragistics.Win.Misc.UltraLabel()
        Me.textQuoteSummaryInsurance = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.label1JobID = New Infragistics.Win.Misc.UltraLabel()
        Me.textJobID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        CType(Me.textQuoteSummaryAdministration, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textQuoteSummaryQualification, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textQuoteSummaryFacility, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textQuoteSummaryEquipment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textQuoteSummaryShopFabrication, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textQuoteSummarySiteFabrication, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textQuoteSummaryDemobilisation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textQuoteSummaryMaterial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textQuoteSummaryAdmin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textQuoteSummaryProfit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textQuoteSummaryContingency, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textQuoteSummaryInsurance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textJobID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dsaQuoteSummaryDataSet1 = New ValtatiaGeneric.aQuoteSummaryDataSet
        CType(Me.dsaQuoteSummaryDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dsaQuoteSummaryDataSet1
        '
        Me.dsaQuoteSummaryDataSet1.DataSetName = "dsaQuoteSummary"
        Me.dsaQuoteSummaryDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")
        '
        'bindingSourceaQuoteSummary
        '
        Me.bindingSourceaQuoteSummary.DataSource = Me.dsaQuoteSummaryDataSet1
        Me.bindingSourceaQuoteSummary.DataMember = "aQuoteSummary"
        CType(Me.bindingSourceaQuoteSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'label1QuoteSummaryAdministration
        '
        Me.label1QuoteSummaryAdministration.Location = New System.Drawing.Point(0, 0)
        Me.label1QuoteSummaryAdministration.Name = "label1QuoteSummaryAdministration"
        Me.label1QuoteSummaryAdministration.TabIndex = 1
        Me.label1QuoteSummaryAdministration.Tag = "labelQuoteSummaryAdministration"
        Me.label1QuoteSummaryAdministration.Text = "Quote Summary Administration:"
        Me.label1QuoteSummaryAdministration.StyleSetName = "FieldUltraLabel"
        Me.label1QuoteSummaryAdministration.AutoSize = True

        Me.label1QuoteSummaryAdministration.Anchor = AnchorStyles.Left
        Me.label1QuoteSummaryAdministration.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle

        Me.label1QuoteSummaryAdministration.Appearance.ForeColor = Color.Black
        Me.label1QuoteSummaryAdministration.BackColor = Color.Transparent
        '
        'textQuoteSummaryAdministration
        '
        'layoutManagerformaQuoteSummary
        '
        'label1QuoteSummaryAdministration
        '
        Me.layoutManagerformaQuoteSummary.Controls.Add(Me.label1QuoteSummaryAdministration, 0, 0)
        Me.layoutManagerformaQuoteSummary.SetColumnSpan(Me.label1QuoteSummaryAdministration, 1)
        Me.layoutManagerformaQuoteSummary.SetRowSpan(Me.label1QuoteSummaryAdministration, 1)

        Me.label1QuoteSummaryAdministration.Margin = New Padding(3, 1, 5, 2)
        Me.label1QuoteSummaryAdministration.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1QuoteSummaryAdministration.Size = New System.Drawing.Size(215, 23)
        '
        'textQuoteSummaryAdministration
        '
        Me.textQuoteSummaryAdministration.Location = New System.Drawing.Point(0, 0)
        Me.textQuoteSummaryAdministration.Name = "textQuoteSummaryAdministration"
        Me.textQuoteSummaryAdministration.Tag = "QuoteSummaryAdministration"
        Me.textQuoteSummaryAdministration.TabIndex = 0
        Me.textQuoteSummaryAdministration.Anchor = AnchorStyles.Left
        AddHandler Me.textQuoteSummaryAdministration.MouseEnter, AddressOf Me.mouseEnter_Text
        'binding
        Me.textQuoteSummaryAdministration.ReadOnly = False
        Me.textQuoteSummaryAdministration.PromptChar = ChrW(32)
        AddHandler Me.textQuoteSummaryAdministration.Enter, AddressOf Me.numericEditor_Enter
        Me.textQuoteSummaryAdministration.DataBindings.Add("Value", bindingSourceaQuoteSummary, "QuoteSummaryAdministration")
        Me.textQuoteSummaryAdministration.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textQuoteSummaryAdministration.MaxValue = Decimal.MaxValue
        Me.textQuoteSummaryAdministration.MinValue = Decimal.MinValue
        Me.textQuoteSummaryAdministration.MaskInput = "{LOC}-nnnnnnnn.nn"
        Me.layoutManagerformaQuoteSummary.Controls.Add(Me.textQuoteSummaryAdministration, 1, 0)
        Me.layoutManagerformaQuoteSummary.SetColumnSpan(Me.textQuoteSummaryAdministration, 1)
        Me.layoutManagerformaQuoteSummary.SetRowSpan(Me.textQuoteSummaryAdministration, 1)

        Me.textQuoteSummaryAdministration.Margin = New Padding(0, 1, 3, 2)
        Me.textQuoteSummaryAdministration.MinimumSize = New System.Drawing.Size(89, 22)
        Me.textQuoteSummaryAdministration.Size = New System.Drawing.Size(89, 22)

        '
        'label1QuoteSummaryQualification
        '
        Me.label1QuoteSummaryQualification.Location = New System.Drawing.Point(0, 0)
        Me.label1QuoteSummaryQualification.Name = "label1QuoteSummaryQualification"
        Me.label1QuoteSummaryQualification.TabIndex = 1
        Me.label1QuoteSummaryQualification.Tag = "labelQuoteSummaryQualification"
        Me.label1QuoteSummaryQualification.Text = "Quote Summary Qualification:"
        Me.label1QuoteSummaryQualification.StyleSetName = "FieldUltraLabel"
        Me.label1QuoteSummaryQualification.AutoSize = True

        Me.label1QuoteSummaryQualification.Anchor = AnchorStyles.Left
        Me.label1QuoteSummaryQualification.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle

        Me.label1QuoteSummaryQualification.Appearance.ForeColor = Color.Black
        Me.label1QuoteSummaryQualification.BackColor = Color.Transparent
        '
        'textQuoteSummaryQualification
        '
        'layoutManagerformaQuoteSummary
        '
        'label1QuoteSummaryQualification
        '
        Me.layoutManagerformaQuoteSummary.Controls.Add(Me.label1QuoteSummaryQualification, 0, 1)
        Me.layoutManagerformaQuoteSummary.SetColumnSpan(Me.label1QuoteSummaryQualification, 1)
        Me.layoutManagerformaQuoteSummary.SetRowSpan(Me.label1QuoteSummaryQualification, 1)

        Me.label1QuoteSummaryQualification.Margin = New Padding(3, 1, 5, 2)
        Me.label1QuoteSummaryQualification.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1QuoteSummaryQualification.Size = New System.Drawing.Size(202, 23)
        '
        'textQuoteSummaryQualification
        '
        Me.textQuoteSummaryQualification.Location = New System.Drawing.Point(0, 0)
        Me.textQuoteSummaryQualification.Name = "textQuoteSummaryQualification"
        Me.textQuoteSummaryQualification.Tag = "QuoteSummaryQualification"
        Me.textQuoteSummaryQualification.TabIndex = 0
        Me.textQuoteSummaryQualification.Anchor = AnchorStyles.Left
        AddHandler Me.textQuoteSummaryQualification.MouseEnter, AddressOf Me.mouseEnter_Text
        'binding
        Me.textQuoteSummaryQualification.ReadOnly = False
        Me.textQuoteSummaryQualification.PromptChar = ChrW(32)
        AddHandler Me.textQuoteSummaryQualification.Enter, AddressOf Me.numericEditor_Enter
        Me.textQuoteSummaryQualification.DataBindings.Add("Value", bindingSourceaQuoteSummary, "QuoteSummaryQualification")
        Me.textQuoteSummaryQualification.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textQuoteSummaryQualification.MaxValue = Decimal.MaxValue
        Me.textQuoteSummaryQualification.MinValue = Decimal.MinValue
        Me.textQuoteSummaryQualification.MaskInput = "{LOC}-nnnnnnnn.nn"
        Me.layoutManagerformaQuoteSummary.Controls.Add(Me.textQuoteSummaryQualification, 1, 1)
        Me.layoutManagerformaQuoteSummary.SetColumnSpan(Me.textQuoteSummaryQualification, 1)
        Me.layoutManagerformaQuoteSummary.SetRowSpan(Me.textQuoteSummaryQualification, 1)

        Me.textQuoteSummaryQualification.Margin = New Padding(0, 1, 3, 2)
        Me.textQuoteSummaryQualification.MinimumSize = New System.Drawing.Size(89, 22)
        Me.textQuoteSummaryQualification.Size = New System.Drawing.Size(89, 22)

        '
        'label1QuoteSummaryFacility
        '
        Me.label1QuoteSummaryFacility.Location = New System.Drawing.Point(0, 0)
        Me.label1QuoteSummaryFacility.Name = "label1QuoteSummaryFacility"
        Me.label1QuoteSummaryFacility.TabIndex = 1
        Me.label1QuoteSummaryFacility.Tag = "labelQuoteSummaryFacility"
        Me.label1QuoteSummaryFacility.Text = "Quote Summary Facility:"
        Me.label1QuoteSummaryFacility.StyleSetName = "FieldUltraLabel"
        Me.label1QuoteSummaryFacility.AutoSize = True

        Me.label1QuoteSummaryFacility.Anchor = AnchorStyles.Left
        Me.label1QuoteSummaryFacility.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle

        Me.label1QuoteSummaryFacility.Appearance.ForeColor = Color.Black
        Me.label1QuoteSummaryFacility.BackColor = Color.Transparent
        '
        'textQuoteSummaryFacility
        '
        'layoutManagerformaQuoteSummary
        '
        'label1QuoteSummaryFacility
        '
        Me.layoutManagerformaQuoteSummary.Controls.Add(Me.label1QuoteSummaryFacility, 0, 2)
        Me.layoutManagerformaQuoteSummary.SetColumnSpan(Me.label1QuoteSummaryFacility, 1)
        Me.layoutManagerformaQuoteSummary.SetRowSpan(Me.label1QuoteSummaryFacility, 1)

        Me.label1QuoteSummaryFacility.Margin = New Padding(3, 1, 5, 2)
        Me.label1QuoteSummaryFacility.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1QuoteSummaryFacility.Size = New System.Drawing.Size(167, 23)
        '
        'textQuoteSummaryFacility
        '
        Me.textQuoteSummaryFacility.Location = New System.Drawing.Point(0, 0)
        Me.textQuoteSummaryFacility.Name = "textQuoteSummaryFacility"
        Me.textQuoteSummaryFacility.Tag = "QuoteSummaryFacility"
        Me.textQuoteSummaryFacility.TabIndex = 0
        Me.textQuoteSummaryFacility.Anchor = AnchorStyles.Left
        AddHandler Me.textQuoteSummaryFacility.MouseEnter, AddressOf Me.mouseEnter_Text
        'binding
        Me.textQuoteSummaryFacility.ReadOnly = False
        Me.textQuoteSummaryFacility.PromptChar = ChrW(32)
        AddHandler Me.textQuoteSummaryFacility.Enter, AddressOf Me.numericEditor_Enter
        Me.textQuoteSummaryFacility.DataBindings.Add("Value", bindingSourceaQuoteSummary, "QuoteSummaryFacility")
        Me.textQuoteSummaryFacility.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textQuoteSummaryFacility.MaxValue = Decimal.MaxValue
        Me.textQuoteSummaryFacility.MinValue = Decimal.MinValue
        Me.textQuoteSummaryFacility.MaskInput = "{LOC}-nnnnnnnn.nn"
        Me.layoutManagerformaQuoteSummary.Controls.Add(Me.textQuoteSummaryFacility, 1, 2)
        Me.layoutManagerformaQuoteSummary.SetColumnSpan(Me.textQuoteSummaryFacility, 1)
        Me.layoutManagerformaQuoteSummary.SetRowSpan(Me.textQuoteSummaryFacility, 1)

        Me.textQuoteSummaryFacility.Margin = New Padding(0, 1, 3, 2)
        Me.textQuoteSummaryFacility.MinimumSize = New System.Drawing.Size(89, 22)
        Me.textQuoteSummaryFacility.Size = New System.Drawing.Size(89, 22)

        '
        'label1QuoteSummaryEquipment
        '
        Me.label1QuoteSummaryEquipment.Location = New System.Drawing.Point(0, 0)
        Me.label1QuoteSummaryEquipment.Name = "label1QuoteSummaryEquipment"
        Me.label1QuoteSummaryEquipment.TabIndex = 1
        Me.label1QuoteSummaryEquipment.Tag = "labelQuoteSummaryEquipment"
        Me.label1QuoteSummaryEquipment.Text = "Quote Summary Equipment:"
        Me.label1QuoteSummaryEquipment.StyleSetName = "FieldUltraLabel"
        Me.label1QuoteSummaryEquipment.AutoSize = True

        Me.label1QuoteSummaryEquipment.Anchor = AnchorStyles.Left
        Me.label1QuoteSummaryEquipment.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle

        Me.label1QuoteSummaryEquipment.Appearance.ForeColor = Color.Black
        Me.label1QuoteSummaryEquipment.BackColor = Color.Transparent
        '
        'textQuoteSummaryEquipment
        '
        'layoutManagerformaQuoteSummary
        '
        'label1QuoteSummaryEquipment
        '
        Me.layoutManagerformaQuoteSummary.Controls.Add(Me.label1QuoteSummaryEquipment, 0, 3)
        Me.layoutManagerformaQuoteSummary.SetColumnSpan(Me.label1QuoteSummaryEquipment, 1)
        Me.layoutManagerformaQuoteSummary.SetRowSpan(Me.label1QuoteSummaryEquipment, 1)

        Me.label1QuoteSummaryEquipment.Margin = New Padding(3, 1, 5, 2)
        Me.label1QuoteSummaryEquipment.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1QuoteSummaryEquipment.Size = New System.Drawing.Size(190, 23)
        '
        'textQuoteSummaryEquipment
        '
        Me.textQuoteSummaryEquipment.Location = New System.Drawing.Point(0, 0)
        Me.textQuoteSummaryEquipment.Name = "textQuoteSummaryEquipment"
        Me.textQuoteSummaryEquipment.Tag = "QuoteSummaryEquipment"
        Me.textQuoteSummaryEquipment.TabIndex = 0
        Me.textQuoteSummaryEquipment.Anchor = AnchorStyles.Left
        AddHandler Me.textQuoteSummaryEquipment.MouseEnter, AddressOf Me.mouseEnter_Text
        'binding
        Me.textQuoteSummaryEquipment.ReadOnly = False
        Me.textQuoteSummaryEquipment.PromptChar = ChrW(32)
        AddHandler Me.textQuoteSummaryEquipment.Enter, AddressOf Me.numericEditor_Enter
        Me.textQuoteSummaryEquipment.DataBindings.Add("Value", bindingSourceaQuoteSummary, "QuoteSummaryEquipment")
        Me.textQuoteSummaryEquipment.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textQuoteSummaryEquipment.MaxValue = Decimal.MaxValue
        Me.textQuoteSummaryEquipment.MinValue = Decimal.MinValue
        Me.textQuoteSummaryEquipment.MaskInput = "{LOC}-nnnnnnnn.nn"
        Me.layoutManagerformaQuoteSummary.Controls.Add(Me.textQuoteSummaryEquipment, 1, 3)
        Me.layoutManagerformaQuoteSummary.SetColumnSpan(Me.textQuoteSummaryEquipment, 1)
        Me.layoutManagerformaQuoteSummary.SetRowSpan(Me.textQuoteSummaryEquipment, 1)

        Me.textQuoteSummaryEquipment.Margin = New Padding(0, 1, 3, 2)
        Me.textQuoteSummaryEquipment.MinimumSize = New System.Drawing.Size(89, 22)
        Me.textQuoteSummaryEquipment.Size = New System.Drawing.Size(89, 22)

        '
        'label1QuoteSummaryShopFabrication
        '
        Me.label1QuoteSummaryShopFabrication.Location = New System.Drawing.Point(0, 0)
        Me.label1QuoteSummaryShopFabrication.Name = "label1QuoteSummaryShopFabrication"
        Me.label1QuoteSummaryShopFabrication.TabIndex = 1
        Me.label1QuoteSummaryShopFabrication.Tag = "labelQuoteSummaryShopFabrication"
        Me.label1QuoteSummaryShopFabrication.Text = "Quote Summary Shop Fabrication:"
        Me.label1QuoteSummaryShopFabrication.StyleSetName = "FieldUltraLabel"
        Me.label1QuoteSummaryShopFabrication.AutoSize = True

        Me.label1QuoteSummaryShopFabrication.Anchor = AnchorStyles.Left
        Me.label1QuoteSummaryShopFabrication.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle

        Me.label1QuoteSummaryShopFabrication.Appearance.ForeColor = Color.Black
        Me.label1QuoteSummaryShopFabrication.BackColor = Color.Transparent
        '
        'textQuoteSummaryShopFabrication
        '
        'layoutManagerformaQuoteSummary
        '
        'label1QuoteSummaryShopFabrication
        '
        Me.layoutManagerformaQuoteSummary.Controls.Add(Me.label1QuoteSummaryShopFabrication, 0, 4)
        Me.layoutManagerformaQuoteSummary.SetColumnSpan(Me.label1QuoteSummaryShopFabrication, 1)
        Me.layoutManagerformaQuoteSummary.SetRowSpan(Me.label1QuoteSummaryShopFabrication, 1)

        Me.label1QuoteSummaryShopFabrication.Margin = New Padding(3, 1, 5, 2)
        Me.label1QuoteSummaryShopFabrication.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1QuoteSummaryShopFabrication.Size = New System.Drawing.Size(228, 23)
        '
        'textQuoteSummaryShopFabrication
        '
        Me.textQuoteSummaryShopFabrication.Location = New System.Drawing.Point(0, 0)
        Me.textQuoteSummaryShopFabrication.Name = "textQuoteSummaryShopFabrication"
        Me.textQuoteSummaryShopFabrication.Tag = "QuoteSummaryShopFabrication"
        Me.textQuoteSummaryShopFabrication.TabIndex = 0
        Me.textQuoteSummaryShopFabrication.Anchor = AnchorStyles.Left
        AddHandler Me.textQuoteSummaryShopFabrication.MouseEnter, AddressOf Me.mouseEnter_Text
        'binding
        Me.textQuoteSummaryShopFabrication.ReadOnly = False
        Me.textQuoteSummaryShopFabrication.PromptChar = ChrW(32)
        AddHandler Me.textQuoteSummaryShopFabrication.Enter, AddressOf Me.numericEditor_Enter
        Me.textQuoteSummaryShopFabrication.DataBindings.Add("Value", bindingSourceaQuoteSummary, "QuoteSummaryShopFabrication")
        Me.textQuoteSummaryShopFabrication.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textQuoteSummaryShopFabrication.MaxValue = Decimal.MaxValue
        Me.textQuoteSummaryShopFabrication.MinValue = Decimal.MinValue
        Me.textQuoteSummaryShopFabrication.MaskInput = "{LOC}-nnnnnnnn.nn"
        Me.layoutManagerformaQuoteSummary.Controls.Add(Me.textQuoteSummaryShopFabrication, 1, 4)
        Me.layoutManagerformaQuoteSummary.SetColumnSpan(Me.textQuoteSummaryShopFabrication, 1)
        Me.layoutManagerformaQuoteSummary.SetRowSpan(Me.textQuoteSummaryShopFabrication, 1)

        Me.textQuoteSummaryShopFabrication.Margin = New Padding(0, 1, 3, 2)
        Me.textQuoteSummaryShopFabrication.MinimumSize = New System.Drawing.Size(89, 22)
        Me.textQuoteSummaryShopFabrication.Size = New System.Drawing.Size(89, 22)

        '
        'label1QuoteSummarySiteFabrication
        '
        Me.label1QuoteSummarySiteFabrication.Location = New System.Drawing.Point(0, 0)
        Me.label1QuoteSummarySiteFabrication.Name = "label1QuoteSummarySiteFabrication"
        Me.label1QuoteSummarySiteFabrication.TabIndex = 1
        Me.label1QuoteSummarySiteFabrication.Tag = "labelQuoteSummarySiteFabrication"
        Me.label1QuoteSummarySiteFabrication.Text = "Quote Summary Site Fabrication:"
        Me.label1QuoteSummarySiteFabrication.StyleSetName = "FieldUltraLabel"
        Me.label1QuoteSummarySiteFabrication.AutoSize = True

        Me.label1QuoteSummarySiteFabrication.Anchor = AnchorStyles.Left
        Me.label1QuoteSummarySiteFabrication.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle

        Me.label1QuoteSummarySiteFabrication.Appearance.ForeColor = Color.Black
        Me.label1QuoteSummarySiteFabrication.BackColor = Color.Transparent
        '
        'textQuoteSummarySiteFabrication
        '
        'layoutManagerformaQuoteSummary
        '
        'label1QuoteSummarySiteFabrication
        '
        Me.layoutManagerformaQuoteSummary.Controls.Add(Me.label1QuoteSummarySiteFabrication, 0, 5)
        Me.layoutManagerformaQuoteSummary.SetColumnSpan(Me.label1QuoteSummarySiteFabrication, 1)
        Me.layoutManagerformaQuoteSummary.SetRowSpan(Me.label1QuoteSummarySiteFabrication, 1)

        Me.label1QuoteSummarySiteFabrication.Margin = New Padding(3, 1, 5, 2)
        Me.label1QuoteSummarySiteFabrication.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1QuoteSummarySiteFabrication.Size = New System.Drawing.Size(220, 23)
        '
        'textQuoteSummarySiteFabrication
        '
        Me.textQuoteSummarySiteFabrication.Location = New System.Drawing.Point(0, 0)
        Me.textQuoteSummarySiteFabrication.Name = "textQuoteSummarySiteFabrication"
        Me.textQuoteSummarySiteFabrication.Tag = "QuoteSummarySiteFabrication"
        Me.textQuoteSummarySiteFabrication.TabIndex = 0
        Me.textQuoteSummarySiteFabrication.Anchor = AnchorStyles.Left
        AddHandler Me.textQuoteSummarySiteFabrication.MouseEnter, AddressOf Me.mouseEnter_Text
        'binding
        Me.textQuoteSummarySiteFabrication.ReadOnly = False
        Me.textQuoteSummarySiteFabrication.PromptChar = ChrW(32)
        AddHandler Me.textQuoteSummarySiteFabrication.Enter, AddressOf Me.numericEditor_Enter
        Me.textQuoteSummarySiteFabrication.DataBindings.Add("Value", bindingSourceaQuoteSummary, "QuoteSummarySiteFabrication")
        Me.textQuoteSummarySiteFabrication.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textQuoteSummarySiteFabrication.MaxValue = Decimal.MaxValue
        Me.textQuoteSummarySiteFabrication.MinValue = Decimal.MinValue
        Me.textQuoteSummarySiteFabrication.MaskInput = "{LOC}-nnnnnnnn.nn"
        Me.layoutManagerformaQuoteSummary.Controls.Add(Me.textQuoteSummarySiteFabrication, 1, 5)
        Me.layoutManagerformaQuoteSummary.SetColumnSpan(Me.textQuoteSummarySiteFabrication, 1)
        Me.layoutManagerformaQuoteSummary.SetRowSpan(Me.textQuoteSummarySiteFabrication, 1)

        Me.textQuoteSummarySiteFabrication.Margin = New Padding(0, 1, 3, 2)
        Me.textQuoteSummarySiteFabrication.MinimumSize = New System.Drawing.Size(89, 22)
        Me.textQuoteSummarySiteFabrication.Size = New System.Drawing.Size(89, 22)

        '
        'label1QuoteSummaryDemobilisation
        '
        Me.label1QuoteSummaryDemobilisation.Location = New System.Drawing.Point(0, 0)
        Me.label1QuoteSummaryDemobilisation.Name = "label1QuoteSummaryDemobilisation"
        Me.label1QuoteSummaryDemobilisation.TabIndex = 1
        Me.label1QuoteSummaryDemobilisation.Tag = "labelQuoteSummaryDemobilisation"
        Me.label1QuoteSummaryDemobilisation.Text = "Quote Summary Demobilisation:"
        Me.label1QuoteSummaryDemobilisation.StyleSetName = "FieldUltraLabel"
        Me.label1QuoteSummaryDemobilisation.AutoSize = True

        Me.label1QuoteSummaryDemobilisation.Anchor = AnchorStyles.Left
        Me.label1QuoteSummaryDemobilisation.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle

        Me.label1QuoteSummaryDemobilisation.Appearance.ForeColor = Color.Black
        Me.label1QuoteSummaryDemobilisation.BackColor = Color.Transparent
        '
        'textQuoteSummaryDemobilisation
        '
        'layoutManagerformaQuoteSummary
        '
        'label1QuoteSummaryDemobilisation
        '
        Me.layoutManagerformaQuoteSummary.Controls.Add(Me.label1QuoteSummaryDemobilisation, 0, 6)
        Me.layoutManagerformaQuoteSummary.SetColumnSpan(Me.label1QuoteSummaryDemobilisation, 1)
        Me.layoutManagerformaQuoteSummary.SetRowSpan(Me.label1QuoteSummaryDemobilisation, 1)

        Me.label1QuoteSummaryDemobilisation.Margin = New Padding(3, 1, 5, 2)
        Me.label1QuoteSummaryDemobilisation.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1QuoteSummaryDemobilisation.Size = New System.Drawing.Size(216, 23)
        '
        'textQuoteSummaryDemobilisation
        '
        Me.textQuoteSummaryDemobilisation.Location = New System.Drawing.Point(0, 0)
        Me.textQuoteSummaryDemobilisation.Name = "textQuoteSummaryDemobilisation"
        Me.textQuoteSummaryDemobilisation.Tag = "QuoteSummaryDemobilisation"
        Me.textQuoteSummaryDemobilisation.TabIndex = 0
        Me.textQuoteSummaryDemobilisation.Anchor = AnchorStyles.Left
        AddHandler Me.textQuoteSummaryDemobilisation.MouseEnter, AddressOf Me.mouseEnter_Text
        'binding
        Me.textQuoteSummaryDemobilisation.ReadOnly = False
        Me.textQuoteSummaryDemobilisation.PromptChar = ChrW(32)
        AddHandler Me.textQuoteSummaryDemobilisation.Enter, AddressOf Me.numericEditor_Enter
        Me.textQuoteSummaryDemobilisation.DataBindings.Add("Value", bindingSourceaQuoteSummary, "QuoteSummaryDemobilisation")
        Me.textQuoteSummaryDemobilisation.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textQuoteSummaryDemobilisation.MaxValue = Decimal.MaxValue
        Me.textQuoteSummaryDemobilisation.MinValue = Decimal.MinValue
        Me.textQuoteSummaryDemobilisation.MaskInput = "{LOC}-nnnnnnnn.nn"
        Me.layoutManagerformaQuoteSummary.Controls.Add(Me.textQuoteSummaryDemobilisation, 1, 6)
        Me.layoutManagerformaQuoteSummary.SetColumnSpan(Me.textQuoteSummaryDemobilisation, 1)
        Me.layoutManagerformaQuoteSummary.SetRowSpan(Me.textQuoteSummaryDemobilisation, 1)

        Me.textQuoteSummaryDemobilisation.Margin = New Padding(0, 1, 3, 2)
        Me.textQuoteSummaryDemobilisation.MinimumSize = New System.Drawing.Size(89, 22)
        Me.textQuoteSummaryDemobilisation.Size = New System.Drawing.Size(89, 22)

        '
        'label1QuoteSummaryMaterial
        '
        Me.label1QuoteSummaryMaterial.Location = New System.Drawing.Point(0, 0)
        Me.label1QuoteSummaryMaterial.Name = "label1QuoteSummaryMaterial"
        Me.label1QuoteSummaryMaterial.TabIndex = 1
        Me.label1QuoteSummaryMaterial.Tag = "labelQuoteSummaryMaterial"
        Me.label1QuoteSummaryMaterial.Text = "Quote Summary Material:"
        Me.label1QuoteSummaryMaterial.StyleSetName = "FieldUltraLabel"
        Me.label1QuoteSummaryMaterial.AutoSize = True

        Me.label1QuoteSummaryMaterial.Anchor = AnchorStyles.Left
        Me.label1QuoteSummaryMaterial.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle

        Me.label1QuoteSummaryMaterial.Appearance.ForeColor = Color.Black
        Me.label1QuoteSummaryMaterial.BackColor = Color.Transparent
        '
        'textQuoteSummaryMaterial
        '
        'layoutManagerformaQuoteSummary
        '
        'label1QuoteSummaryMaterial
        '
        Me.layoutManagerformaQuoteSummary.Controls.Add(Me.label1QuoteSummaryMaterial, 0, 7)
        Me.layoutManagerformaQuoteSummary.SetColumnSpan(Me.label1QuoteSummaryMaterial, 1)
        Me.layoutManagerformaQuoteSummary.SetRowSpan(Me.label1QuoteSummaryMaterial, 1)

        Me.label1QuoteSummaryMaterial.Margin = New Padding(3, 1, 5, 2)
        Me.label1QuoteSummaryMaterial.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1QuoteSummaryMaterial.Size = New System.Drawing.Size(174, 23)
        '
        'textQuoteSummaryMaterial
        '
        Me.textQuoteSummaryMaterial.Location = New System.Drawing.Point(0, 0)
        Me.textQuoteSummaryMaterial.Name = "textQuoteSummaryMaterial"
        Me.textQuoteSummaryMaterial.Tag = "QuoteSummaryMaterial"
        Me.textQuoteSummaryMaterial.TabIndex = 0
        Me.textQuoteSummaryMaterial.Anchor = AnchorStyles.Left
        AddHandler Me.textQuoteSummaryMaterial.MouseEnter, AddressOf Me.mouseEnter_Text
        'binding
        Me.textQuoteSummaryMaterial.ReadOnly = False
        Me.textQuoteSummaryMaterial.PromptChar = ChrW(32)
        AddHandler Me.textQuoteSummaryMaterial.Enter, AddressOf Me.numericEditor_Enter
        Me.textQuoteSummaryMaterial.DataBindings.Add("Value", bindingSourceaQuoteSummary, "QuoteSummaryMaterial")
        Me.textQuoteSummaryMaterial.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textQuoteSummaryMaterial.MaxValue = Decimal.MaxValue
        Me.textQuoteSummaryMaterial.MinValue = Decimal.MinValue
        Me.textQuoteSummaryMaterial.MaskInput = "{LOC}-nnnnnnnn.nn"
        Me.layoutManagerformaQuoteSummary.Controls.Add(Me.textQuoteSummaryMaterial, 1, 7)
        Me.layoutManagerformaQuoteSummary.SetColumnSpan(Me.textQuoteSummaryMaterial, 1)
        Me.layoutManagerformaQuoteSummary.SetRowSpan(Me.textQuoteSummaryMaterial, 1)

        Me.textQuoteSummaryMaterial.Margin = New Padding(0, 1, 3, 2)
        Me.textQuoteSummaryMaterial.MinimumSize = New System.Drawing.Size(89, 22)
        Me.textQuoteSummaryMaterial.Size = New System.Drawing.Size(89, 22)

        '
        'label1QuoteSummaryAdmin
        '
        Me.label1QuoteSummaryAdmin.Location = New System.Drawing.Point(0, 0)
        Me.label1QuoteSummaryAdmin.Name = "label1QuoteSummaryAdmin"
        Me.label1QuoteSummaryAdmin.TabIndex = 1
        Me.label1QuoteSummaryAdmin.Tag = "labelQuoteSummaryAdmin"
        Me.label1QuoteSummaryAdmin.Text = "Quote Summary Admin:"
        Me.label1QuoteSummaryAdmin.StyleSetName = "FieldUltraLabel"
        Me.label1QuoteSummaryAdmin.AutoSize = True

        Me.label1QuoteSummaryAdmin.Anchor = AnchorStyles.Left
        Me.label1QuoteSummaryAdmin.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle

        Me.label1QuoteSummaryAdmin.Appearance.ForeColor = Color.Black
        Me.label1QuoteSummaryAdmin.BackColor = Color.Transparent
        '
        'textQuoteSummaryAdmin
        '
        'layoutManagerformaQuoteSummary
        '
        'label1QuoteSummaryAdmin
        '
        Me.layoutManagerformaQuoteSummary.Controls.Add(Me.label1QuoteSummaryAdmin, 0, 8)
        Me.layoutManagerformaQuoteSummary.SetColumnSpan(Me.label1QuoteSummaryAdmin, 1)
        Me.layoutManagerformaQuoteSummary.SetRowSpan(Me.label1QuoteSummaryAdmin, 1)

        Me.label1QuoteSummaryAdmin.Margin = New Padding(3, 1, 5, 2)
        Me.label1QuoteSummaryAdmin.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1QuoteSummaryAdmin.Size = New System.Drawing.Size(163, 23)
        '
        'textQuoteSummaryAdmin
        '
        Me.textQuoteSummaryAdmin.Location = New System.Drawing.Point(0, 0)
        Me.textQuoteSummaryAdmin.Name = "textQuoteSummaryAdmin"
        Me.textQuoteSummaryAdmin.Tag = "QuoteSummaryAdmin"
        Me.textQuoteSummaryAdmin.TabIndex = 0
        Me.textQuoteSummaryAdmin.Anchor = AnchorStyles.Left
        AddHandler Me.textQuoteSummaryAdmin.MouseEnter, AddressOf Me.mouseEnter_Text
        'binding
        Me.textQuoteSummaryAdmin.ReadOnly = False
        Me.textQuoteSummaryAdmin.PromptChar = ChrW(32)
        AddHandler Me.textQuoteSummaryAdmin.Enter, AddressOf Me.numericEditor_Enter
        Me.textQuoteSummaryAdmin.DataBindings.Add("Value", bindingSourceaQuoteSummary, "QuoteSummaryAdmin")
        Me.textQuoteSummaryAdmin.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textQuoteSummaryAdmin.MaxValue = Decimal.MaxValue
        Me.textQuoteSummaryAdmin.MinValue = Decimal.MinValue
        Me.textQuoteSummaryAdmin.MaskInput = "{LOC}-nnnnnnnn.nn"
        Me.layoutManagerformaQuoteSummary.Controls.Add(Me.textQuoteSummaryAdmin, 1, 8)
        Me.layoutManagerformaQuoteSummary.SetColumnSpan(Me.textQuoteSummaryAdmin, 1)
        Me.layoutManagerformaQuoteSummary.SetRowSpan(Me.textQuoteSummaryAdmin, 1)

        Me.textQuoteSummaryAdmin.Margin = New Padding(0, 1, 3, 2)
        Me.textQuoteSummaryAdmin.MinimumSize = New System.Drawing.Size(89, 22)
        Me.textQuoteSummaryAdmin.Size = New System.Drawing.Size(89, 22)

        '
        'label1QuoteSummaryProfit
        '
        Me.label1QuoteSummaryProfit.Location = New System.Drawing.Point(0, 0)
        Me.label1QuoteSummaryProfit.Name = "label1QuoteSummaryProfit"
        Me.label1QuoteSummaryProfit.TabIndex = 1
        Me.label1QuoteSummaryProfit.Tag = "labelQuoteSummaryProfit"
        Me.label1QuoteSummaryProfit.Text = "Quote Summary Profit:"
        Me.label1QuoteSummaryProfit.StyleSetName = "FieldUltraLabel"
        Me.label1QuoteSummaryProfit.AutoSize = True

        Me.label1QuoteSummaryProfit.Anchor = AnchorStyles.Left
        Me.label1QuoteSummaryProfit.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle

        Me.label1QuoteSummaryProfit.Appearance.ForeColor = Color.Black
        Me.label1QuoteSummaryProfit.BackColor = Color.Transparent
        '
        'textQuoteSummaryProfit
        '
        'layoutManagerformaQuoteSummary
        '
        'label1QuoteSummaryProfit
        '
        Me.layoutManagerformaQuoteSummary.Controls.Add(Me.label1QuoteSummaryProfit, 0, 9)
        Me.layoutManagerformaQuoteSummary.SetColumnSpan(Me.label1QuoteSummaryProfit, 1)
        Me.layoutManagerformaQuoteSummary.SetRowSpan(Me.label1QuoteSummaryProfit, 1)

        Me.label1QuoteSummaryProfit.Margin = New Padding(3, 1, 5, 2)
        Me.label1QuoteSummaryProfit.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1QuoteSummaryProfit.Size = New System.Drawing.Size(158, 23)
        '
        'textQuoteSummaryProfit
        '
        Me.textQuoteSummaryProfit.Location = New System.Drawing.Point(0, 0)
        Me.textQuoteSummaryProfit.Name = "textQuoteSummaryProfit"
        Me.textQuoteSummaryProfit.Tag = "QuoteSummaryProfit"
        Me.textQuoteSummaryProfit.TabIndex = 0
        Me.textQuoteSummaryProfit.Anchor = AnchorStyles.Left
        AddHandler Me.textQuoteSummaryProfit.MouseEnter, AddressOf Me.mouseEnter_Text
        'binding
        Me.textQuoteSummaryProfit.ReadOnly = False
        Me.textQuoteSummaryProfit.PromptChar = ChrW(32)
        AddHandler Me.textQuoteSummaryProfit.Enter, AddressOf Me.numericEditor_Enter
        Me.textQuoteSummaryProfit.DataBindings.Add("Value", bindingSourceaQuoteSummary, "QuoteSummaryProfit")
        Me.textQuoteSummaryProfit.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textQuoteSummaryProfit.MaxValue = Decimal.MaxValue
        Me.textQuoteSummaryProfit.MinValue = Decimal.MinValue
        Me.textQuoteSummaryProfit.MaskInput = "{LOC}-nnnnnnnn.nn"
        Me.layoutManagerformaQuoteSummary.Controls.Add(Me.textQuoteSummaryProfit, 1, 9)
        Me.layoutManagerformaQuoteSummary.SetColumnSpan(Me.textQuoteSummaryProfit, 1)
        Me.layoutManagerformaQuoteSummary.SetRowSpan(Me.textQuoteSummaryProfit, 1)

        Me.textQuoteSummaryProfit.Margin = New Padding(0, 1, 3, 2)
        Me.textQuoteSummaryProfit.MinimumSize = New System.Drawing.Size(89, 22)
        Me.textQuoteSummaryProfit.Size = New System.Drawing.Size(89, 22)

        '
        'label1QuoteSummaryContingency
        '
        Me.label1QuoteSummaryContingency.Location = New System.Drawing.Point(0, 0)
        Me.label1QuoteSummaryContingency.Name = "label1QuoteSummaryContingency"
        Me.label1QuoteSummaryContingency.TabIndex = 1
        Me.label1QuoteSummaryContingency.Tag = "labelQuoteSummaryContingency"
        Me.label1QuoteSummaryContingency.Text = "Quote Summary Contingency:"
        Me.label1QuoteSummaryContingency.StyleSetName = "FieldUltraLabel"
        Me.label1QuoteSummaryContingency.AutoSize = True

        Me.label1QuoteSummaryContingency.Anchor = AnchorStyles.Left
        Me.label1QuoteSummaryContingency.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle

        Me.label1QuoteSummaryContingency.Appearance.ForeColor = Color.Black
        Me.label1QuoteSummaryContingency.BackColor = Color.Transparent
        '
        'textQuoteSummaryContingency
        '
        'layoutManagerformaQuoteSummary
        '
        'label1QuoteSummaryContingency
        '
        Me.layoutManagerformaQuoteSummary.Controls.Add(Me.label1QuoteSummaryContingency, 0, 10)
        Me.layoutManagerformaQuoteSummary.SetColumnSpan(Me.label1QuoteSummaryContingency, 1)
        Me.layoutManagerformaQuoteSummary.SetRowSpan(Me.label1QuoteSummaryContingency, 1)

        Me.label1QuoteSummaryContingency.Margin = New Padding(3, 1, 5, 2)
        Me.label1QuoteSummaryContingency.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1QuoteSummaryContingency.Size = New System.Drawing.Size(200, 23)
        '
        'textQuoteSummaryContingency
        '
        Me.textQuoteSummaryContingency.Location = New System.Drawing.Point(0, 0)
        Me.textQuoteSummaryContingency.Name = "textQuoteSummaryContingency"
        Me.textQuoteSummaryContingency.Tag = "QuoteSummaryContingency"
        Me.textQuoteSummaryContingency.TabIndex = 0
        Me.textQuoteSummaryContingency.Anchor = AnchorStyles.Left
        AddHandler Me.textQuoteSummaryContingency.MouseEnter, AddressOf Me.mouseEnter_Text
        'binding
        Me.textQuoteSummaryContingency.ReadOnly = False
        Me.textQuoteSummaryContingency.PromptChar = ChrW(32)
        AddHandler Me.textQuoteSummaryContingency.Enter, AddressOf Me.numericEditor_Enter
        Me.textQuoteSummaryContingency.DataBindings.Add("Value", bindingSourceaQuoteSummary, "QuoteSummaryContingency")
        Me.textQuoteSummaryContingency.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textQuoteSummaryContingency.MaxValue = Decimal.MaxValue
        Me.textQuoteSummaryContingency.MinValue = Decimal.MinValue
        Me.textQuoteSummaryContingency.MaskInput = "{LOC}-nnnnnnnn.nn"
        Me.layoutManagerformaQuoteSummary.Controls.Add(Me.textQuoteSummaryContingency, 1, 10)
        Me.layoutManagerformaQuoteSummary.SetColumnSpan(Me.textQuoteSummaryContingency, 1)
        Me.layoutManagerformaQuoteSummary.SetRowSpan(Me.textQuoteSummaryContingency, 1)

        Me.textQuoteSummaryContingency.Margin = New Padding(0, 1, 3, 2)
        Me.textQuoteSummaryContingency.MinimumSize = New System.Drawing.Size(89, 22)
        Me.textQuoteSummaryContingency.Size = New System.Drawing.Size(89, 22)

        '
        'label1QuoteSummaryInsurance
        '
        Me.label1QuoteSummaryInsurance.Location = New System.Drawing.Point(0, 0)
        Me.label1QuoteSummaryInsurance.Name = "label1QuoteSummaryInsurance"
        Me.label1QuoteSummaryInsurance.TabIndex = 1
        Me.label1QuoteSummaryInsurance.Tag = "labelQuoteSummaryInsurance"
        Me.label1QuoteSummaryInsurance.Text = "Quote Summary Insurance:"
        Me.label1QuoteSummaryInsurance.StyleSetName = "FieldUltraLabel"
        Me.label1QuoteSummaryInsurance.AutoSize = True

        Me.label1QuoteSummaryInsurance.Anchor = AnchorStyles.Left
        Me.label1QuoteSummaryInsurance.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle

        Me.label1QuoteSummaryInsurance.Appearance.ForeColor = Color.Black
        Me.label1QuoteSummaryInsurance.BackColor = Color.Transparent
        '
        'textQuoteSummaryInsurance
        '
        'layoutManagerformaQuoteSummary
        '
        'label1QuoteSummaryInsurance
        '
        Me.layoutManagerformaQuoteSummary.Controls.Add(Me.label1QuoteSummaryInsurance, 0, 11)
        Me.layoutManagerformaQuoteSummary.SetColumnSpan(Me.label1QuoteSummaryInsurance, 1)
        Me.layoutManagerformaQuoteSummary.SetRowSpan(Me.label1QuoteSummaryInsurance, 1)

        Me.label1QuoteSummaryInsurance.Margin = New Padding(3, 1, 5, 2)
        Me.label1QuoteSummaryInsurance.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1QuoteSummaryInsurance.Size = New System.Drawing.Size(186, 23)
        '
        'textQuoteSummaryInsurance
        '
        Me.textQuoteSummaryInsurance.Location = New System.Drawing.Point(0, 0)
        Me.textQuoteSummaryInsurance.Name = "textQuoteSummaryInsurance"
        Me.textQuoteSummaryInsurance.Tag = "QuoteSummaryInsurance"
        Me.textQuoteSummaryInsurance.TabIndex = 0
        Me.textQuoteSummaryInsurance.Anchor = AnchorStyles.Left
        AddHandler Me.textQuoteSummaryInsurance.MouseEnter, AddressOf Me.mouseEnter_Text
        'binding
        Me.textQuoteSummaryInsurance.ReadOnly = False
        Me.textQuoteSummaryInsurance.PromptChar = ChrW(32)
        AddHandler Me.textQuoteSummaryInsurance.Enter, AddressOf Me.numericEditor_Enter
        Me.textQuoteSummaryInsurance.DataBindings.Add("Value", bindingSourceaQuoteSummary, "QuoteSummaryInsurance")
        Me.textQuoteSummaryInsurance.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textQuoteSummaryInsurance.MaxValue = Decimal.MaxValue
        Me.textQuoteSummaryInsurance.MinValue = Decimal.MinValue
        Me.textQuoteSummaryInsurance.MaskInput = "{LOC}-nnnnnnnn.nn"
        Me.layoutManagerformaQuoteSummary.Controls.Add(Me.textQuoteSummaryInsurance, 1, 11)
        Me.layoutManagerformaQuoteSummary.SetColumnSpan(Me.textQuoteSummaryInsurance, 1)
        Me.layoutManagerformaQuoteSummary.SetRowSpan(Me.textQuoteSummaryInsurance, 1)

        Me.textQuoteSummaryInsurance.Margin = New Padding(0, 1, 3, 2)
        Me.textQuoteSummaryInsurance.MinimumSize = New System.Drawing.Size(89, 22)
        Me.textQuoteSummaryInsurance.Size = New System.Drawing.Size(89, 22)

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
        '
        'textJobID
        '
        'layoutManagerformaQuoteSummary
        '
        'label1JobID
        '
        Me.layoutManagerformaQuoteSummary.Controls.Add(Me.label1JobID, 0, 12)
        Me.layoutManagerformaQuoteSummary.SetColumnSpan(Me.label1JobID, 1)
        Me.layoutManagerformaQuoteSummary.SetRowSpan(Me.label1JobID, 1)

        Me.label1JobID.Margin = New Padding(3, 1, 5, 2)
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
        'binding
        Me.textJobID.ReadOnly = False
        Me.textJobID.PromptChar = ChrW(32)
        AddHandler Me.textJobID.Enter, AddressOf Me.numericEditor_Enter
        Me.textJobID.DataBindings.Add("Value", bindingSourceaQuoteSummary, "JobID")
        Me.textJobID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textJobID.MaxValue = Decimal.MaxValue
        Me.textJobID.MinValue = Decimal.MinValue
        Me.textJobID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        '
        'editorButton1
        '
        editorButton1 = New Infragistics.Win.UltraWinEditors.EditorButton()
        editorButton1.Key = "editorButtonaJobsJobID"
        editorButton1.Tag = "editorButtonaJobsJobID"
        editorButton1.Text = "..."
        Me.textJobID.ButtonsRight.Add(editorButton1)
        '
        'textJobID
        '
        AddHandler Me.textJobID.EditorButtonClick, AddressOf Me.CallPromptaJobsJobID
        Me.layoutManagerformaQuoteSummary.Controls.Add(Me.textJobID, 1, 12)
        Me.layoutManagerformaQuoteSummary.SetColumnSpan(Me.textJobID, 1)
        Me.layoutManagerformaQuoteSummary.SetRowSpan(Me.textJobID, 1)

        Me.textJobID.Margin = New Padding(0, 1, 3, 2)
        Me.textJobID.MinimumSize = New System.Drawing.Size(119, 22)
        Me.textJobID.Size = New System.Drawing.Size(119, 22)

        '
        'aQuoteSummaryFormUserControl
        '
        Me.Controls.Add(Me.layoutManagerformaQuoteSummary)
        'contextMenu1
        '
        Me.SetNullItem.Index = 0
        Me.SetNullItem.Text = "Set Null"
        AddHandler Me.SetNullItem.Click, AddressOf Me.SetNullItem_Click
        'contextMenu1
        '
        AddHandler Me.contextMenu1.Popup, AddressOf Me.contextMenu1_Popup
        Me.contextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.SetNullItem})
        'errorProvider1
        '
        Me.errorProvider1.DataSource = Me.bindingSourceaQuoteSummary
        'errorProviderValidator1
        '
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        Me.Name = "aQuoteSummaryFormUserControl"
        Me.Text = "aQuoteSummary"
        Me.AutoSize = True
        Me.AutoScroll = True
        AddHandler Me.Load, AddressOf Me.aQuoteSummaryFormUserControl_Load
        Me.layoutManagerformaQuoteSummary.ResumeLayout(False)
        Me.layoutManagerformaQuoteSummary.PerformLayout()
        CType(Me.bindingSourceaQuoteSummary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textQuoteSummaryAdministration, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textQuoteSummaryQualification, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textQuoteSummaryFacility, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textQuoteSummaryEquipment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textQuoteSummaryShopFabrication, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textQuoteSummarySiteFabrication, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textQuoteSummaryDemobilisation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textQuoteSummaryMaterial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textQuoteSummaryAdmin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textQuoteSummaryProfit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textQuoteSummaryContingency, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textQuoteSummaryInsurance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textJobID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsaQuoteSummaryDataSet1, System.ComponentModel.ISupportInitialize).EndInit()

        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
