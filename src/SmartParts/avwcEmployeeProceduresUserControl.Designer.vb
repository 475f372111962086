Option Strict Off
Option Explicit On

Namespace SmartParts
Partial Class avwcEmployeeProceduresUserControl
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
	Private components As System.ComponentModel.IContainer
    Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog

    Private layoutManagerformaEmployeeProcedures As System.Windows.Forms.TableLayoutPanel

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(avwcEmployeeProceduresUserControl))
        Me.layoutManagerformaEmployeeProcedures = New System.Windows.Forms.TableLayoutPanel
        Me.layoutManagerformaEmployeeProcedures.SuspendLayout()
        Me.layoutManagerformaEmployeeProcedures.AutoSize = True
        Me.layoutManagerformaEmployeeProcedures.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutManagerformaEmployeeProcedures.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.layoutManagerformaEmployeeProcedures.AutoScroll = False
        Me.layoutManagerformaEmployeeProcedures.Location = New System.Drawing.Point(0, 0)
        Me.layoutManagerformaEmployeeProcedures.Size = New System.Drawing.Size(0, 0)
        Me.layoutManagerformaEmployeeProcedures.ColumnCount = 2
        Me.layoutManagerformaEmployeeProcedures.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaEmployeeProcedures.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.layoutManagerformaEmployeeProcedures.RowCount = 3
        Me.layoutManagerformaEmployeeProcedures.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaEmployeeProcedures.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.layoutManagerformaEmployeeProcedures.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.label1intContactID = New Infragistics.Win.Misc.UltraLabel
        Me.textintContactID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.label1intProcedureID = New Infragistics.Win.Misc.UltraLabel
        Me.textintProcedureID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.userControlDataGridavwcEmployeeProcedures = New avwcEmployeeProceduresUserDataGrid()
        Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        CType(Me.textintContactID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.textintProcedureID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'label1intContactID
        '
        Me.label1intContactID.Name = "label1intContactID"
        Me.label1intContactID.TabIndex = 1
        Me.label1intContactID.Tag = "labelintContactID"
        Me.label1intContactID.AutoSize = True
        Me.label1intContactID.StyleSetName = "FieldUltraLabel"
        Me.label1intContactID.Text = "int Contact ID  :"
        Me.label1intContactID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1intContactID.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)), System.Windows.Forms.AnchorStyles)
        Me.label1intContactID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformaEmployeeProcedures.Controls.Add(Me.label1intContactID, 0, 0)
        Me.layoutManagerformaEmployeeProcedures.SetColumnSpan(Me.label1intContactID, 1)
        Me.layoutManagerformaEmployeeProcedures.SetRowSpan(Me.label1intContactID, 1)
        Me.label1intContactID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1intContactID.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'textintContactID
        '
        Me.textintContactID.Location = New System.Drawing.Point(0, 0)
        Me.textintContactID.Name = "textintContactID"
        Me.textintContactID.Tag = "intContactID"
        Me.textintContactID.TabIndex = 0
        Me.textintContactID.Size = New System.Drawing.Size(51, 22)
        Me.textintContactID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textintContactID.Enter, AddressOf Me.numericEditor_Enter
        Me.textintContactID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.textintContactID.MaskInput = "{LOC}-nnnnn"
        Me.layoutManagerformaEmployeeProcedures.Controls.Add(Me.textintContactID, 1, 0)
        Me.layoutManagerformaEmployeeProcedures.SetColumnSpan(Me.textintContactID, 1)
        Me.layoutManagerformaEmployeeProcedures.SetRowSpan(Me.textintContactID, 1)
        Me.textintContactID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textintContactID.MinimumSize = New System.Drawing.Size(51, 22)
        '
        'label1intProcedureID
        '
        Me.label1intProcedureID.Name = "label1intProcedureID"
        Me.label1intProcedureID.TabIndex = 1
        Me.label1intProcedureID.Tag = "labelintProcedureID"
        Me.label1intProcedureID.AutoSize = True
        Me.label1intProcedureID.StyleSetName = "FieldUltraLabel"
        Me.label1intProcedureID.Text = "int Procedure ID  :"
        Me.label1intProcedureID.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.label1intProcedureID.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)), System.Windows.Forms.AnchorStyles)
        Me.label1intProcedureID.Appearance.ForeColor = System.Drawing.Color.Black
        Me.layoutManagerformaEmployeeProcedures.Controls.Add(Me.label1intProcedureID, 0, 1)
        Me.layoutManagerformaEmployeeProcedures.SetColumnSpan(Me.label1intProcedureID, 1)
        Me.layoutManagerformaEmployeeProcedures.SetRowSpan(Me.label1intProcedureID, 1)
        Me.label1intProcedureID.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
        Me.label1intProcedureID.MinimumSize = New System.Drawing.Size(0, 0)
        '
        'textintProcedureID
        '
        Me.textintProcedureID.Location = New System.Drawing.Point(0, 0)
        Me.textintProcedureID.Name = "textintProcedureID"
        Me.textintProcedureID.Tag = "intProcedureID"
        Me.textintProcedureID.TabIndex = 1
        Me.textintProcedureID.Size = New System.Drawing.Size(51, 22)
        Me.textintProcedureID.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        AddHandler Me.textintProcedureID.Enter, AddressOf Me.numericEditor_Enter
        Me.textintProcedureID.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.textintProcedureID.MaskInput = "{LOC}-nnnnn"
        Me.layoutManagerformaEmployeeProcedures.Controls.Add(Me.textintProcedureID, 1, 1)
        Me.layoutManagerformaEmployeeProcedures.SetColumnSpan(Me.textintProcedureID, 1)
        Me.layoutManagerformaEmployeeProcedures.SetRowSpan(Me.textintProcedureID, 1)
        Me.textintProcedureID.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
        Me.textintProcedureID.MinimumSize = New System.Drawing.Size(51, 22)
        '
        'userControlDataGridavwcEmployeeProcedures
        '
        Me.layoutManagerformaEmployeeProcedures.Controls.Add(Me.userControlDataGridavwcEmployeeProcedures, 0, 2)
        Me.layoutManagerformaEmployeeProcedures.SetColumnSpan(Me.userControlDataGridavwcEmployeeProcedures, 2)
        Me.layoutManagerformaEmployeeProcedures.SetRowSpan(Me.userControlDataGridavwcEmployeeProcedures, 1)
        Me.userControlDataGridavwcEmployeeProcedures.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
        Me.userControlDataGridavwcEmployeeProcedures.MinimumSize = New System.Drawing.Size(100, 100)
        Me.userControlDataGridavwcEmployeeProcedures.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Controls.Add(Me.layoutManagerformaEmployeeProcedures)
        Me.userControlDataGridavwcEmployeeProcedures.Name = "userControlDataGridavwcEmployeeProcedures"
        Me.userControlDataGridavwcEmployeeProcedures.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridavwcEmployeeProcedures.DockPadding.All = 5
        Me.userControlDataGridavwcEmployeeProcedures.FillAtStartup = False
        Me.userControlDataGridavwcEmployeeProcedures.TabIndex = 6
        Me.userControlDataGridavwcEmployeeProcedures.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwcEmployeeProcedures.Size = New System.Drawing.Size(645, 350)
        '
        'ultraGridPrintDocument1
        '
        Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridavwcEmployeeProcedures.DataGrid
        '
        'aEmployeeProcedures
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.DockPadding.All = 5
        Me.Name = "aEmployeeProceduresWorkWith"
        Me.Text = "Work With aEmployeeProcedures"
        AddHandler Me.Load, AddressOf Me.avwcEmployeeProceduresUserControl_Load
        Me.layoutManagerformaEmployeeProcedures.ResumeLayout(False)
        Me.layoutManagerformaEmployeeProcedures.PerformLayout()
        CType(Me.textintContactID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.textintProcedureID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Protected WithEvents label1intContactID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textintContactID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents label1intProcedureID As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textintProcedureID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Protected WithEvents userControlDataGridavwcEmployeeProcedures As avwcEmployeeProceduresUserDataGrid

End Class
End Namespace
