Imports Deklarit.Resources
Imports Deklarit.Practices.CompositeUI
Imports deklarit.Practices.composite.win
Namespace SmartParts
Partial Class xErrorLoggingFormUserControl
    Inherits System.Windows.Forms.UserControl

    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator

    Dim bindingSourcexErrorLogging As BindingSource
    Protected layoutManagerformxErrorLogging As TableLayoutPanel
    Protected WithEvents label1LogDescription As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textLogDescription As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1LogDate As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents datePickerLogDate As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Protected WithEvents label1UserID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textUserID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Clean up any resources being used.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim editorButtonxUsersUserID As Infragistics.Win.UltraWinEditors.EditorButton
        Dim rm As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(xErrorLoggingFormUserControl))
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)
        Me.bindingSourcexErrorLogging = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.bindingSourcexErrorLogging, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.layoutManagerformxErrorLogging = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformxErrorLogging.SuspendLayout()
        Me.layoutManagerformxErrorLogging.AutoSize = True
        Me.layoutManagerformxErrorLogging.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformxErrorLogging.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformxErrorLogging.AutoScroll = False
        Me.layoutManagerformxErrorLogging.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformxErrorLogging.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformxErrorLogging.ColumnCount = 2
        Me.layoutManagerformxErrorLogging.RowCount = 4
        Me.layoutManagerformxErrorLogging.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformxErrorLogging.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformxErrorLogging.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformxErrorLogging.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformxErrorLogging.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformxErrorLogging.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.label1LogDescription = New Infragistics.Win.Misc.UltraLabel
        Me.textLogDescription = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1LogDate = New Infragistics.Win.Misc.UltraLabel
        Me.datePickerLogDate = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.label1UserID = New Infragistics.Win.Misc.UltraLabel
        Me.textUserID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        CType(Me.textLogDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textUserID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dsxErrorLoggingDataSet1 = New ValtatiaGeneric.xErrorLoggingDataSet
        CType(Me.dsxErrorLoggingDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dsxErrorLoggingDataSet1
        '
        Me.dsxErrorLoggingDataSet1.DataSetName = "dsxErrorLogging"
        Me.dsxErrorLoggingDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")
        '
        'bindingSourcexErrorLogging
        '
        Me.bindingSourcexErrorLogging.DataSource = Me.dsxErrorLoggingDataSet1
        Me.bindingSourcexErrorLogging.DataMember = "xErrorLogging"
        CType(Me.bindingSourcexErrorLogging, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'label1LogDescription
        '
        Me.label1LogDescription.Location = New System.Drawing.Point(0, 0)
        Me.label1LogDescription.Name = "label1LogDescription"
        Me.label1LogDescription.TabIndex = 1
        Me.label1LogDescription.Tag = "labelLogDescription"
        Me.label1LogDescription.Text = "Log Description:"
        Me.label1LogDescription.StyleSetName = "FieldUltraLabel"
        Me.label1LogDescription.AutoSize = True
        Me.label1LogDescription.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1LogDescription.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1LogDescription.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1LogDescription.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformxErrorLogging.Controls.Add(Me.label1LogDescription, 0, 0)
        Me.layoutManagerformxErrorLogging.SetColumnSpan(Me.label1LogDescription, 1)
        Me.layoutManagerformxErrorLogging.SetRowSpan(Me.label1LogDescription, 1)
        Me.label1LogDescription.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1LogDescription.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1LogDescription.Size = New System.Drawing.Size(116, 23)
        '
        'textLogDescription
        '
        Me.textLogDescription.Location = New System.Drawing.Point(0, 0)
        Me.textLogDescription.Name = "textLogDescription"
        Me.textLogDescription.Tag = "LogDescription"
        Me.textLogDescription.TabIndex = 0
        Me.textLogDescription.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textLogDescription.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textLogDescription.ReadOnly = False
        Me.textLogDescription.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textLogDescription.Enter, AddressOf Me.numericEditor_Enter
        Me.textLogDescription.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourcexErrorLogging, "LogDescription"))
        Me.textLogDescription.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.textLogDescription.MaskInput = "{LOC}-nnnnn"
        Me.layoutManagerformxErrorLogging.Controls.Add(Me.textLogDescription, 1, 0)
        Me.layoutManagerformxErrorLogging.SetColumnSpan(Me.textLogDescription, 1)
        Me.layoutManagerformxErrorLogging.SetRowSpan(Me.textLogDescription, 1)
        Me.textLogDescription.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textLogDescription.MinimumSize = New System.Drawing.Size(51, 22)
        Me.textLogDescription.Size = New System.Drawing.Size(51, 22)
        '
        'label1LogDate
        '
        Me.label1LogDate.Location = New System.Drawing.Point(0, 0)
        Me.label1LogDate.Name = "label1LogDate"
        Me.label1LogDate.TabIndex = 1
        Me.label1LogDate.Tag = "labelLogDate"
        Me.label1LogDate.Text = "Log Date:"
        Me.label1LogDate.StyleSetName = "FieldUltraLabel"
        Me.label1LogDate.AutoSize = True
        Me.label1LogDate.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1LogDate.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1LogDate.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1LogDate.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformxErrorLogging.Controls.Add(Me.label1LogDate, 0, 1)
        Me.layoutManagerformxErrorLogging.SetColumnSpan(Me.label1LogDate, 1)
        Me.layoutManagerformxErrorLogging.SetRowSpan(Me.label1LogDate, 1)
        Me.label1LogDate.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1LogDate.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1LogDate.Size = New System.Drawing.Size(74, 23)
        '
        'datePickerLogDate
        '
        Me.datePickerLogDate.Location = New System.Drawing.Point(0, 0)
        Me.datePickerLogDate.Name = "datePickerLogDate"
        Me.datePickerLogDate.Tag = "LogDate"
        Me.datePickerLogDate.TabIndex = 0
        Me.datePickerLogDate.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.datePickerLogDate.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.datePickerLogDate.Enabled = True
        Me.layoutManagerformxErrorLogging.Controls.Add(Me.datePickerLogDate, 1, 1)
        Me.layoutManagerformxErrorLogging.SetColumnSpan(Me.datePickerLogDate, 1)
        Me.layoutManagerformxErrorLogging.SetRowSpan(Me.datePickerLogDate, 1)
        Me.datePickerLogDate.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.datePickerLogDate.MinimumSize = New System.Drawing.Size(100, 22)
        Me.datePickerLogDate.Size = New System.Drawing.Size(100, 22)
        '
        'label1UserID
        '
        Me.label1UserID.Location = New System.Drawing.Point(0, 0)
        Me.label1UserID.Name = "label1UserID"
        Me.label1UserID.TabIndex = 1
        Me.label1UserID.Tag = "labelUserID"
        Me.label1UserID.Text = "User ID:"
        Me.label1UserID.StyleSetName = "FieldUltraLabel"
        Me.label1UserID.AutoSize = True
        Me.label1UserID.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1UserID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1UserID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1UserID.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformxErrorLogging.Controls.Add(Me.label1UserID, 0, 2)
        Me.layoutManagerformxErrorLogging.SetColumnSpan(Me.label1UserID, 1)
        Me.layoutManagerformxErrorLogging.SetRowSpan(Me.label1UserID, 1)
        Me.label1UserID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1UserID.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1UserID.Size = New System.Drawing.Size(66, 23)
        '
        'textUserID
        '
        Me.textUserID.Location = New System.Drawing.Point(0, 0)
        Me.textUserID.Name = "textUserID"
        Me.textUserID.Tag = "UserID"
        Me.textUserID.TabIndex = 0
        Me.textUserID.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textUserID.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textUserID.ReadOnly = False
        Me.textUserID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textUserID.Enter, AddressOf Me.numericEditor_Enter
        Me.textUserID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourcexErrorLogging, "UserID"))
        Me.textUserID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textUserID.MaxValue = Decimal.MaxValue
        Me.textUserID.MinValue = Decimal.MinValue
        Me.textUserID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        editorButtonxUsersUserID = New Infragistics.Win.UltraWinEditors.EditorButton
        editorButtonxUsersUserID.Key = "editorButtonxUsersUserID"
        editorButtonxUsersUserID.Tag = "editorButtonxUsersUserID"
        editorButtonxUsersUserID.Text = "..."
        Me.textUserID.ButtonsRight.Add(editorButtonxUsersUserID)
        AddHandler Me.textUserID.EditorButtonClick, AddressOf Me.CallPromptxUsersUserID
        Me.layoutManagerformxErrorLogging.Controls.Add(Me.textUserID, 1, 2)
        Me.layoutManagerformxErrorLogging.SetColumnSpan(Me.textUserID, 1)
        Me.layoutManagerformxErrorLogging.SetRowSpan(Me.textUserID, 1)
        Me.textUserID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textUserID.MinimumSize = New System.Drawing.Size(119, 22)
        Me.textUserID.Size = New System.Drawing.Size(119, 22)
        '
        'xErrorLoggingFormUserControl
        '
        Me.Controls.Add(Me.layoutManagerformxErrorLogging)
        Me.SetNullItem.Index = 0
        Me.SetNullItem.Text = "Set Null"
        AddHandler Me.SetNullItem.Click, AddressOf Me.SetNullItem_Click
        AddHandler Me.contextMenu1.Popup, AddressOf Me.contextMenu1_Popup
        Me.contextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.SetNullItem})
        Me.errorProvider1.DataSource = Me.bindingSourcexErrorLogging
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        Me.Name = "xErrorLoggingFormUserControl"
        Me.Text = "xErrorLogging"
        Me.AutoSize = True
        Me.AutoScroll = True
        AddHandler Me.Load, AddressOf Me.xErrorLoggingFormUserControl_Load
        Me.layoutManagerformxErrorLogging.ResumeLayout(False)
        Me.layoutManagerformxErrorLogging.PerformLayout()
        CType(Me.bindingSourcexErrorLogging, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textLogDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textUserID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsxErrorLoggingDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
