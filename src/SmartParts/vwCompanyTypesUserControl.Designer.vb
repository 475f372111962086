Namespace SmartParts
Partial Class vwCompanyTypesUserControl
	Inherits System.Windows.Forms.UserControl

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

	Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
	Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog

	Private layoutManagerformxCompanyTypes As System.Windows.Forms.TableLayoutPanel
	Protected WithEvents label1strCompanyType As Infragistics.Win.Misc.UltraLabel
	Protected WithEvents textstrCompanyType As Infragistics.Win.UltraWinEditors.UltraTextEditor
	Protected WithEvents label1blnShow As Infragistics.Win.Misc.UltraLabel
	Protected WithEvents checkblnShow As Infragistics.Win.UltraWinEditors.UltraCheckEditor
	Protected WithEvents userControlDataGridvwCompanyTypes As vwCompanyTypesUserDataGrid

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(vwCompanyTypesUserControl))
        Me.layoutManagerformxCompanyTypes = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformxCompanyTypes.SuspendLayout()
        CType(Me.layoutManagerformxCompanyTypes, System.Windows.Forms.Panel).AutoSize = True
        Me.layoutManagerformxCompanyTypes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformxCompanyTypes.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformxCompanyTypes.AutoScroll = False
        Me.layoutManagerformxCompanyTypes.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformxCompanyTypes.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformxCompanyTypes.ColumnCount = 2
        Me.layoutManagerformxCompanyTypes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformxCompanyTypes.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformxCompanyTypes.RowCount = 3
        Me.layoutManagerformxCompanyTypes.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformxCompanyTypes.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformxCompanyTypes.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.label1strCompanyType = New Infragistics.Win.Misc.UltraLabel
        Me.textstrCompanyType = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1blnShow = New Infragistics.Win.Misc.UltraLabel
        Me.checkblnShow = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.userControlDataGridvwCompanyTypes = New NetAdvantage.SmartParts.vwCompanyTypesUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        CType(Me.textstrCompanyType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'label1strCompanyType
        '
        Me.label1strCompanyType.Name = "label1strCompanyType"
        Me.label1strCompanyType.TabIndex = 1
        Me.label1strCompanyType.Tag = "labelstrCompanyType"
        CType(Me.label1strCompanyType, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
        CType(Me.label1strCompanyType, Infragistics.Win.UltraControlBase).StyleSetName = "FieldUltraLabel"
        CType(Me.label1strCompanyType, Infragistics.Win.Misc.ControlBase).Text = "str Company Type  :"
        CType(Me.label1strCompanyType, Infragistics.Win.Misc.ControlBase).Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1strCompanyType.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        CType(Me.label1strCompanyType, Infragistics.Win.Misc.ControlBase).Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformxCompanyTypes.Controls.Add(Me.label1strCompanyType, 0, 0)
        Me.layoutManagerformxCompanyTypes.SetColumnSpan(Me.label1strCompanyType, 1)
        Me.layoutManagerformxCompanyTypes.SetRowSpan(Me.label1strCompanyType, 1)
        Me.label1strCompanyType.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1strCompanyType.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'textstrCompanyType
        '
        Me.textstrCompanyType.Location = New System.Drawing.Point(0, 0)
        Me.textstrCompanyType.Name = "textstrCompanyType"
        Me.textstrCompanyType.Tag = "strCompanyType"
        Me.textstrCompanyType.TabIndex = 0
        Me.textstrCompanyType.Size = New System.Drawing.Size(366, 22)
        Me.textstrCompanyType.MaxLength = 50
        Me.layoutManagerformxCompanyTypes.Controls.Add(Me.textstrCompanyType, 1, 0)
        Me.layoutManagerformxCompanyTypes.SetColumnSpan(Me.textstrCompanyType, 1)
        Me.layoutManagerformxCompanyTypes.SetRowSpan(Me.textstrCompanyType, 1)
        Me.textstrCompanyType.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textstrCompanyType.MinimumSize = New System.Drawing.Size(366, 22)
        '
        'label1blnShow
        '
        Me.label1blnShow.Name = "label1blnShow"
        Me.label1blnShow.TabIndex = 1
        Me.label1blnShow.Tag = "labelblnShow"
        CType(Me.label1blnShow, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
        CType(Me.label1blnShow, Infragistics.Win.UltraControlBase).StyleSetName = "FieldUltraLabel"
        CType(Me.label1blnShow, Infragistics.Win.Misc.ControlBase).Text = "bln Show :"
        CType(Me.label1blnShow, Infragistics.Win.Misc.ControlBase).Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1blnShow.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        CType(Me.label1blnShow, Infragistics.Win.Misc.ControlBase).Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformxCompanyTypes.Controls.Add(Me.label1blnShow, 0, 1)
        Me.layoutManagerformxCompanyTypes.SetColumnSpan(Me.label1blnShow, 1)
        Me.layoutManagerformxCompanyTypes.SetRowSpan(Me.label1blnShow, 1)
        Me.label1blnShow.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1blnShow.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'checkblnShow
        '
        Me.checkblnShow.Location = New System.Drawing.Point(0, 0)
        Me.checkblnShow.Name = "checkblnShow"
        Me.checkblnShow.Tag = "blnShow"
        Me.checkblnShow.TabIndex = 1
        Me.checkblnShow.Size = New System.Drawing.Size(13, 13)
        Me.layoutManagerformxCompanyTypes.Controls.Add(Me.checkblnShow, 1, 1)
        Me.layoutManagerformxCompanyTypes.SetColumnSpan(Me.checkblnShow, 1)
        Me.layoutManagerformxCompanyTypes.SetRowSpan(Me.checkblnShow, 1)
        Me.checkblnShow.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.checkblnShow.MinimumSize = New System.Drawing.Size(13, 13)
        '
        'userControlDataGridvwCompanyTypes
        '
        Me.layoutManagerformxCompanyTypes.Controls.Add(Me.userControlDataGridvwCompanyTypes, 0, 2)
        Me.layoutManagerformxCompanyTypes.SetColumnSpan(Me.userControlDataGridvwCompanyTypes, 2)
        Me.layoutManagerformxCompanyTypes.SetRowSpan(Me.userControlDataGridvwCompanyTypes, 1)
        Me.userControlDataGridvwCompanyTypes.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
        Me.userControlDataGridvwCompanyTypes.MinimumSize = New System.Drawing.Size(100, 100)
        Me.userControlDataGridvwCompanyTypes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controls.Add(Me.layoutManagerformxCompanyTypes)
        Me.userControlDataGridvwCompanyTypes.Name = "userControlDataGridvwCompanyTypes"
        Me.userControlDataGridvwCompanyTypes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridvwCompanyTypes.DockPadding.All = 5
        Me.userControlDataGridvwCompanyTypes.FillAtStartup = False
        Me.userControlDataGridvwCompanyTypes.TabIndex = 6
        Me.userControlDataGridvwCompanyTypes.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridvwCompanyTypes.Size = New System.Drawing.Size(645, 350)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridvwCompanyTypes.DataGrid
        '
        'xCompanyTypesWorkWith
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "xCompanyTypesWorkWith"
        CType(Me, System.Windows.Forms.UserControl).Text = "Work With xCompanyTypes"
        AddHandler Load, New System.EventHandler(AddressOf Me.vwCompanyTypesUserControl_Load)
        Me.layoutManagerformxCompanyTypes.ResumeLayout(False)
        Me.layoutManagerformxCompanyTypes.PerformLayout()
        CType(Me.textstrCompanyType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
