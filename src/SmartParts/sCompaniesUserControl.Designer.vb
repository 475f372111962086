Namespace SmartParts
Partial Class sCompaniesUserControl

#Region "Components"

    Private components As System.ComponentModel.IContainer = Nothing

    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Private layoutManagerformxCompanies As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents label1strCode As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textstrCode As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1strName As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textstrName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents userControlDataGridsCompanies As sCompaniesUserDataGrid

#End Region 'Components

#Region "Dispose"
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
#End Region

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As New System.Resources.ResourceManager(GetType(sCompaniesUserControl))
        Me.layoutManagerformxCompanies = New System.Windows.Forms.TableLayoutPanel()
        Me.layoutManagerformxCompanies.SuspendLayout()
        Me.layoutManagerformxCompanies.AutoSize = True
        Me.layoutManagerformxCompanies.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformxCompanies.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformxCompanies.AutoScroll = False
        Me.layoutManagerformxCompanies.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformxCompanies.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformxCompanies.ColumnCount = 2
        Me.layoutManagerformxCompanies.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformxCompanies.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformxCompanies.RowCount = 3
        Me.layoutManagerformxCompanies.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformxCompanies.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformxCompanies.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.label1strCode = New Infragistics.Win.Misc.UltraLabel()
        Me.textstrCode = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.label1strName = New Infragistics.Win.Misc.UltraLabel()
        Me.textstrName = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.userControlDataGridsCompanies = New sCompaniesUserDataGrid()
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
        Me.label1strCode.Text = "str Code  :"
        Me.label1strCode.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1strCode.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1strCode.Appearance.ForeColor = Color.Black
        Me.layoutManagerformxCompanies.Controls.Add(Me.label1strCode, 0, 0)
        Me.layoutManagerformxCompanies.SetColumnSpan(Me.label1strCode, 1)
        Me.layoutManagerformxCompanies.SetRowSpan(Me.label1strCode, 1)
        Me.label1strCode.Margin = New Padding(3, 1, 5, 2)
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
        Me.layoutManagerformxCompanies.Controls.Add(Me.textstrCode, 1, 0)
        Me.layoutManagerformxCompanies.SetColumnSpan(Me.textstrCode, 1)
        Me.layoutManagerformxCompanies.SetRowSpan(Me.textstrCode, 1)
        Me.textstrCode.Margin = New Padding(0, 1, 3, 2)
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
        Me.label1strName.Appearance.ForeColor = Color.Black
        Me.layoutManagerformxCompanies.Controls.Add(Me.label1strName, 0, 1)
        Me.layoutManagerformxCompanies.SetColumnSpan(Me.label1strName, 1)
        Me.layoutManagerformxCompanies.SetRowSpan(Me.label1strName, 1)
        Me.label1strName.Margin = New Padding(3, 1, 5, 2)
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
        Me.layoutManagerformxCompanies.Controls.Add(Me.textstrName, 1, 1)
        Me.layoutManagerformxCompanies.SetColumnSpan(Me.textstrName, 1)
        Me.layoutManagerformxCompanies.SetRowSpan(Me.textstrName, 1)
        Me.textstrName.Margin = New Padding(0, 1, 3, 2)
        Me.textstrName.MinimumSize = New System.Drawing.Size(366, 22)

        Me.layoutManagerformxCompanies.Controls.Add(Me.userControlDataGridsCompanies, 0, 2)
        Me.layoutManagerformxCompanies.SetColumnSpan(Me.userControlDataGridsCompanies, 2)
        Me.layoutManagerformxCompanies.SetRowSpan(Me.userControlDataGridsCompanies, 1)

        Me.userControlDataGridsCompanies.Margin = New Padding(5, 10, 5, 10)
        Me.userControlDataGridsCompanies.MinimumSize = New System.Drawing.Size(100, 100)
        Me.userControlDataGridsCompanies.Dock = System.Windows.Forms.DockStyle.Fill

        Me.Controls.Add(Me.layoutManagerformxCompanies)
        '
        'userControlDataGridsCompanies
        '
        Me.userControlDataGridsCompanies.Name = "userControlDataGridsCompanies"
        Me.userControlDataGridsCompanies.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridsCompanies.DockPadding.All = 5
        Me.userControlDataGridsCompanies.FillAtStartup = False

        Me.userControlDataGridsCompanies.TabIndex = 6
        Me.userControlDataGridsCompanies.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridsCompanies.Size = New System.Drawing.Size(645, 350)

        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridsCompanies.DataGrid
        '
        'sCompaniesUserControl
        '

        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "xCompaniesWorkWith"
        Me.Text = "Work With xCompanies"
        AddHandler Me.Load, AddressOf Me.sCompaniesUserControl_Load
        '
        Me.layoutManagerformxCompanies.ResumeLayout(False)
        Me.layoutManagerformxCompanies.PerformLayout()
        CType(Me.textstrCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textstrName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
