Imports Infragistics.Win.AppStyling
Imports Infragistics.Win.AppStyling.Runtime

Namespace SmartParts
     Partial Class vwAttachmentTypeUserControl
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
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(vwAttachmentTypeUserControl))

        Me.layoutManagerformxAttachmentType = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformxAttachmentType.SuspendLayout()
        Me.layoutManagerformxAttachmentType.AutoSize = True
        Me.layoutManagerformxAttachmentType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformxAttachmentType.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformxAttachmentType.AutoScroll = False
        Me.layoutManagerformxAttachmentType.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformxAttachmentType.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformxAttachmentType.ColumnCount = 2
        Me.layoutManagerformxAttachmentType.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformxAttachmentType.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.layoutManagerformxAttachmentType.RowCount = 3
        Me.layoutManagerformxAttachmentType.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformxAttachmentType.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.layoutManagerformxAttachmentType.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.label1strAttachmentTypeDescription = New Infragistics.Win.Misc.UltraLabel
        Me.textstrAttachmentTypeDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1blnIsActive = New Infragistics.Win.Misc.UltraLabel
        Me.checkblnIsActive = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.userControlDataGridvwAttachmentType = New NetAdvantage.SmartParts.vwAttachmentTypeUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        CType(Me.textstrAttachmentTypeDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'label1strAttachmentTypeDescription
        '
        Me.label1strAttachmentTypeDescription.Name = "label1strAttachmentTypeDescription"
        Me.label1strAttachmentTypeDescription.TabIndex = 1
        Me.label1strAttachmentTypeDescription.Tag = "labelstrAttachmentTypeDescription"
        Me.label1strAttachmentTypeDescription.AutoSize = True
        Me.label1strAttachmentTypeDescription.StyleSetName = "FieldUltraLabel"
        Me.label1strAttachmentTypeDescription.Text = "str Attachment Type Description   :"
        Me.label1strAttachmentTypeDescription.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1strAttachmentTypeDescription.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1strAttachmentTypeDescription.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformxAttachmentType.Controls.Add(Me.label1strAttachmentTypeDescription, 0, 0)
        Me.layoutManagerformxAttachmentType.SetColumnSpan(Me.label1strAttachmentTypeDescription, 1)
        Me.layoutManagerformxAttachmentType.SetRowSpan(Me.label1strAttachmentTypeDescription, 1)
        Me.label1strAttachmentTypeDescription.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1strAttachmentTypeDescription.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'textstrAttachmentTypeDescription
        '
        Me.textstrAttachmentTypeDescription.Location = New System.Drawing.Point(0, 0)
        Me.textstrAttachmentTypeDescription.Name = "textstrAttachmentTypeDescription"
        Me.textstrAttachmentTypeDescription.Tag = "strAttachmentTypeDescription"
        Me.textstrAttachmentTypeDescription.TabIndex = 0
        Me.textstrAttachmentTypeDescription.Size = New System.Drawing.Size(366, 22)
        Me.textstrAttachmentTypeDescription.MaxLength = 50
        Me.layoutManagerformxAttachmentType.Controls.Add(Me.textstrAttachmentTypeDescription, 1, 0)
        Me.layoutManagerformxAttachmentType.SetColumnSpan(Me.textstrAttachmentTypeDescription, 1)
        Me.layoutManagerformxAttachmentType.SetRowSpan(Me.textstrAttachmentTypeDescription, 1)
        Me.textstrAttachmentTypeDescription.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textstrAttachmentTypeDescription.MinimumSize = New System.Drawing.Size(366, 22)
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
        Me.layoutManagerformxAttachmentType.Controls.Add(Me.label1blnIsActive, 0, 1)
        Me.layoutManagerformxAttachmentType.SetColumnSpan(Me.label1blnIsActive, 1)
        Me.layoutManagerformxAttachmentType.SetRowSpan(Me.label1blnIsActive, 1)
        Me.label1blnIsActive.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1blnIsActive.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'checkblnIsActive
        '
        Me.checkblnIsActive.Location = New System.Drawing.Point(0, 0)
        Me.checkblnIsActive.Name = "checkblnIsActive"
        Me.checkblnIsActive.Tag = "blnIsActive"
        Me.checkblnIsActive.TabIndex = 1
        Me.checkblnIsActive.Size = New System.Drawing.Size(13, 13)
        Me.layoutManagerformxAttachmentType.Controls.Add(Me.checkblnIsActive, 1, 1)
        Me.layoutManagerformxAttachmentType.SetColumnSpan(Me.checkblnIsActive, 1)
        Me.layoutManagerformxAttachmentType.SetRowSpan(Me.checkblnIsActive, 1)
        Me.checkblnIsActive.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.checkblnIsActive.MinimumSize = New System.Drawing.Size(13, 13)
        '
        'userControlDataGridvwAttachmentType
        '
        Me.layoutManagerformxAttachmentType.Controls.Add(Me.userControlDataGridvwAttachmentType, 0, 2)
        Me.layoutManagerformxAttachmentType.SetColumnSpan(Me.userControlDataGridvwAttachmentType, 2)
        Me.layoutManagerformxAttachmentType.SetRowSpan(Me.userControlDataGridvwAttachmentType, 1)
        Me.userControlDataGridvwAttachmentType.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
        Me.userControlDataGridvwAttachmentType.MinimumSize = New System.Drawing.Size(100, 100)
        Me.userControlDataGridvwAttachmentType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controls.Add(Me.layoutManagerformxAttachmentType)
        Me.userControlDataGridvwAttachmentType.Name = "userControlDataGridvwAttachmentType"
        Me.userControlDataGridvwAttachmentType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridvwAttachmentType.DockPadding.All = 5
        Me.userControlDataGridvwAttachmentType.FillAtStartup = False
        Me.userControlDataGridvwAttachmentType.TabIndex = 6
        Me.userControlDataGridvwAttachmentType.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridvwAttachmentType.Size = New System.Drawing.Size(645, 350)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridvwAttachmentType.DataGrid
        '
        'xAttachmentTypeWorkWith
        '

        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "xAttachmentTypeWorkWith"
        Me.Text = "Work With xAttachmentType"
        AddHandler Load, AddressOf Me.vwAttachmentTypeUserControl_Load
        Me.layoutManagerformxAttachmentType.ResumeLayout(False)
        Me.layoutManagerformxAttachmentType.PerformLayout()
        CType(Me.textstrAttachmentTypeDescription, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

  Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
  Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
  Private layoutManagerformxAttachmentType As System.Windows.Forms.TableLayoutPanel
  Protected WithEvents label1strAttachmentTypeDescription As Infragistics.Win.Misc.UltraLabel
  Protected WithEvents textstrAttachmentTypeDescription As Infragistics.Win.UltraWinEditors.UltraTextEditor
  Protected WithEvents label1blnIsActive As Infragistics.Win.Misc.UltraLabel
  Protected WithEvents checkblnIsActive As Infragistics.Win.UltraWinEditors.UltraCheckEditor
  Protected WithEvents userControlDataGridvwAttachmentType As vwAttachmentTypeUserDataGrid
End Class
End Namespace
