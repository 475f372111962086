Namespace SmartParts
Partial Public Class aJobSectionsFormUserControl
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

    Private bindingSourceaJobSections As System.Windows.Forms.BindingSource


    'Our layout manager
    Protected layoutManagerformaJobSections As System.Windows.Forms.TableLayoutPanel

    'User Controls
    Protected WithEvents label1JobID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textJobID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1JobSectionDescription As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textJobSectionDescription As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1JobSectionSelect As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents checkJobSectionSelect As Infragistics.Win.UltraWinEditors.UltraCheckEditor

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(aJobSectionsFormUserControl))
        Me.contextMenu1 = New System.Windows.Forms.ContextMenu
        Me.SetNullItem = New System.Windows.Forms.MenuItem
        Me.toolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.errorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.errorProviderValidator1 = New Deklarit.Win.ErrorProviderValidator(Me.components)
        Me.bindingSourceaJobSections = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.bindingSourceaJobSections, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.layoutManagerformaJobSections = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformaJobSections.SuspendLayout()
        Me.layoutManagerformaJobSections.AutoSize = True
        Me.layoutManagerformaJobSections.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaJobSections.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaJobSections.AutoScroll = False
        Me.layoutManagerformaJobSections.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaJobSections.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaJobSections.ColumnCount = 2
        Me.layoutManagerformaJobSections.RowCount = 4
        Me.layoutManagerformaJobSections.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaJobSections.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaJobSections.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaJobSections.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaJobSections.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaJobSections.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.label1JobID = New Infragistics.Win.Misc.UltraLabel
        Me.textJobID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1JobSectionDescription = New Infragistics.Win.Misc.UltraLabel
        Me.textJobSectionDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1JobSectionSelect = New Infragistics.Win.Misc.UltraLabel
        Me.checkJobSectionSelect = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        CType(Me.textJobID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textJobSectionDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dsaJobSectionsDataSet1 = New ValtatiaGeneric.aJobSectionsDataSet
        CType(Me.dsaJobSectionsDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dsaJobSectionsDataSet1
        '
        Me.dsaJobSectionsDataSet1.DataSetName = "dsaJobSections"
        Me.dsaJobSectionsDataSet1.Locale = New System.Globalization.CultureInfo("en-AU")
        '
        'bindingSourceaJobSections
        '
        Me.bindingSourceaJobSections.DataSource = Me.dsaJobSectionsDataSet1
        Me.bindingSourceaJobSections.DataMember = "aJobSections"
        CType(Me.bindingSourceaJobSections, System.ComponentModel.ISupportInitialize).BeginInit()

        '
        ' label1JobID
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
        Me.layoutManagerformaJobSections.Controls.Add(Me.label1JobID, 0, 0)
        Me.layoutManagerformaJobSections.SetColumnSpan(Me.label1JobID, 1)
        Me.layoutManagerformaJobSections.SetRowSpan(Me.label1JobID, 1)
        Me.label1JobID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1JobID.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1JobID.Size = New System.Drawing.Size(60, 23)
        '
        ' textJobID
        '
        Me.textJobID.Location = New System.Drawing.Point(0, 0)
        Me.textJobID.Name = "textJobID"
        Me.textJobID.Tag = "JobID"
        Me.textJobID.TabIndex = 0
        Me.textJobID.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler textJobID.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textJobID.ReadOnly = False
        Me.textJobID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler textJobID.Enter, AddressOf Me.numericEditor_Enter
        Me.textJobID.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.bindingSourceaJobSections, "JobID"))
        Me.textJobID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.textJobID.MaxValue = Decimal.MaxValue
        Me.textJobID.MinValue = Decimal.MinValue
        Me.textJobID.MaskInput = "{LOC}-nnnnnnnnnnnn"

        Dim editNewButtonJobID As New Infragistics.Win.UltraWinEditors.EditorButton
        editNewButtonJobID.Key = "editorButtonaJobsJobID"
        editNewButtonJobID.Tag = "editorButtonaJobsJobID"
        editNewButtonJobID.Text = "..."
        Me.textJobID.ButtonsRight.Add(editNewButtonJobID)
        AddHandler Me.textJobID.EditorButtonClick, AddressOf Me.CallPromptaJobsJobID
        Me.layoutManagerformaJobSections.Controls.Add(Me.textJobID, 1, 0)
        Me.layoutManagerformaJobSections.SetColumnSpan(Me.textJobID, 1)
        Me.layoutManagerformaJobSections.SetRowSpan(Me.textJobID, 1)
        Me.textJobID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textJobID.MinimumSize = New System.Drawing.Size(119, 22)
        Me.textJobID.Size = New System.Drawing.Size(119, 22)
        '
        ' label1JobSectionDescription
        '
        Me.label1JobSectionDescription.Location = New System.Drawing.Point(0, 0)
        Me.label1JobSectionDescription.Name = "label1JobSectionDescription"
        Me.label1JobSectionDescription.TabIndex = 1
        Me.label1JobSectionDescription.Tag = "labelJobSectionDescription"
        Me.label1JobSectionDescription.Text = "Job Section Description:"
        Me.label1JobSectionDescription.StyleSetName = "FieldUltraLabel"
        Me.label1JobSectionDescription.AutoSize = True
        Me.label1JobSectionDescription.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1JobSectionDescription.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1JobSectionDescription.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1JobSectionDescription.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaJobSections.Controls.Add(Me.label1JobSectionDescription, 0, 1)
        Me.layoutManagerformaJobSections.SetColumnSpan(Me.label1JobSectionDescription, 1)
        Me.layoutManagerformaJobSections.SetRowSpan(Me.label1JobSectionDescription, 1)
        Me.label1JobSectionDescription.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1JobSectionDescription.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1JobSectionDescription.Size = New System.Drawing.Size(165, 23)
        '
        ' textJobSectionDescription
        '
        Me.textJobSectionDescription.Location = New System.Drawing.Point(0, 0)
        Me.textJobSectionDescription.Name = "textJobSectionDescription"
        Me.textJobSectionDescription.Tag = "JobSectionDescription"
        Me.textJobSectionDescription.TabIndex = 0
        Me.textJobSectionDescription.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler textJobSectionDescription.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.textJobSectionDescription.ReadOnly = False
        Me.textJobSectionDescription.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.bindingSourceaJobSections, "JobSectionDescription"))
        Me.textJobSectionDescription.Multiline = True
        Me.textJobSectionDescription.MaxLength = 250
        Me.layoutManagerformaJobSections.Controls.Add(Me.textJobSectionDescription, 1, 1)
        Me.layoutManagerformaJobSections.SetColumnSpan(Me.textJobSectionDescription, 1)
        Me.layoutManagerformaJobSections.SetRowSpan(Me.textJobSectionDescription, 1)
        Me.textJobSectionDescription.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textJobSectionDescription.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textJobSectionDescription.Size = New System.Drawing.Size(576, 66)
        Me.textJobSectionDescription.Dock = System.Windows.Forms.DockStyle.Fill
        '
        ' label1JobSectionSelect
        '
        Me.label1JobSectionSelect.Location = New System.Drawing.Point(0, 0)
        Me.label1JobSectionSelect.Name = "label1JobSectionSelect"
        Me.label1JobSectionSelect.TabIndex = 1
        Me.label1JobSectionSelect.Tag = "labelJobSectionSelect"
        Me.label1JobSectionSelect.Text = "Job Section Select:"
        Me.label1JobSectionSelect.StyleSetName = "FieldUltraLabel"
        Me.label1JobSectionSelect.AutoSize = True
        Me.label1JobSectionSelect.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.label1JobSectionSelect.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1JobSectionSelect.Appearance.ForeColor = System.Drawing.Color.Black
        Me.label1JobSectionSelect.BackColor = System.Drawing.Color.Transparent
        Me.layoutManagerformaJobSections.Controls.Add(Me.label1JobSectionSelect, 0, 2)
        Me.layoutManagerformaJobSections.SetColumnSpan(Me.label1JobSectionSelect, 1)
        Me.layoutManagerformaJobSections.SetRowSpan(Me.label1JobSectionSelect, 1)
        Me.label1JobSectionSelect.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1JobSectionSelect.MinimumSize = New System.Drawing.Size(0, 0)
        Me.label1JobSectionSelect.Size = New System.Drawing.Size(132, 23)
        '
        ' checkJobSectionSelect
        '
        Me.checkJobSectionSelect.Location = New System.Drawing.Point(0, 0)
        Me.checkJobSectionSelect.Name = "checkJobSectionSelect"
        Me.checkJobSectionSelect.Tag = "JobSectionSelect"
        Me.checkJobSectionSelect.TabIndex = 0
        Me.checkJobSectionSelect.Anchor = System.Windows.Forms.AnchorStyles.Left
        AddHandler checkJobSectionSelect.MouseEnter, AddressOf Me.mouseEnter_Text
        Me.checkJobSectionSelect.Enabled = True
        Me.layoutManagerformaJobSections.Controls.Add(Me.checkJobSectionSelect, 1, 2)
        Me.layoutManagerformaJobSections.SetColumnSpan(Me.checkJobSectionSelect, 1)
        Me.layoutManagerformaJobSections.SetRowSpan(Me.checkJobSectionSelect, 1)
        Me.checkJobSectionSelect.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.checkJobSectionSelect.MinimumSize = New System.Drawing.Size(13, 13)
        Me.checkJobSectionSelect.Size = New System.Drawing.Size(13, 13)
        Me.Controls.Add(Me.layoutManagerformaJobSections)

        'contextMenu1
        '
        Me.SetNullItem.Index = 0
        Me.SetNullItem.Text = "Set Null"
        AddHandler SetNullItem.Click, AddressOf Me.SetNullItem_Click
        AddHandler contextMenu1.Popup, AddressOf Me.contextMenu1_Popup
        Me.contextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.SetNullItem})
        'errorProvider1
        '
        Me.errorProvider1.DataSource = Me.bindingSourceaJobSections
        Me.errorProviderValidator1.ErrorProvider = Me.errorProvider1
        '
        'aJobSectionsFormUserControl
        '
        Me.Name = "aJobSectionsFormUserControl"
        Me.Text = "aJobSections"
        Me.AutoSize = True
        Me.AutoScroll = True
        AddHandler Me.Load, AddressOf Me.aJobSectionsFormUserControl_Load
        Me.layoutManagerformaJobSections.ResumeLayout(False)
        Me.layoutManagerformaJobSections.PerformLayout()
        CType(Me.bindingSourceaJobSections, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textJobID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textJobSectionDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsaJobSectionsDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

#End Region

End Class
End Namespace
