Option Strict Off
Option Explicit On
Namespace SmartParts
Partial Class avwEquipmentUserControl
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

    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Private layoutManagerformaEquipment As System.Windows.Forms.TableLayoutPanel
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(avwEquipmentUserControl))
        Me.layoutManagerformaEquipment = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformaEquipment.SuspendLayout()
        Me.layoutManagerformaEquipment.AutoSize = True
        Me.layoutManagerformaEquipment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaEquipment.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaEquipment.AutoScroll = False
        Me.layoutManagerformaEquipment.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaEquipment.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaEquipment.ColumnCount = 2
        Me.layoutManagerformaEquipment.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaEquipment.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaEquipment.RowCount = 4
        Me.layoutManagerformaEquipment.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaEquipment.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaEquipment.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaEquipment.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.label1strCode = New Infragistics.Win.Misc.UltraLabel
        Me.textstrCode = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1strDescription = New Infragistics.Win.Misc.UltraLabel
        Me.textstrDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1blnIsActive = New Infragistics.Win.Misc.UltraLabel
        Me.checkblnIsActive = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.userControlDataGridavwEquipment = New avwEquipmentUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        CType(Me.textstrCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textstrDescription, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.label1strCode.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformaEquipment.Controls.Add(Me.label1strCode, 0, 0)
        Me.layoutManagerformaEquipment.SetColumnSpan(Me.label1strCode, 1)
        Me.layoutManagerformaEquipment.SetRowSpan(Me.label1strCode, 1)
        Me.label1strCode.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1strCode.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'textstrCode
        '
        Me.textstrCode.Location = New System.Drawing.Point(0, 0)
        Me.textstrCode.Name = "textstrCode"
        Me.textstrCode.Tag = "strCode"
        Me.textstrCode.TabIndex = 0
        Me.textstrCode.Size = New System.Drawing.Size(576, 66)
        Me.textstrCode.MaxLength = 250
        Me.textstrCode.Multiline = True
        Me.layoutManagerformaEquipment.Controls.Add(Me.textstrCode, 1, 0)
        Me.layoutManagerformaEquipment.SetColumnSpan(Me.textstrCode, 1)
        Me.layoutManagerformaEquipment.SetRowSpan(Me.textstrCode, 1)
        Me.textstrCode.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textstrCode.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textstrCode.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'label1strDescription
        '
        Me.label1strDescription.Name = "label1strDescription"
        Me.label1strDescription.TabIndex = 1
        Me.label1strDescription.Tag = "labelstrDescription"
        Me.label1strDescription.AutoSize = True
        Me.label1strDescription.StyleSetName = "FieldUltraLabel"
        Me.label1strDescription.Text = "str Description  :"
        Me.label1strDescription.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1strDescription.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1strDescription.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformaEquipment.Controls.Add(Me.label1strDescription, 0, 1)
        Me.layoutManagerformaEquipment.SetColumnSpan(Me.label1strDescription, 1)
        Me.layoutManagerformaEquipment.SetRowSpan(Me.label1strDescription, 1)
        Me.label1strDescription.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1strDescription.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'textstrDescription
        '
        Me.textstrDescription.Location = New System.Drawing.Point(0, 0)
        Me.textstrDescription.Name = "textstrDescription"
        Me.textstrDescription.Tag = "strDescription"
        Me.textstrDescription.TabIndex = 1
        Me.textstrDescription.Size = New System.Drawing.Size(576, 66)
        Me.textstrDescription.MaxLength = 250
        Me.textstrDescription.Multiline = True
        Me.layoutManagerformaEquipment.Controls.Add(Me.textstrDescription, 1, 1)
        Me.layoutManagerformaEquipment.SetColumnSpan(Me.textstrDescription, 1)
        Me.layoutManagerformaEquipment.SetRowSpan(Me.textstrDescription, 1)
        Me.textstrDescription.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textstrDescription.MinimumSize = New System.Drawing.Size(576, 66)
        Me.textstrDescription.Dock = System.Windows.Forms.DockStyle.Fill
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
        Me.layoutManagerformaEquipment.Controls.Add(Me.label1blnIsActive, 0, 2)
        Me.layoutManagerformaEquipment.SetColumnSpan(Me.label1blnIsActive, 1)
        Me.layoutManagerformaEquipment.SetRowSpan(Me.label1blnIsActive, 1)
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
        Me.layoutManagerformaEquipment.Controls.Add(Me.checkblnIsActive, 1, 2)
        Me.layoutManagerformaEquipment.SetColumnSpan(Me.checkblnIsActive, 1)
        Me.layoutManagerformaEquipment.SetRowSpan(Me.checkblnIsActive, 1)
        Me.checkblnIsActive.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.checkblnIsActive.MinimumSize = New System.Drawing.Size(13, 13)
        '
        'userControlDataGridavwEquipment
        '
        Me.layoutManagerformaEquipment.Controls.Add(Me.userControlDataGridavwEquipment, 0, 3)
        Me.layoutManagerformaEquipment.SetColumnSpan(Me.userControlDataGridavwEquipment, 2)
        Me.layoutManagerformaEquipment.SetRowSpan(Me.userControlDataGridavwEquipment, 1)
        Me.userControlDataGridavwEquipment.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
        Me.userControlDataGridavwEquipment.MinimumSize = New System.Drawing.Size(100, 100)
        Me.userControlDataGridavwEquipment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controls.Add(Me.layoutManagerformaEquipment)
        Me.userControlDataGridavwEquipment.Name = "userControlDataGridavwEquipment"
        Me.userControlDataGridavwEquipment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwEquipment.DockPadding.All = 5
        Me.userControlDataGridavwEquipment.FillAtStartup = False
        Me.userControlDataGridavwEquipment.TabIndex = 6
        Me.userControlDataGridavwEquipment.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwEquipment.Size = New System.Drawing.Size(645, 350)
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridavwEquipment.DataGrid
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aEquipmentWorkWith"
        Me.Text = "Work With aEquipment"
        AddHandler Me.Load, AddressOf Me.avwEquipmentUserControl_Load
        Me.layoutManagerformaEquipment.ResumeLayout(False)
        Me.layoutManagerformaEquipment.PerformLayout()
        CType(Me.textstrCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textstrDescription, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Protected WithEvents label1strCode As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textstrCode As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1strDescription As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textstrDescription As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1blnIsActive As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents checkblnIsActive As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Protected WithEvents userControlDataGridavwEquipment As avwEquipmentUserDataGrid

End Class
End Namespace
