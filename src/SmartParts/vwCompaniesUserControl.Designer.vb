Namespace SmartParts
Partial Class vwCompaniesUserControl
    Inherits System.Windows.Forms.UserControl

#Region "Controls"
    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Private components As System.ComponentModel.IContainer = Nothing

    'Panel
    Private layoutManagerformxCompanies As TableLayoutPanel

    'strCode
    Protected WithEvents label1strCode As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textstrCode As Infragistics.Win.UltraWinEditors.UltraTextEditor

    'strName
    Protected WithEvents label1strName As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textstrName As Infragistics.Win.UltraWinEditors.UltraTextEditor

    'strCompanyType
    Protected WithEvents label1strCompanyType As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textstrCompanyType As Infragistics.Win.UltraWinEditors.UltraTextEditor

    'blnIsActive
    Protected WithEvents label1blnIsActive As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents checkblnIsActive As Infragistics.Win.UltraWinEditors.UltraCheckEditor

    'blnShow
    Protected WithEvents label1blnShow As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents checkblnShow As Infragistics.Win.UltraWinEditors.UltraCheckEditor

    ' Datagrid
    Protected WithEvents userControlDataGridvwCompanies As vwCompaniesUserDataGrid

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region

#Region "Component Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(vwCompaniesUserControl))

        Me.layoutManagerformxCompanies = New TableLayoutPanel
        Me.layoutManagerformxCompanies.SuspendLayout()
        Me.layoutManagerformxCompanies.AutoSize = True
        Me.layoutManagerformxCompanies.Dock = DockStyle.Fill
        Me.layoutManagerformxCompanies.AutoSizeMode = AutoSizeMode.GrowAndShrink
        Me.layoutManagerformxCompanies.AutoScroll = False
        Me.layoutManagerformxCompanies.Location = New Point(0, 0)
        Me.layoutManagerformxCompanies.Size = New Size(0, 0)
        Me.layoutManagerformxCompanies.ColumnCount = 2
        Me.layoutManagerformxCompanies.ColumnStyles.Add(New ColumnStyle)
        Me.layoutManagerformxCompanies.ColumnStyles.Add(New ColumnStyle)
        Me.layoutManagerformxCompanies.RowCount = 6
        Me.layoutManagerformxCompanies.RowStyles.Add(New RowStyle)
        Me.layoutManagerformxCompanies.RowStyles.Add(New RowStyle)
        Me.layoutManagerformxCompanies.RowStyles.Add(New RowStyle)
        Me.layoutManagerformxCompanies.RowStyles.Add(New RowStyle)
        Me.layoutManagerformxCompanies.RowStyles.Add(New RowStyle)
        Me.layoutManagerformxCompanies.RowStyles.Add(New RowStyle)
        'strCode		
        Me.label1strCode = New Infragistics.Win.Misc.UltraLabel
        Me.textstrCode = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        'strName		
        Me.label1strName = New Infragistics.Win.Misc.UltraLabel
        Me.textstrName = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        'strCompanyType		
        Me.label1strCompanyType = New Infragistics.Win.Misc.UltraLabel
        Me.textstrCompanyType = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        'blnIsActive		
        Me.label1blnIsActive = New Infragistics.Win.Misc.UltraLabel
        Me.checkblnIsActive = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        'blnShow		
        Me.label1blnShow = New Infragistics.Win.Misc.UltraLabel
        Me.checkblnShow = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        'Datagrid
        Me.userControlDataGridvwCompanies = New vwCompaniesUserDataGrid


        'Print
        ' Document that prints the grid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)

        ' Dialog that shows the print preview
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        CType(Me.textstrCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textstrName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textstrCompanyType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        ' 
        ' label1strCode
        ' 
        Me.label1strCode.Name = "label1strCode"
        Me.label1strCode.TabIndex = 1
        Me.label1strCode.Tag = "labelstrCode"
        Me.label1strCode.AutoSize = True
        Me.label1strCode.StyleSetName = "FieldUltraLabel"
        Me.label1strCode.Text = "str Code        :"
        Me.label1strCode.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1strCode.Anchor = AnchorStyles.Top Or AnchorStyles.Left
        Me.label1strCode.Appearance.ForeColor = Color.Black
        Me.layoutManagerformxCompanies.Controls.Add(Me.label1strCode, 0, 0)
        Me.layoutManagerformxCompanies.SetColumnSpan(Me.label1strCode, 1)
        Me.layoutManagerformxCompanies.SetRowSpan(Me.label1strCode, 1)
        Me.label1strCode.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1strCode.MinimumSize = New System.Drawing.Size(0, 0)

        ' 
        ' textstrCode
        ' 
        Me.textstrCode.Location = New Point(0, 0)
        Me.textstrCode.Name = "textstrCode"
        Me.textstrCode.Tag = "strCode"
        Me.textstrCode.TabIndex = 0
        Me.textstrCode.Size = New System.Drawing.Size(366, 22)
        Me.textstrCode.MaxLength = 50
        Me.layoutManagerformxCompanies.Controls.Add(Me.textstrCode, 1, 0)
        Me.layoutManagerformxCompanies.SetColumnSpan(Me.textstrCode, 1)
        Me.layoutManagerformxCompanies.SetRowSpan(Me.textstrCode, 1)
        Me.textstrCode.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textstrCode.MinimumSize = New System.Drawing.Size(366, 22)

        ' 
        ' label1strName
        ' 
        Me.label1strName.Name = "label1strName"
        Me.label1strName.TabIndex = 1
        Me.label1strName.Tag = "labelstrName"
        Me.label1strName.AutoSize = True
        Me.label1strName.StyleSetName = "FieldUltraLabel"
        Me.label1strName.Text = "str Name        :"
        Me.label1strName.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1strName.Anchor = AnchorStyles.Top Or AnchorStyles.Left
        Me.label1strName.Appearance.ForeColor = Color.Black
        Me.layoutManagerformxCompanies.Controls.Add(Me.label1strName, 0, 1)
        Me.layoutManagerformxCompanies.SetColumnSpan(Me.label1strName, 1)
        Me.layoutManagerformxCompanies.SetRowSpan(Me.label1strName, 1)
        Me.label1strName.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1strName.MinimumSize = New System.Drawing.Size(0, 0)

        ' 
        ' textstrName
        ' 
        Me.textstrName.Location = New Point(0, 0)
        Me.textstrName.Name = "textstrName"
        Me.textstrName.Tag = "strName"
        Me.textstrName.TabIndex = 1
        Me.textstrName.Size = New System.Drawing.Size(366, 22)
        Me.textstrName.MaxLength = 50
        Me.layoutManagerformxCompanies.Controls.Add(Me.textstrName, 1, 1)
        Me.layoutManagerformxCompanies.SetColumnSpan(Me.textstrName, 1)
        Me.layoutManagerformxCompanies.SetRowSpan(Me.textstrName, 1)
        Me.textstrName.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textstrName.MinimumSize = New System.Drawing.Size(366, 22)

        ' 
        ' label1strCompanyType
        ' 
        Me.label1strCompanyType.Name = "label1strCompanyType"
        Me.label1strCompanyType.TabIndex = 1
        Me.label1strCompanyType.Tag = "labelstrCompanyType"
        Me.label1strCompanyType.AutoSize = True
        Me.label1strCompanyType.StyleSetName = "FieldUltraLabel"
        Me.label1strCompanyType.Text = "str Company Type         :"
        Me.label1strCompanyType.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1strCompanyType.Anchor = AnchorStyles.Top Or AnchorStyles.Left
        Me.label1strCompanyType.Appearance.ForeColor = Color.Black
        Me.layoutManagerformxCompanies.Controls.Add(Me.label1strCompanyType, 0, 2)
        Me.layoutManagerformxCompanies.SetColumnSpan(Me.label1strCompanyType, 1)
        Me.layoutManagerformxCompanies.SetRowSpan(Me.label1strCompanyType, 1)
        Me.label1strCompanyType.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1strCompanyType.MinimumSize = New System.Drawing.Size(0, 0)

        ' 
        ' textstrCompanyType
        ' 
        Me.textstrCompanyType.Location = New Point(0, 0)
        Me.textstrCompanyType.Name = "textstrCompanyType"
        Me.textstrCompanyType.Tag = "strCompanyType"
        Me.textstrCompanyType.TabIndex = 2
        Me.textstrCompanyType.Size = New System.Drawing.Size(366, 22)
        Me.textstrCompanyType.MaxLength = 50
        Me.layoutManagerformxCompanies.Controls.Add(Me.textstrCompanyType, 1, 2)
        Me.layoutManagerformxCompanies.SetColumnSpan(Me.textstrCompanyType, 1)
        Me.layoutManagerformxCompanies.SetRowSpan(Me.textstrCompanyType, 1)
        Me.textstrCompanyType.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textstrCompanyType.MinimumSize = New System.Drawing.Size(366, 22)

        ' 
        ' label1blnIsActive
        ' 
        Me.label1blnIsActive.Name = "label1blnIsActive"
        Me.label1blnIsActive.TabIndex = 1
        Me.label1blnIsActive.Tag = "labelblnIsActive"
        Me.label1blnIsActive.AutoSize = True
        Me.label1blnIsActive.StyleSetName = "FieldUltraLabel"
        Me.label1blnIsActive.Text = "bln Is Active       :"
        Me.label1blnIsActive.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1blnIsActive.Anchor = AnchorStyles.Top Or AnchorStyles.Left
        Me.label1blnIsActive.Appearance.ForeColor = Color.Black
        Me.layoutManagerformxCompanies.Controls.Add(Me.label1blnIsActive, 0, 3)
        Me.layoutManagerformxCompanies.SetColumnSpan(Me.label1blnIsActive, 1)
        Me.layoutManagerformxCompanies.SetRowSpan(Me.label1blnIsActive, 1)
        Me.label1blnIsActive.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1blnIsActive.MinimumSize = New System.Drawing.Size(0, 0)

        ' 
        ' checkblnIsActive
        ' 
        Me.checkblnIsActive.Location = New Point(0, 0)
        Me.checkblnIsActive.Name = "checkblnIsActive"
        Me.checkblnIsActive.Tag = "blnIsActive"
        Me.checkblnIsActive.TabIndex = 3
        Me.checkblnIsActive.Size = New System.Drawing.Size(13, 13)
        Me.layoutManagerformxCompanies.Controls.Add(Me.checkblnIsActive, 1, 3)
        Me.layoutManagerformxCompanies.SetColumnSpan(Me.checkblnIsActive, 1)
        Me.layoutManagerformxCompanies.SetRowSpan(Me.checkblnIsActive, 1)
        Me.checkblnIsActive.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.checkblnIsActive.MinimumSize = New System.Drawing.Size(13, 13)

        ' 
        ' label1blnShow
        ' 
        Me.label1blnShow.Name = "label1blnShow"
        Me.label1blnShow.TabIndex = 1
        Me.label1blnShow.Tag = "labelblnShow"
        Me.label1blnShow.AutoSize = True
        Me.label1blnShow.StyleSetName = "FieldUltraLabel"
        Me.label1blnShow.Text = "bln Show     :"
        Me.label1blnShow.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1blnShow.Anchor = AnchorStyles.Top Or AnchorStyles.Left
        Me.label1blnShow.Appearance.ForeColor = Color.Black
        Me.layoutManagerformxCompanies.Controls.Add(Me.label1blnShow, 0, 4)
        Me.layoutManagerformxCompanies.SetColumnSpan(Me.label1blnShow, 1)
        Me.layoutManagerformxCompanies.SetRowSpan(Me.label1blnShow, 1)
        Me.label1blnShow.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1blnShow.MinimumSize = New System.Drawing.Size(0, 0)

        ' 
        ' checkblnShow
        ' 
        Me.checkblnShow.Location = New Point(0, 0)
        Me.checkblnShow.Name = "checkblnShow"
        Me.checkblnShow.Tag = "blnShow"
        Me.checkblnShow.TabIndex = 4
        Me.checkblnShow.Size = New System.Drawing.Size(13, 13)
        Me.layoutManagerformxCompanies.Controls.Add(Me.checkblnShow, 1, 4)
        Me.layoutManagerformxCompanies.SetColumnSpan(Me.checkblnShow, 1)
        Me.layoutManagerformxCompanies.SetRowSpan(Me.checkblnShow, 1)
        Me.checkblnShow.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.checkblnShow.MinimumSize = New System.Drawing.Size(13, 13)

        ' 
        ' DataGrid
        ' 
        Me.layoutManagerformxCompanies.Controls.Add(Me.userControlDataGridvwCompanies, 0, 5)
        Me.layoutManagerformxCompanies.SetColumnSpan(Me.userControlDataGridvwCompanies, 2)
        Me.layoutManagerformxCompanies.SetRowSpan(Me.userControlDataGridvwCompanies, 1)
        Me.userControlDataGridvwCompanies.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
        Me.userControlDataGridvwCompanies.MinimumSize = New System.Drawing.Size(100, 100)
        Me.userControlDataGridvwCompanies.Dock = DockStyle.Fill

        ' 
        ' vwCompaniesWorkWith
        ' 
        Me.Controls.Add(Me.layoutManagerformxCompanies)
        Me.userControlDataGridvwCompanies.Name = "userControlDataGridvwCompanies"
        Me.userControlDataGridvwCompanies.Dock = DockStyle.Fill
        Me.userControlDataGridvwCompanies.DockPadding.All = 5
        Me.userControlDataGridvwCompanies.FillAtStartup = False
        Me.userControlDataGridvwCompanies.TabIndex = 6
        Me.userControlDataGridvwCompanies.Location = New Point(0, 0)
        Me.userControlDataGridvwCompanies.Size = New System.Drawing.Size(645, 350)
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridvwCompanies.DataGrid

        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "xCompaniesWorkWith"
        Me.Text = "Work With xCompanies"

        AddHandler Me.Load, AddressOf Me.vwCompaniesUserControl_Load

        Me.layoutManagerformxCompanies.ResumeLayout(False)
        Me.layoutManagerformxCompanies.PerformLayout()
        CType(Me.textstrCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textstrName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textstrCompanyType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
End Namespace
