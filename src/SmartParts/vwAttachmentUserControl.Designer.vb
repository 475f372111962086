Option Strict Off
Option Explicit On

Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Misc
Namespace SmartParts
Partial Class vwAttachmentUserControl
    Inherits System.Windows.Forms.UserControl

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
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
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(vwAttachmentUserControl))
        Me.layoutManagerformxAttachment = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformxAttachment.SuspendLayout()
        Me.layoutManagerformxAttachment.AutoSize = True
        Me.layoutManagerformxAttachment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformxAttachment.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformxAttachment.AutoScroll = False
        Me.layoutManagerformxAttachment.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformxAttachment.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformxAttachment.ColumnCount = 2
        Me.layoutManagerformxAttachment.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformxAttachment.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformxAttachment.RowCount = 2
        Me.layoutManagerformxAttachment.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformxAttachment.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.label1intAttachmentID = New Infragistics.Win.Misc.UltraLabel
        Me.textintAttachmentID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.userControlDataGridvwAttachment = New vwAttachmentUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        CType(Me.textintAttachmentID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'label1intAttachmentID
        '
        Me.label1intAttachmentID.Name = "label1intAttachmentID"
        Me.label1intAttachmentID.TabIndex = 1
        Me.label1intAttachmentID.Tag = "labelintAttachmentID"
        Me.label1intAttachmentID.AutoSize = True
        Me.label1intAttachmentID.StyleSetName = "FieldUltraLabel"
        Me.label1intAttachmentID.Text = "int Attachment ID  :"
        Me.label1intAttachmentID.Appearance.TextVAlign = Infragistics.Win.VAlign.Top
        Me.label1intAttachmentID.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.label1intAttachmentID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformxAttachment.Controls.Add(Me.label1intAttachmentID, 0, 0)
        Me.layoutManagerformxAttachment.SetColumnSpan(Me.label1intAttachmentID, 1)
        Me.layoutManagerformxAttachment.SetRowSpan(Me.label1intAttachmentID, 1)
        Me.label1intAttachmentID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1intAttachmentID.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'textintAttachmentID
        '
        Me.textintAttachmentID.Location = New System.Drawing.Point(0, 0)
        Me.textintAttachmentID.Name = "textintAttachmentID"
        Me.textintAttachmentID.Tag = "intAttachmentID"
        Me.textintAttachmentID.TabIndex = 0
        Me.textintAttachmentID.Size = New System.Drawing.Size(51, 22)
        Me.textintAttachmentID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textintAttachmentID.Enter, AddressOf numericEditor_Enter

        Me.textintAttachmentID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.textintAttachmentID.MaskInput = "{LOC}-nnnnn"
        Me.layoutManagerformxAttachment.Controls.Add(Me.textintAttachmentID, 1, 0)
        Me.layoutManagerformxAttachment.SetColumnSpan(Me.textintAttachmentID, 1)
        Me.layoutManagerformxAttachment.SetRowSpan(Me.textintAttachmentID, 1)
        Me.textintAttachmentID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textintAttachmentID.MinimumSize = New System.Drawing.Size(51, 22)
        '
        'userControlDataGridvwAttachment
        '
        Me.layoutManagerformxAttachment.Controls.Add(Me.userControlDataGridvwAttachment, 0, 1)
        Me.layoutManagerformxAttachment.SetColumnSpan(Me.userControlDataGridvwAttachment, 2)
        Me.layoutManagerformxAttachment.SetRowSpan(Me.userControlDataGridvwAttachment, 1)
        Me.userControlDataGridvwAttachment.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
        Me.userControlDataGridvwAttachment.MinimumSize = New System.Drawing.Size(100, 100)
        Me.userControlDataGridvwAttachment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controls.Add(Me.layoutManagerformxAttachment)
        Me.userControlDataGridvwAttachment.Name = "userControlDataGridvwAttachment"
        Me.userControlDataGridvwAttachment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridvwAttachment.DockPadding.All = 5
        Me.userControlDataGridvwAttachment.FillAtStartup = False
        Me.userControlDataGridvwAttachment.TabIndex = 6
        Me.userControlDataGridvwAttachment.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridvwAttachment.Size = New System.Drawing.Size(645, 350)
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridvwAttachment.DataGrid
        '
        'xAttachment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "xAttachmentWorkWith"
        Me.Text = "Work With xAttachment"

        AddHandler Me.Load, AddressOf vwAttachmentUserControl_Load

        Me.layoutManagerformxAttachment.ResumeLayout(False)
        Me.layoutManagerformxAttachment.PerformLayout()
        CType(Me.textintAttachmentID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#Region "Controlar declaration"

    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument

    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog

    Private layoutManagerformxAttachment As System.Windows.Forms.TableLayoutPanel

    Protected WithEvents label1intAttachmentID As Infragistics.Win.Misc.UltraLabel
 
    Protected WithEvents textintAttachmentID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
  
    Protected WithEvents userControlDataGridvwAttachment As vwAttachmentUserDataGrid

#End Region
End Class
End Namespace
