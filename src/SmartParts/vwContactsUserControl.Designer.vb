Imports Microsoft.VisualBasic
Imports System
Imports System.Diagnostics

Namespace SmartParts
Partial Class vwContactsUserControl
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
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(vwContactsUserControl))
        Me.layoutManagerformxContacts = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformxContacts.SuspendLayout()
        Me.layoutManagerformxContacts.AutoSize = True
        Me.layoutManagerformxContacts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformxContacts.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformxContacts.AutoScroll = False
        Me.layoutManagerformxContacts.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformxContacts.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformxContacts.ColumnCount = 2
        Me.layoutManagerformxContacts.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformxContacts.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformxContacts.RowCount = 4
        Me.layoutManagerformxContacts.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformxContacts.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformxContacts.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformxContacts.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.label1strCode = New Infragistics.Win.Misc.UltraLabel
        Me.textstrCode = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1strFirstName = New Infragistics.Win.Misc.UltraLabel
        Me.textstrFirstName = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.label1strLastName = New Infragistics.Win.Misc.UltraLabel
        Me.textstrLastName = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.userControlDataGridvwContacts = New NetAdvantage.SmartParts.vwContactsUserDataGrid
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        CType(Me.textstrCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textstrFirstName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textstrLastName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'label1strCode
        '
        Me.label1strCode.Name = "label1strCode"
        Me.label1strCode.TabIndex = 1
        Me.label1strCode.Tag = "labelstrCode"
        Me.label1strCode.AutoSize = True
        Me.label1strCode.StyleSetName = "FieldUltraLabel"
        Me.label1strCode.Text = "str Code    :"
        Me.label1strCode.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1strCode.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1strCode.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformxContacts.Controls.Add(Me.label1strCode, 0, 0)
        Me.layoutManagerformxContacts.SetColumnSpan(Me.label1strCode, 1)
        Me.layoutManagerformxContacts.SetRowSpan(Me.label1strCode, 1)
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
        Me.layoutManagerformxContacts.Controls.Add(Me.textstrCode, 1, 0)
        Me.layoutManagerformxContacts.SetColumnSpan(Me.textstrCode, 1)
        Me.layoutManagerformxContacts.SetRowSpan(Me.textstrCode, 1)
        Me.textstrCode.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textstrCode.MinimumSize = New System.Drawing.Size(366, 22)
        '
        'label1strFirstName
        '
        Me.label1strFirstName.Name = "label1strFirstName"
        Me.label1strFirstName.TabIndex = 1
        Me.label1strFirstName.Tag = "labelstrFirstName"
        Me.label1strFirstName.AutoSize = True
        Me.label1strFirstName.StyleSetName = "FieldUltraLabel"
        Me.label1strFirstName.Text = "str First Name    :"
        Me.label1strFirstName.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1strFirstName.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1strFirstName.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformxContacts.Controls.Add(Me.label1strFirstName, 0, 1)
        Me.layoutManagerformxContacts.SetColumnSpan(Me.label1strFirstName, 1)
        Me.layoutManagerformxContacts.SetRowSpan(Me.label1strFirstName, 1)
        Me.label1strFirstName.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1strFirstName.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'textstrFirstName
        '
        Me.textstrFirstName.Location = New System.Drawing.Point(0, 0)
        Me.textstrFirstName.Name = "textstrFirstName"
        Me.textstrFirstName.Tag = "strFirstName"
        Me.textstrFirstName.TabIndex = 1
        Me.textstrFirstName.Size = New System.Drawing.Size(366, 22)
        Me.textstrFirstName.MaxLength = 50
        Me.layoutManagerformxContacts.Controls.Add(Me.textstrFirstName, 1, 1)
        Me.layoutManagerformxContacts.SetColumnSpan(Me.textstrFirstName, 1)
        Me.layoutManagerformxContacts.SetRowSpan(Me.textstrFirstName, 1)
        Me.textstrFirstName.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textstrFirstName.MinimumSize = New System.Drawing.Size(366, 22)
        '
        'label1strLastName
        '
        Me.label1strLastName.Name = "label1strLastName"
        Me.label1strLastName.TabIndex = 1
        Me.label1strLastName.Tag = "labelstrLastName"
        Me.label1strLastName.AutoSize = True
        Me.label1strLastName.StyleSetName = "FieldUltraLabel"
        Me.label1strLastName.Text = "str Last Name    :"
        Me.label1strLastName.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1strLastName.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
        Me.label1strLastName.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformxContacts.Controls.Add(Me.label1strLastName, 0, 2)
        Me.layoutManagerformxContacts.SetColumnSpan(Me.label1strLastName, 1)
        Me.layoutManagerformxContacts.SetRowSpan(Me.label1strLastName, 1)
        Me.label1strLastName.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1strLastName.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'textstrLastName
        '
        Me.textstrLastName.Location = New System.Drawing.Point(0, 0)
        Me.textstrLastName.Name = "textstrLastName"
        Me.textstrLastName.Tag = "strLastName"
        Me.textstrLastName.TabIndex = 2
        Me.textstrLastName.Size = New System.Drawing.Size(366, 22)
        Me.textstrLastName.MaxLength = 50
        Me.layoutManagerformxContacts.Controls.Add(Me.textstrLastName, 1, 2)
        Me.layoutManagerformxContacts.SetColumnSpan(Me.textstrLastName, 1)
        Me.layoutManagerformxContacts.SetRowSpan(Me.textstrLastName, 1)
        Me.textstrLastName.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textstrLastName.MinimumSize = New System.Drawing.Size(366, 22)
        '
        'userControlDataGridvwContacts
        '
        Me.layoutManagerformxContacts.Controls.Add(Me.userControlDataGridvwContacts, 0, 3)
        Me.layoutManagerformxContacts.SetColumnSpan(Me.userControlDataGridvwContacts, 2)
        Me.layoutManagerformxContacts.SetRowSpan(Me.userControlDataGridvwContacts, 1)
        Me.userControlDataGridvwContacts.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
        Me.userControlDataGridvwContacts.MinimumSize = New System.Drawing.Size(100, 100)
        Me.userControlDataGridvwContacts.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'vwContactsUserControl
        '
        Me.Controls.Add(Me.layoutManagerformxContacts)
        Me.userControlDataGridvwContacts.Name = "userControlDataGridvwContacts"
        Me.userControlDataGridvwContacts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridvwContacts.DockPadding.All = 5
        Me.userControlDataGridvwContacts.FillAtStartup = False
        Me.userControlDataGridvwContacts.TabIndex = 6
        Me.userControlDataGridvwContacts.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridvwContacts.Size = New System.Drawing.Size(645, 350)
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridvwContacts.DataGrid
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "xContactsWorkWith"
        Me.Text = "Work With xContacts"
        AddHandler Load, AddressOf Me.vwContactsUserControl_Load
        Me.layoutManagerformxContacts.ResumeLayout(False)
        Me.layoutManagerformxContacts.PerformLayout()
        CType(Me.textstrCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textstrFirstName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textstrLastName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Private layoutManagerformxContacts As System.Windows.Forms.TableLayoutPanel
    Protected WithEvents label1strCode As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textstrCode As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1strFirstName As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textstrFirstName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1strLastName As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textstrLastName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents userControlDataGridvwContacts As vwContactsUserDataGrid
End Class
End Namespace
