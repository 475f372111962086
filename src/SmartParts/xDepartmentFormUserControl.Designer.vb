Namespace SmartParts
    Partial Class xDepartmentFormUserControl

#Region " Windows Form Designer generated code "

        'UserControl overrides dispose to clean up the component list.
        ' ReSharper disable TooManyArguments
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub 'Dispose
        ' ReSharper restore TooManyArguments

        Private components As System.ComponentModel.IContainer = Nothing

        ' ReSharper disable TooManyArguments
        ' ReSharper disable RedundantCast
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container()
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(xDepartmentFormUserControl))
            Me.contextMenu1 = New System.Windows.Forms.ContextMenu
            Me.SetNullItem = New System.Windows.Forms.MenuItem
            Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
            Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
            Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)
            Me.bindingSourcexDepartment = New System.Windows.Forms.BindingSource(Me.components)
            CType(Me.bindingSourcexDepartment, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.layoutManagerformxDepartment = New System.Windows.Forms.TableLayoutPanel
            Me.layoutManagerformxDepartment.SuspendLayout()
            CType(Me.layoutManagerformxDepartment, System.Windows.Forms.Panel).AutoSize = True
            Me.layoutManagerformxDepartment.Dock = System.Windows.Forms.DockStyle.Fill
            Me.layoutManagerformxDepartment.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
            Me.layoutManagerformxDepartment.AutoScroll = False
            Me.layoutManagerformxDepartment.Location = CType(New System.Drawing.Point(0, 0), System.Drawing.Point)
            Me.layoutManagerformxDepartment.Size = CType(New System.Drawing.Size(0, 0), System.Drawing.Size)
            Me.layoutManagerformxDepartment.ColumnCount = 2
            Me.layoutManagerformxDepartment.RowCount = 4
            Me.layoutManagerformxDepartment.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
            Me.layoutManagerformxDepartment.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
            Me.layoutManagerformxDepartment.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformxDepartment.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformxDepartment.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformxDepartment.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.label1DepartmentCode = New Infragistics.Win.Misc.UltraLabel
            Me.textDepartmentCode = New Infragistics.Win.UltraWinEditors.UltraTextEditor
            Me.label1DepartmentName = New Infragistics.Win.Misc.UltraLabel
            Me.textDepartmentName = New Infragistics.Win.UltraWinEditors.UltraTextEditor
            Me.label1DepartmentIsActive = New Infragistics.Win.Misc.UltraLabel
            Me.checkDepartmentIsActive = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
            CType(Me.textDepartmentCode, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textDepartmentName, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.dsxDepartmentDataSet1 = New ValtatiaGeneric.xDepartmentDataSet
            CType(Me.dsxDepartmentDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'dsxDepartmentDataSet1
            '
            Me.dsxDepartmentDataSet1.DataSetName = "dsxDepartment"
            Me.dsxDepartmentDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")
            '
            'bindingSourcexDepartment
            '
            Me.bindingSourcexDepartment.DataSource = Me.dsxDepartmentDataSet1
            Me.bindingSourcexDepartment.DataMember = "xDepartment"
            CType(Me.bindingSourcexDepartment, System.ComponentModel.ISupportInitialize).BeginInit()
            '
            'label1DepartmentCode
            '
            Me.label1DepartmentCode.Location = CType(New System.Drawing.Point(0, 0), System.Drawing.Point)
            Me.label1DepartmentCode.Name = "label1DepartmentCode"
            Me.label1DepartmentCode.TabIndex = 1
            Me.label1DepartmentCode.Tag = "labelDepartmentCode"
            Me.label1DepartmentCode.Text = "Department Code:"
            Me.label1DepartmentCode.StyleSetName = "FieldUltraLabel"
            CType(Me.label1DepartmentCode, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
            Me.label1DepartmentCode.Anchor = System.Windows.Forms.AnchorStyles.Left
            Me.label1DepartmentCode.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1DepartmentCode.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1DepartmentCode.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformxDepartment.Controls.Add(Me.label1DepartmentCode, 0, 0)
            Me.layoutManagerformxDepartment.SetColumnSpan(Me.label1DepartmentCode, 1)
            Me.layoutManagerformxDepartment.SetRowSpan(Me.label1DepartmentCode, 1)
            Me.label1DepartmentCode.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1DepartmentCode.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1DepartmentCode.Size = New System.Drawing.Size(128, 23)
            '
            'textDepartmentCode
            '
            Me.textDepartmentCode.Location = CType(New System.Drawing.Point(0, 0), System.Drawing.Point)
            Me.textDepartmentCode.Name = "textDepartmentCode"
            Me.textDepartmentCode.Tag = "DepartmentCode"
            Me.textDepartmentCode.TabIndex = 0
            Me.textDepartmentCode.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.textDepartmentCode.MouseEnter, AddressOf Me.mouseEnter_Text
            Me.textDepartmentCode.ReadOnly = False
            Me.textDepartmentCode.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourcexDepartment, "DepartmentCode"))
            Me.textDepartmentCode.MaxLength = 50
            Me.layoutManagerformxDepartment.Controls.Add(Me.textDepartmentCode, 1, 0)
            Me.layoutManagerformxDepartment.SetColumnSpan(Me.textDepartmentCode, 1)
            Me.layoutManagerformxDepartment.SetRowSpan(Me.textDepartmentCode, 1)
            Me.textDepartmentCode.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textDepartmentCode.MinimumSize = New System.Drawing.Size(366, 22)
            Me.textDepartmentCode.Size = New System.Drawing.Size(366, 22)
            '
            'label1DepartmentName
            '
            Me.label1DepartmentName.Location = CType(New System.Drawing.Point(0, 0), System.Drawing.Point)
            Me.label1DepartmentName.Name = "label1DepartmentName"
            Me.label1DepartmentName.TabIndex = 1
            Me.label1DepartmentName.Tag = "labelDepartmentName"
            Me.label1DepartmentName.Text = "Department Name:"
            Me.label1DepartmentName.StyleSetName = "FieldUltraLabel"
            CType(Me.label1DepartmentName, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
            Me.label1DepartmentName.Anchor = System.Windows.Forms.AnchorStyles.Left
            Me.label1DepartmentName.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1DepartmentName.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1DepartmentName.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformxDepartment.Controls.Add(Me.label1DepartmentName, 0, 1)
            Me.layoutManagerformxDepartment.SetColumnSpan(Me.label1DepartmentName, 1)
            Me.layoutManagerformxDepartment.SetRowSpan(Me.label1DepartmentName, 1)
            Me.label1DepartmentName.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1DepartmentName.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1DepartmentName.Size = New System.Drawing.Size(133, 23)
            '
            'textDepartmentName
            '
            Me.textDepartmentName.Location = CType(New System.Drawing.Point(0, 0), System.Drawing.Point)
            Me.textDepartmentName.Name = "textDepartmentName"
            Me.textDepartmentName.Tag = "DepartmentName"
            Me.textDepartmentName.TabIndex = 0
            Me.textDepartmentName.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.textDepartmentName.MouseEnter, AddressOf Me.mouseEnter_Text
            Me.textDepartmentName.ReadOnly = False
            Me.textDepartmentName.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourcexDepartment, "DepartmentName"))
            Me.textDepartmentName.MaxLength = 50
            Me.layoutManagerformxDepartment.Controls.Add(Me.textDepartmentName, 1, 1)
            Me.layoutManagerformxDepartment.SetColumnSpan(Me.textDepartmentName, 1)
            Me.layoutManagerformxDepartment.SetRowSpan(Me.textDepartmentName, 1)
            Me.textDepartmentName.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textDepartmentName.MinimumSize = New System.Drawing.Size(366, 22)
            Me.textDepartmentName.Size = New System.Drawing.Size(366, 22)
            '
            'label1DepartmentIsActive
            '
            Me.label1DepartmentIsActive.Location = CType(New System.Drawing.Point(0, 0), System.Drawing.Point)
            Me.label1DepartmentIsActive.Name = "label1DepartmentIsActive"
            Me.label1DepartmentIsActive.TabIndex = 1
            Me.label1DepartmentIsActive.Tag = "labelDepartmentIsActive"
            Me.label1DepartmentIsActive.Text = "Department Is Active:"
            Me.label1DepartmentIsActive.StyleSetName = "FieldUltraLabel"
            CType(Me.label1DepartmentIsActive, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
            Me.label1DepartmentIsActive.Anchor = System.Windows.Forms.AnchorStyles.Left
            Me.label1DepartmentIsActive.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1DepartmentIsActive.Appearance.ForeColor = System.Drawing.Color.Black
            Me.label1DepartmentIsActive.BackColor = System.Drawing.Color.Transparent
            Me.layoutManagerformxDepartment.Controls.Add(Me.label1DepartmentIsActive, 0, 2)
            Me.layoutManagerformxDepartment.SetColumnSpan(Me.label1DepartmentIsActive, 1)
            Me.layoutManagerformxDepartment.SetRowSpan(Me.label1DepartmentIsActive, 1)
            Me.label1DepartmentIsActive.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1DepartmentIsActive.MinimumSize = New System.Drawing.Size(0, 0)
            Me.label1DepartmentIsActive.Size = New System.Drawing.Size(151, 23)
            '
            'checkDepartmentIsActive
            '
            Me.checkDepartmentIsActive.Location = CType(New System.Drawing.Point(0, 0), System.Drawing.Point)
            Me.checkDepartmentIsActive.Name = "checkDepartmentIsActive"
            Me.checkDepartmentIsActive.Tag = "DepartmentIsActive"
            Me.checkDepartmentIsActive.TabIndex = 0
            Me.checkDepartmentIsActive.Anchor = System.Windows.Forms.AnchorStyles.Left
            AddHandler Me.checkDepartmentIsActive.MouseEnter, AddressOf Me.mouseEnter_Text
            Me.checkDepartmentIsActive.Enabled = True
            Me.layoutManagerformxDepartment.Controls.Add(Me.checkDepartmentIsActive, 1, 2)
            Me.layoutManagerformxDepartment.SetColumnSpan(Me.checkDepartmentIsActive, 1)
            Me.layoutManagerformxDepartment.SetRowSpan(Me.checkDepartmentIsActive, 1)
            Me.checkDepartmentIsActive.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.checkDepartmentIsActive.MinimumSize = New System.Drawing.Size(13, 13)
            Me.checkDepartmentIsActive.Size = New System.Drawing.Size(13, 13)

            Me.Controls.Add(Me.layoutManagerformxDepartment)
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
            'errorProviderValidator1
            '
            Me.errorProvider1.DataSource = Me.bindingSourcexDepartment
            Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
            '
            'xDepartmentFormUserControl
            '
            Me.Name = "xDepartmentFormUserControl"
            Me.Text = "xDepartment"
            Me.AutoSize = True
            Me.AutoScroll = True
            AddHandler Me.Load, AddressOf Me.xDepartmentFormUserControl_Load
            Me.layoutManagerformxDepartment.ResumeLayout(False)
            Me.layoutManagerformxDepartment.PerformLayout()
            CType(Me.bindingSourcexDepartment, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textDepartmentCode, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textDepartmentName, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.dsxDepartmentDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub

        ' ReSharper restore RedundantCast
        ' ReSharper restore TooManyArguments

        Private WithEvents contextMenu1 As System.Windows.Forms.ContextMenu
        Private WithEvents SetNullItem As System.Windows.Forms.MenuItem
        Private WithEvents toolTip1 As System.Windows.Forms.ToolTip
        Private WithEvents errorProvider1 As System.Windows.Forms.ErrorProvider
        Private WithEvents errorProviderValidator1 As Deklarit.Win.ErrorProviderValidator

        Private bindingSourcexDepartment As System.Windows.Forms.BindingSource

#End Region

#Region "Auto generated Controls_Declaration"

        Protected layoutManagerformxDepartment As System.Windows.Forms.TableLayoutPanel
        Protected WithEvents label1DepartmentCode As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textDepartmentCode As Infragistics.Win.UltraWinEditors.UltraTextEditor

        Protected WithEvents label1DepartmentName As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textDepartmentName As Infragistics.Win.UltraWinEditors.UltraTextEditor

        Protected WithEvents label1DepartmentIsActive As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents checkDepartmentIsActive As Infragistics.Win.UltraWinEditors.UltraCheckEditor

#End Region

    End Class
End Namespace
