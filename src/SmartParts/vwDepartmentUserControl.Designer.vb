Namespace SmartParts
    Partial Class vwDepartmentUserControl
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
        Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument

        Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog

        Private layoutManagerformxDepartment As System.Windows.Forms.TableLayoutPanel

        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer = Nothing

        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(vwDepartmentUserControl))
            Me.layoutManagerformxDepartment = New System.Windows.Forms.TableLayoutPanel
            Me.layoutManagerformxDepartment.SuspendLayout()

            Me.layoutManagerformxDepartment.AutoSize = True
            Me.layoutManagerformxDepartment.Dock = System.Windows.Forms.DockStyle.Fill
            Me.layoutManagerformxDepartment.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
            Me.layoutManagerformxDepartment.AutoScroll = False
            Me.layoutManagerformxDepartment.Location = New System.Drawing.Point(0, 0)
            Me.layoutManagerformxDepartment.Size = New System.Drawing.Size(0, 0)
            Me.layoutManagerformxDepartment.ColumnCount = 2
            Me.layoutManagerformxDepartment.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
            Me.layoutManagerformxDepartment.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
            Me.layoutManagerformxDepartment.RowCount = 4

            Me.layoutManagerformxDepartment.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformxDepartment.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformxDepartment.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformxDepartment.RowStyles.Add(New System.Windows.Forms.RowStyle)

            Me.label1strCode = New Infragistics.Win.Misc.UltraLabel
            Me.textstrCode = New Infragistics.Win.UltraWinEditors.UltraTextEditor
            Me.label1strName = New Infragistics.Win.Misc.UltraLabel
            Me.textstrName = New Infragistics.Win.UltraWinEditors.UltraTextEditor
            Me.label1blnIsActive = New Infragistics.Win.Misc.UltraLabel
            Me.checkblnIsActive = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
            Me.userControlDataGridvwDepartment = New vwDepartmentUserDataGrid

            Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)

            Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)

            CType(Me.textstrCode, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.textstrName, System.ComponentModel.ISupportInitialize).BeginInit()

            Me.SuspendLayout()

            '
            'label1strCode
            '
            Me.label1strCode.Name = "label1strCode"
            Me.label1strCode.TabIndex = 1
            Me.label1strCode.Tag = "labelstrCode"
            Me.label1strCode.AutoSize = True
            Me.label1strCode.StyleSetName = "FieldUltraLabel"
            Me.label1strCode.Text = "str Code     :"
            Me.label1strCode.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1strCode.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
            Me.label1strCode.Appearance.ForeColor = System.Drawing.Color.Black
            Me.layoutManagerformxDepartment.Controls.Add(Me.label1strCode, 0, 0)
            Me.layoutManagerformxDepartment.SetColumnSpan(Me.label1strCode, 1)
            Me.layoutManagerformxDepartment.SetRowSpan(Me.label1strCode, 1)
            Me.label1strCode.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1strCode.MinimumSize = New System.Drawing.Size(0, 0)
            '
            'textstrCode
            '
            Me.textstrCode.Location = New System.Drawing.Point(0, 0)
            Me.textstrCode.Name = "textstrCode"
            Me.textstrCode.Tag = "strCode"
            Me.textstrCode.TabIndex = 0
            Me.textstrCode.Size = New System.Drawing.Size(366, 22)
            Me.textstrCode.MaxLength = 50
            Me.layoutManagerformxDepartment.Controls.Add(Me.textstrCode, 1, 0)
            Me.layoutManagerformxDepartment.SetColumnSpan(Me.textstrCode, 1)
            Me.layoutManagerformxDepartment.SetRowSpan(Me.textstrCode, 1)
            Me.textstrCode.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textstrCode.MinimumSize = New System.Drawing.Size(366, 22)
            '
            'label1strName
            '
            Me.label1strName.Name = "label1strName"
            Me.label1strName.TabIndex = 1
            Me.label1strName.Tag = "labelstrName"
            Me.label1strName.AutoSize = True
            Me.label1strName.StyleSetName = "FieldUltraLabel"
            Me.label1strName.Text = "str Name  :"
            Me.label1strName.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1strName.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
            Me.label1strName.Appearance.ForeColor = System.Drawing.Color.Black
            Me.layoutManagerformxDepartment.Controls.Add(Me.label1strName, 0, 1)
            Me.layoutManagerformxDepartment.SetColumnSpan(Me.label1strName, 1)
            Me.layoutManagerformxDepartment.SetRowSpan(Me.label1strName, 1)
            Me.label1strName.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1strName.MinimumSize = New System.Drawing.Size(0, 0)
            '
            'textstrName
            '
            Me.textstrName.Location = New System.Drawing.Point(0, 0)
            Me.textstrName.Name = "textstrName"
            Me.textstrName.Tag = "strName"
            Me.textstrName.TabIndex = 1
            Me.textstrName.Size = New System.Drawing.Size(366, 22)
            Me.textstrName.MaxLength = 50
            Me.layoutManagerformxDepartment.Controls.Add(Me.textstrName, 1, 1)
            Me.layoutManagerformxDepartment.SetColumnSpan(Me.textstrName, 1)
            Me.layoutManagerformxDepartment.SetRowSpan(Me.textstrName, 1)
            Me.textstrName.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textstrName.MinimumSize = New System.Drawing.Size(366, 22)
            '
            'label1blnIsActive
            '
            Me.label1blnIsActive.Name = "label1blnIsActive"
            Me.label1blnIsActive.TabIndex = 1
            Me.label1blnIsActive.Tag = "labelblnIsActive"
            Me.label1blnIsActive.AutoSize = True
            Me.label1blnIsActive.StyleSetName = "FieldUltraLabel"
            Me.label1blnIsActive.Text = "bln Is Active :"
            Me.label1blnIsActive.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1blnIsActive.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
            Me.label1blnIsActive.Appearance.ForeColor = System.Drawing.Color.Black
            Me.layoutManagerformxDepartment.Controls.Add(Me.label1blnIsActive, 0, 2)
            Me.layoutManagerformxDepartment.SetColumnSpan(Me.label1blnIsActive, 1)
            Me.layoutManagerformxDepartment.SetRowSpan(Me.label1blnIsActive, 1)
            Me.label1blnIsActive.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1blnIsActive.MinimumSize = New System.Drawing.Size(0, 0)
            '
            'checkblnIsActive
            '
            Me.checkblnIsActive.Location = New System.Drawing.Point(0, 0)
            Me.checkblnIsActive.Name = "checkblnIsActive"
            Me.checkblnIsActive.Tag = "blnIsActive"
            Me.checkblnIsActive.TabIndex = 2
            Me.checkblnIsActive.Size = New System.Drawing.Size(13, 13)
            Me.layoutManagerformxDepartment.Controls.Add(Me.checkblnIsActive, 1, 2)
            Me.layoutManagerformxDepartment.SetColumnSpan(Me.checkblnIsActive, 1)
            Me.layoutManagerformxDepartment.SetRowSpan(Me.checkblnIsActive, 1)
            Me.checkblnIsActive.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.checkblnIsActive.MinimumSize = New System.Drawing.Size(13, 13)

            Me.layoutManagerformxDepartment.Controls.Add(Me.userControlDataGridvwDepartment, 0, 3)
            Me.layoutManagerformxDepartment.SetColumnSpan(Me.userControlDataGridvwDepartment, 2)
            Me.layoutManagerformxDepartment.SetRowSpan(Me.userControlDataGridvwDepartment, 1)
            Me.userControlDataGridvwDepartment.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
            Me.userControlDataGridvwDepartment.MinimumSize = New System.Drawing.Size(100, 100)
            Me.userControlDataGridvwDepartment.Dock = System.Windows.Forms.DockStyle.Fill
            ' 
            ' vwDepartmentUserControl
            ' 
            Me.Controls.Add(Me.layoutManagerformxDepartment)
            '
            'userControlDataGridvwDepartment
            '
            Me.userControlDataGridvwDepartment.Name = "userControlDataGridvwDepartment"
            Me.userControlDataGridvwDepartment.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridvwDepartment.DockPadding.All = 5
            Me.userControlDataGridvwDepartment.FillAtStartup = False
            Me.userControlDataGridvwDepartment.TabIndex = 6
            Me.userControlDataGridvwDepartment.Location = New System.Drawing.Point(0, 0)
            Me.userControlDataGridvwDepartment.Size = New System.Drawing.Size(645, 350)

            Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridvwDepartment.DataGrid

            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.DockPadding.All = 5
            Me.Name = "xDepartmentWorkWith"
            Me.Text = "Work With xDepartment"
            AddHandler Load, AddressOf Me.vwDepartmentUserControl_Load

            Me.layoutManagerformxDepartment.ResumeLayout(False)
            Me.layoutManagerformxDepartment.PerformLayout()

            CType(Me.textstrCode, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.textstrName, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub
#Region "Controls Declaraction"
        Protected WithEvents label1strCode As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textstrCode As Infragistics.Win.UltraWinEditors.UltraTextEditor
        Protected WithEvents label1strName As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textstrName As Infragistics.Win.UltraWinEditors.UltraTextEditor
        Protected WithEvents label1blnIsActive As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents checkblnIsActive As Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Protected WithEvents userControlDataGridvwDepartment As NetAdvantage.SmartParts.vwDepartmentUserDataGrid

#End Region
    End Class
End Namespace
