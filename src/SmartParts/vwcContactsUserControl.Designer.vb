Imports NetAdvantage.WorkItems
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Misc

Namespace SmartParts
Partial Class vwcContactsUserControl
    Inherits System.Windows.Forms.UserControl

    Private components As System.ComponentModel.IContainer

    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog

    Private layoutManagerformxContacts As System.Windows.Forms.TableLayoutPanel

    Protected WithEvents label1intCompanyID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textintCompanyID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents userControlDataGridvwcContacts As NetAdvantage.SmartParts.vwcContactsUserDataGrid

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        ' Required for Windows Forms Designer support
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(NetAdvantage.SmartParts.vwcContactsUserControl))
        Me.layoutManagerformxContacts = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformxContacts.SuspendLayout()
        '
        'layoutManagerformxContacts
        '
        Me.layoutManagerformxContacts.AutoSize = True
        Me.layoutManagerformxContacts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformxContacts.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformxContacts.AutoScroll = False
        Me.layoutManagerformxContacts.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformxContacts.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformxContacts.ColumnCount = 2
        Me.layoutManagerformxContacts.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformxContacts.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformxContacts.RowCount = 2
        Me.layoutManagerformxContacts.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformxContacts.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.label1intCompanyID = New Infragistics.Win.Misc.UltraLabel
        Me.textintCompanyID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.userControlDataGridvwcContacts = New NetAdvantage.SmartParts.vwcContactsUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        CType(Me.textintCompanyID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'label1intCompanyID
        '
        Me.label1intCompanyID.Name = "label1intCompanyID"
        Me.label1intCompanyID.TabIndex = 1
        Me.label1intCompanyID.Tag = "labelintCompanyID"
        Me.label1intCompanyID.AutoSize = True
        Me.label1intCompanyID.StyleSetName = "FieldUltraLabel"
        Me.label1intCompanyID.Text = "int Co ID   :"
        Me.label1intCompanyID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1intCompanyID.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1intCompanyID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformxContacts.Controls.Add(Me.label1intCompanyID, 0, 0)
        Me.layoutManagerformxContacts.SetColumnSpan(Me.label1intCompanyID, 1)
        Me.layoutManagerformxContacts.SetRowSpan(Me.label1intCompanyID, 1)
        Me.label1intCompanyID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1intCompanyID.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'textintCompanyID
        '
        Me.textintCompanyID.Location = New System.Drawing.Point(0, 0)
        Me.textintCompanyID.Name = "textintCompanyID"
        Me.textintCompanyID.Tag = "intCompanyID"
        Me.textintCompanyID.TabIndex = 0
        Me.textintCompanyID.Size = New System.Drawing.Size(99, 22)
        Me.textintCompanyID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textintCompanyID.Enter, AddressOf Me.numericEditor_Enter
        Me.textintCompanyID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.textintCompanyID.MaxValue = New Decimal(New Integer() {-1, -1, -1, 0})
        Me.textintCompanyID.MinValue = New Decimal(New Integer() {-1, -1, -1, -2147483648})
        Me.textintCompanyID.MaskInput = "{LOC}-nnnnnnnnnnnn"
        Me.layoutManagerformxContacts.Controls.Add(Me.textintCompanyID, 1, 0)
        Me.layoutManagerformxContacts.SetColumnSpan(Me.textintCompanyID, 1)
        Me.layoutManagerformxContacts.SetRowSpan(Me.textintCompanyID, 1)
        Me.textintCompanyID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textintCompanyID.MinimumSize = New System.Drawing.Size(99, 22)
        '
        'userControlDataGridvwcContacts
        '
        Me.layoutManagerformxContacts.Controls.Add(Me.userControlDataGridvwcContacts, 0, 1)
        Me.layoutManagerformxContacts.SetColumnSpan(Me.userControlDataGridvwcContacts, 2)
        Me.layoutManagerformxContacts.SetRowSpan(Me.userControlDataGridvwcContacts, 1)
        Me.userControlDataGridvwcContacts.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
        Me.userControlDataGridvwcContacts.MinimumSize = New System.Drawing.Size(100, 100)
        Me.userControlDataGridvwcContacts.Dock = DockStyle.Fill
        Me.Controls.Add(Me.layoutManagerformxContacts)
        Me.userControlDataGridvwcContacts.Name = "userControlDataGridvwcContacts"
        Me.userControlDataGridvwcContacts.Dock = DockStyle.Fill
        Me.userControlDataGridvwcContacts.DockPadding.All = 5
        Me.userControlDataGridvwcContacts.FillAtStartup = False
        Me.userControlDataGridvwcContacts.TabIndex = 6
        Me.userControlDataGridvwcContacts.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridvwcContacts.Size = New System.Drawing.Size(645, 350)

        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridvwcContacts.DataGrid

        '
        'vwcContactsUserControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font

        Me.DockPadding.All = 5
        Me.Name = "xContactsWorkWith"
        Me.Text = "Work With xContacts"
        AddHandler Me.Load, AddressOf Me.vwcContactsUserControl_Load
        Me.layoutManagerformxContacts.ResumeLayout(False)
        Me.layoutManagerformxContacts.PerformLayout()
        CType(Me.textintCompanyID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
