Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports System.ComponentModel

Namespace SmartParts
Partial Class xAttachmentFormUserControl
    Inherits System.Windows.Forms.UserControl

    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu

    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem


    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator

    Private bindingSourcexAttachment As System.Windows.Forms.BindingSource
    Protected layoutManagerformxAttachment As System.Windows.Forms.TableLayoutPanel
    
    Protected WithEvents label1ForeignID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textForeignID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1AttachmentFileName As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textAttachmentFileName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1AttachmentTypeID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textAttachmentTypeID As Infragistics.Win.UltraWinEditors.UltraNumericEditor

    Private dsxAttachmentDataSet1 As ValtatiaGeneric.xAttachmentDataSet

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer = Nothing

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container

        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(xAttachmentFormUserControl))
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)
        Me.bindingSourcexAttachment = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.bindingSourcexAttachment, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.layoutManagerformxAttachment = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformxAttachment.SuspendLayout()
        CType(Me.layoutManagerformxAttachment, System.Windows.Forms.Panel).AutoSize = True
        Me.layoutManagerformxAttachment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformxAttachment.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformxAttachment.AutoScroll = False
        Me.layoutManagerformxAttachment.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformxAttachment.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformxAttachment.ColumnCount = 2
        Me.layoutManagerformxAttachment.RowCount = 4
        Me.layoutManagerformxAttachment.ColumnStyles.Add(New ColumnStyle)
        Me.layoutManagerformxAttachment.ColumnStyles.Add(New ColumnStyle)
        Me.layoutManagerformxAttachment.RowStyles.Add(New RowStyle)
        Me.layoutManagerformxAttachment.RowStyles.Add(New RowStyle)
        Me.layoutManagerformxAttachment.RowStyles.Add(New RowStyle)
        Me.layoutManagerformxAttachment.RowStyles.Add(New RowStyle)
        Me.label1ForeignID = New Infragistics.Win.Misc.UltraLabel
        Me.textForeignID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1AttachmentFileName = New Infragistics.Win.Misc.UltraLabel
        Me.textAttachmentFileName = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1AttachmentTypeID = New Infragistics.Win.Misc.UltraLabel
        Me.textAttachmentTypeID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        CType(Me.textForeignID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textAttachmentFileName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textAttachmentTypeID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dsxAttachmentDataSet1 = New ValtatiaGeneric.xAttachmentDataSet()
        CType(Me.dsxAttachmentDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dsxAttachmentDataSet1
        '
        Me.dsxAttachmentDataSet1.DataSetName = "dsxAttachment"
        Me.dsxAttachmentDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")
        '
        'bindingSourcexAttachment
        '
        Me.bindingSourcexAttachment.DataSource = Me.dsxAttachmentDataSet1
        Me.bindingSourcexAttachment.DataMember = "xAttachment"
        CType(Me.bindingSourcexAttachment, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'label1ForeignID
        '
        Me.label1ForeignID.Location = New System.Drawing.Point(0, 0)
        Me.label1ForeignID.Name = "label1ForeignID"
        Me.label1ForeignID.TabIndex = 1
        Me.label1ForeignID.Tag = "labelForeignID"
        Me.label1ForeignID.Text = ":"
        Me.label1ForeignID.StyleSetName = "FieldUltraLabel"
        Me.label1ForeignID.AutoSize = True
        Me.label1ForeignID.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1ForeignID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1ForeignID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1ForeignID.BackColor = System.Drawing.Color.Transparent
        ' Add control to the layout
        Me.layoutManagerformxAttachment.Controls.Add(Me.label1ForeignID, 0, 0)
        Me.layoutManagerformxAttachment.SetColumnSpan(Me.label1ForeignID, 1)
        Me.layoutManagerformxAttachment.SetRowSpan(Me.label1ForeignID, 1)
        Me.label1ForeignID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1ForeignID.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1ForeignID.Size = New System.Drawing.Size(19, 23)
        '
        'textForeignID
        '
        Me.textForeignID.Location = New System.Drawing.Point(0, 0)
        Me.textForeignID.Name = "textForeignID"
        Me.textForeignID.Tag = "ForeignID"
        Me.textForeignID.TabIndex = 0
        Me.textForeignID.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textForeignID.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textForeignID.ReadOnly = False
        Me.textForeignID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textForeignID.Enter, AddressOf Me.numericEditor_Enter
        Me.textForeignID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourcexAttachment, "ForeignID"))
        Me.textForeignID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.textForeignID.MaskInput = "{LOC}-nnnn"
        ' Add control to the layout
        Me.layoutManagerformxAttachment.Controls.Add(Me.textForeignID, 1, 0)
        Me.layoutManagerformxAttachment.SetColumnSpan(Me.textForeignID, 1)
        Me.layoutManagerformxAttachment.SetRowSpan(Me.textForeignID, 1)
        Me.textForeignID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textForeignID.MinimumSize = New System.Drawing.Size(45, 22)
        Me.textForeignID.Size = New System.Drawing.Size(45, 22)
        '
        'label1AttachmentFileName
        '
        Me.label1AttachmentFileName.Location = New System.Drawing.Point(0, 0)
        Me.label1AttachmentFileName.Name = "label1AttachmentFileName"
        Me.label1AttachmentFileName.TabIndex = 1
        Me.label1AttachmentFileName.Tag = "labelAttachmentFileName"
        Me.label1AttachmentFileName.Text = "Attachment File Name:"
        Me.label1AttachmentFileName.StyleSetName = "FieldUltraLabel"
        Me.label1AttachmentFileName.AutoSize = True
        Me.label1AttachmentFileName.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1AttachmentFileName.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1AttachmentFileName.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1AttachmentFileName.BackColor = System.Drawing.Color.Transparent
        ' Add control to the layout
        Me.layoutManagerformxAttachment.Controls.Add(Me.label1AttachmentFileName, 0, 1)
        Me.layoutManagerformxAttachment.SetColumnSpan(Me.label1AttachmentFileName, 1)
        Me.layoutManagerformxAttachment.SetRowSpan(Me.label1AttachmentFileName, 1)
        Me.label1AttachmentFileName.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1AttachmentFileName.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1AttachmentFileName.Size = New System.Drawing.Size(157, 23)
        '
        'textAttachmentFileName
        '
        Me.textAttachmentFileName.Location = New System.Drawing.Point(0, 0)
        Me.textAttachmentFileName.Name = "textAttachmentFileName"
        Me.textAttachmentFileName.Tag = "AttachmentFileName"
        Me.textAttachmentFileName.TabIndex = 0
        Me.textAttachmentFileName.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textAttachmentFileName.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textAttachmentFileName.ReadOnly = False
        Me.textAttachmentFileName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourcexAttachment, "AttachmentFileName"))
        Me.textAttachmentFileName.Multiline = True
        Me.textAttachmentFileName.MaxLength = 250
        ' Add control to the layout
        Me.layoutManagerformxAttachment.Controls.Add(Me.textAttachmentFileName, 1, 1)
        Me.layoutManagerformxAttachment.SetColumnSpan(Me.textAttachmentFileName, 1)
        Me.layoutManagerformxAttachment.SetRowSpan(Me.textAttachmentFileName, 1)
        Me.textAttachmentFileName.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textAttachmentFileName.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textAttachmentFileName.Size = New System.Drawing.Size(576, 66)
        Me.textAttachmentFileName.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1AttachmentTypeID
        '
        Me.label1AttachmentTypeID.Location = New System.Drawing.Point(0, 0)
        Me.label1AttachmentTypeID.Name = "label1AttachmentTypeID"
        Me.label1AttachmentTypeID.TabIndex = 1
        Me.label1AttachmentTypeID.Tag = "labelAttachmentTypeID"
        Me.label1AttachmentTypeID.Text = "Attachment Type ID:"
        Me.label1AttachmentTypeID.StyleSetName = "FieldUltraLabel"
        Me.label1AttachmentTypeID.AutoSize = True
        Me.label1AttachmentTypeID.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1AttachmentTypeID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1AttachmentTypeID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1AttachmentTypeID.BackColor = System.Drawing.Color.Transparent
        ' Add control to the layout
        Me.layoutManagerformxAttachment.Controls.Add(Me.label1AttachmentTypeID, 0, 2)
        Me.layoutManagerformxAttachment.SetColumnSpan(Me.label1AttachmentTypeID, 1)
        Me.layoutManagerformxAttachment.SetRowSpan(Me.label1AttachmentTypeID, 1)
        Me.label1AttachmentTypeID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1AttachmentTypeID.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1AttachmentTypeID.Size = New System.Drawing.Size(144, 23)
        '
        'textAttachmentTypeID
        '
        Me.textAttachmentTypeID.Location = New System.Drawing.Point(0, 0)
        Me.textAttachmentTypeID.Name = "textAttachmentTypeID"
        Me.textAttachmentTypeID.Tag = "AttachmentTypeID"
        Me.textAttachmentTypeID.TabIndex = 0
        Me.textAttachmentTypeID.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textAttachmentTypeID.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textAttachmentTypeID.ReadOnly = False
        Me.textAttachmentTypeID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textAttachmentTypeID.Enter, AddressOf Me.numericEditor_Enter
        Me.textAttachmentTypeID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourcexAttachment, "AttachmentTypeID"))
        Me.textAttachmentTypeID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textAttachmentTypeID.MaxValue = (New Decimal(New Integer() {-1, -1, -1, 0}))
        Me.textAttachmentTypeID.MinValue = (New Decimal(New Integer() {-1, -1, -1, -2147483648}))
        Me.textAttachmentTypeID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Dim xAttachmentTypeAttachmentTypeIDEditorButton0 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        xAttachmentTypeAttachmentTypeIDEditorButton0.Key = "editorButtonxAttachmentTypeAttachmentTypeID"
        xAttachmentTypeAttachmentTypeIDEditorButton0.Tag = "editorButtonxAttachmentTypeAttachmentTypeID"
        xAttachmentTypeAttachmentTypeIDEditorButton0.Text = "..."
        Me.textAttachmentTypeID.ButtonsRight.Add(xAttachmentTypeAttachmentTypeIDEditorButton0)
        AddHandler Me.textAttachmentTypeID.EditorButtonClick, AddressOf Me.CallPromptxAttachmentTypeAttachmentTypeID
        ' Add control to the layout
        Me.layoutManagerformxAttachment.Controls.Add(Me.textAttachmentTypeID, 1, 2)
        Me.layoutManagerformxAttachment.SetColumnSpan(Me.textAttachmentTypeID, 1)
        Me.layoutManagerformxAttachment.SetRowSpan(Me.textAttachmentTypeID, 1)
        Me.textAttachmentTypeID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textAttachmentTypeID.MinimumSize = New System.Drawing.Size(119, 22)
        Me.textAttachmentTypeID.Size = New System.Drawing.Size(119, 22)
        '
        'xAttachmentFormUserControl
        '
        Me.Controls.Add(Me.layoutManagerformxAttachment)

        '
        'contextMenu1
        '
        '
        'SetNullItem
        '
        Me.SetNullItem.Index = 0
        Me.SetNullItem.Text = "Set Null"
        AddHandler Me.SetNullItem.Click, AddressOf Me.SetNullItem_Click
        AddHandler Me.contextMenu1.Popup, AddressOf Me.contextMenu1_Popup
        Me.contextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.SetNullItem})
        '
        'errorProvider1
        '
        Me.errorProvider1.DataSource = Me.bindingSourcexAttachment
        '
        'errorProviderValidator1
        '
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        '
        'xAttachmentFormUserControl
        '
        Me.Name = "xAttachmentFormUserControl"
        Me.Text = "xAttachment"
        Me.AutoSize = True
        Me.AutoScroll = True
        ' se agrego un handler para precargar los informacion posterior de 
        ' enviar a la base de datos
        AddHandler Me.Load, AddressOf xAttachmentFormUserControl_Load
        Me.layoutManagerformxAttachment.ResumeLayout(False)
        Me.layoutManagerformxAttachment.PerformLayout()
        CType(Me.bindingSourcexAttachment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textForeignID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textAttachmentFileName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textAttachmentTypeID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsxAttachmentDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
