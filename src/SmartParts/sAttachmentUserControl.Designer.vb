Namespace SmartParts
    Partial Public Class sAttachmentUserControl
        Inherits System.Windows.Forms.UserControl

        'UserControl overrides dispose to clean up the component list.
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
        <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(sAttachmentUserControl))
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
            Me.label1intForeignID = New Infragistics.Win.Misc.UltraLabel
            Me.textintForeignID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
            Me.userControlDataGridsAttachment = New sAttachmentUserDataGrid
            Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
            Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
            CType(Me.textintForeignID, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'label1intForeignID
            '
            Me.label1intForeignID.Name = "label1intForeignID"
            Me.label1intForeignID.TabIndex = 1
            Me.label1intForeignID.Tag = "labelintForeignID"
            Me.label1intForeignID.AutoSize = True
            Me.label1intForeignID.StyleSetName = "FieldUltraLabel"
            Me.label1intForeignID.Text = "int Foriegn ID  :"
            Me.label1intForeignID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1intForeignID.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
            Me.label1intForeignID.Appearance.ForeColor = System.Drawing.Color.Black
            Me.layoutManagerformxAttachment.Controls.Add(Me.label1intForeignID, 0, 0)
            Me.layoutManagerformxAttachment.SetColumnSpan(Me.label1intForeignID, 1)
            Me.layoutManagerformxAttachment.SetRowSpan(Me.label1intForeignID, 1)
            Me.label1intForeignID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1intForeignID.MinimumSize = New System.Drawing.Size(0, 0)
            '
            'textintForeignID
            '
            Me.textintForeignID.Location = New System.Drawing.Point(0, 0)
            Me.textintForeignID.Name = "textintForeignID"
            Me.textintForeignID.Tag = "intForeignID"
            Me.textintForeignID.TabIndex = 0
            Me.textintForeignID.Size = New System.Drawing.Size(51, 22)
            Me.textintForeignID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            AddHandler Me.textintForeignID.Enter, AddressOf Me.numericEditor_Enter
            Me.textintForeignID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
            Me.textintForeignID.MaskInput = "{LOC}-nnnnn"
            Me.layoutManagerformxAttachment.Controls.Add(Me.textintForeignID, 1, 0)
            Me.layoutManagerformxAttachment.SetColumnSpan(Me.textintForeignID, 1)
            Me.layoutManagerformxAttachment.SetRowSpan(Me.textintForeignID, 1)
            Me.textintForeignID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textintForeignID.MinimumSize = New System.Drawing.Size(51, 22)
            '
            'userControlDataGridsAttachment
            '
            Me.layoutManagerformxAttachment.Controls.Add(Me.userControlDataGridsAttachment, 0, 1)
            Me.layoutManagerformxAttachment.SetColumnSpan(Me.userControlDataGridsAttachment, 2)
            Me.layoutManagerformxAttachment.SetRowSpan(Me.userControlDataGridsAttachment, 1)
            Me.userControlDataGridsAttachment.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
            Me.userControlDataGridsAttachment.MinimumSize = New System.Drawing.Size(100, 100)
            Me.userControlDataGridsAttachment.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Controls.Add(Me.layoutManagerformxAttachment)
            Me.userControlDataGridsAttachment.Name = "userControlDataGridsAttachment"
            Me.userControlDataGridsAttachment.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridsAttachment.DockPadding.All = 5
            Me.userControlDataGridsAttachment.FillAtStartup = False
            Me.userControlDataGridsAttachment.TabIndex = 6
            Me.userControlDataGridsAttachment.Location = New System.Drawing.Point(0, 0)
            Me.userControlDataGridsAttachment.Size = New System.Drawing.Size(645, 350)
            '
            'ultraGridPrintDocument1
            '
            Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridsAttachment.DataGrid
            '
            'sAttachmentUserControl
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.DockPadding.All = 5
            Me.Name = "xAttachmentWorkWith"
            Me.Text = "Work With xAttachment"
            AddHandler Load, AddressOf Me.sAttachmentUserControl_Load
            Me.layoutManagerformxAttachment.ResumeLayout(False)
            Me.layoutManagerformxAttachment.PerformLayout()
            CType(Me.textintForeignID, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub

        Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
        Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
        Private layoutManagerformxAttachment As System.Windows.Forms.TableLayoutPanel
        Protected WithEvents label1intForeignID As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textintForeignID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Protected WithEvents userControlDataGridsAttachment As sAttachmentUserDataGrid

    End Class
End Namespace
