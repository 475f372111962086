Namespace SmartParts
Partial Class aContactUserLnkFormUserControl
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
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
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aContactUserLnkFormUserControl))
        Dim editorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim editorButton4 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)
        Me.bindingSourceaContactUserLnk = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.bindingSourceaContactUserLnk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.layoutManagerformaContactUserLnk = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformaContactUserLnk.SuspendLayout()
        Me.layoutManagerformaContactUserLnk.AutoSize = True
        Me.layoutManagerformaContactUserLnk.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaContactUserLnk.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaContactUserLnk.AutoScroll = False
        Me.layoutManagerformaContactUserLnk.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaContactUserLnk.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaContactUserLnk.ColumnCount = 2
        Me.layoutManagerformaContactUserLnk.RowCount = 3
        Me.layoutManagerformaContactUserLnk.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaContactUserLnk.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaContactUserLnk.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaContactUserLnk.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaContactUserLnk.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.label1ContactID = New Infragistics.Win.Misc.UltraLabel
        Me.textContactID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1UserID = New Infragistics.Win.Misc.UltraLabel
        Me.textUserID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        CType(Me.textContactID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textUserID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dsaContactUserLnkDataSet1 = New ValtatiaGeneric.aContactUserLnkDataSet
        CType(Me.dsaContactUserLnkDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dsaContactUserLnkDataSet1
        '
        Me.dsaContactUserLnkDataSet1.DataSetName = "dsaContactUserLnk"
        Me.dsaContactUserLnkDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")
        '
        'bindingSourceaContactUserLnk
        '
        Me.bindingSourceaContactUserLnk.DataSource = Me.dsaContactUserLnkDataSet1
        Me.bindingSourceaContactUserLnk.DataMember = "aContactUserLnk"
        CType(Me.bindingSourceaContactUserLnk, System.ComponentModel.ISupportInitialize).BeginInit()


        '
        'label1ContactID
        '
        Me.label1ContactID.Location = New System.Drawing.Point(0, 0)
        Me.label1ContactID.Name = "label1ContactID"
        Me.label1ContactID.TabIndex = 1
        Me.label1ContactID.Tag = "labelContactID"
        Me.label1ContactID.Text = "Contact ID:"
        Me.label1ContactID.StyleSetName = "FieldUltraLabel"
        Me.label1ContactID.AutoSize = True
        Me.label1ContactID.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1ContactID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1ContactID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1ContactID.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaContactUserLnk.Controls.Add(Me.label1ContactID, 0, 0)
        Me.layoutManagerformaContactUserLnk.SetColumnSpan(Me.label1ContactID, 1)
        Me.layoutManagerformaContactUserLnk.SetRowSpan(Me.label1ContactID, 1)
        Me.label1ContactID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1ContactID.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1ContactID.Size = New System.Drawing.Size(86, 23)

        '
        'textContactID
        '
        Me.textContactID.Location = New System.Drawing.Point(0, 0)
        Me.textContactID.Name = "textContactID"
        Me.textContactID.Tag = "ContactID"
        Me.textContactID.TabIndex = 0
        Me.textContactID.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler Me.textContactID.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textContactID.ReadOnly = False
        Me.textContactID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textContactID.Enter, AddressOf Me.numericEditor_Enter
        Me.textContactID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaContactUserLnk, "ContactID"))
        Me.textContactID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textContactID.MaxValue = New Decimal(-1, -1, -1, False, 0)
        Me.textContactID.MinValue = New Decimal(-1, -1, -1, True, 0)
        Me.textContactID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        
        editorButton1.Key = "editorButtonxContactsContactID"
        editorButton1.Tag = "editorButtonxContactsContactID"
        editorButton1.Text = "..."
        Me.textContactID.ButtonsRight.Add(editorButton1)
        AddHandler Me.textContactID.EditorButtonClick, AddressOf Me.CallPromptxContactsContactID
        Me.layoutManagerformaContactUserLnk.Controls.Add(Me.textContactID, 1, 0)
        Me.layoutManagerformaContactUserLnk.SetColumnSpan(Me.textContactID, 1)
        Me.layoutManagerformaContactUserLnk.SetRowSpan(Me.textContactID, 1)
        Me.textContactID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textContactID.MinimumSize = New System.Drawing.Size(119, 22)
        Me.textContactID.Size = New System.Drawing.Size(119, 22)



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
        Me.layoutManagerformaContactUserLnk.Controls.Add(Me.label1UserID, 0, 1)
        Me.layoutManagerformaContactUserLnk.SetColumnSpan(Me.label1UserID, 1)
        Me.layoutManagerformaContactUserLnk.SetRowSpan(Me.label1UserID, 1)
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
        Me.textUserID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaContactUserLnk, "UserID"))
        Me.textUserID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textUserID.MaxValue = New Decimal(-1, -1, -1, False, 0)
        Me.textUserID.MinValue = New Decimal(-1, -1, -1, True, 0)
        Me.textUserID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        
        editorButton4.Key = "editorButtonxUsersUserID"
        editorButton4.Tag = "editorButtonxUsersUserID"
        editorButton4.Text = "..."
        Me.textUserID.ButtonsRight.Add(editorButton4)
        AddHandler Me.textUserID.EditorButtonClick, AddressOf Me.CallPromptxUsersUserID
        Me.layoutManagerformaContactUserLnk.Controls.Add(Me.textUserID, 1, 1)
        Me.layoutManagerformaContactUserLnk.SetColumnSpan(Me.textUserID, 1)
        Me.layoutManagerformaContactUserLnk.SetRowSpan(Me.textUserID, 1)
        Me.textUserID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textUserID.MinimumSize = New System.Drawing.Size(119, 22)
        Me.textUserID.Size = New System.Drawing.Size(119, 22)



        '
        'aContactUserLnkFormUserControl
        '
        Me.Controls.Add(Me.layoutManagerformaContactUserLnk)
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
        Me.errorProvider1.DataSource = Me.bindingSourceaContactUserLnk
        '
        'errorProviderValidator1
        '
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        '
        'aContactUserLnkFormUserControl
        '
        Me.Name = "aContactUserLnkFormUserControl"
        Me.Text = "aContactUserLnk"
        Me.AutoSize = True
        Me.AutoScroll = True
        AddHandler Me.Load, AddressOf Me.aContactUserLnkFormUserControl_Load
        Me.layoutManagerformaContactUserLnk.ResumeLayout(False)
        Me.layoutManagerformaContactUserLnk.PerformLayout()
        CType(Me.bindingSourceaContactUserLnk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textContactID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textUserID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsaContactUserLnkDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
    Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
    Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
    Private WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator
    Private bindingSourceaContactUserLnk As System.Windows.Forms.BindingSource
    Protected layoutManagerformaContactUserLnk As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents label1ContactID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textContactID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1UserID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textUserID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
End Class
End Namespace
