Namespace SmartParts
    Partial Public Class vwPrivilegesUserControl
        Inherits System.Windows.Forms.UserControl

        ''' <summary>
        ''' Clean up any resources being used.
        ''' </summary>
        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub

        Private components As System.ComponentModel.IContainer = Nothing

        Private layoutManagerformxPrivileges As System.Windows.Forms.TableLayoutPanel
        Protected WithEvents label1strDescription As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textstrDescription As Infragistics.Win.UltraWinEditors.UltraTextEditor

        ''' <summary>
        ''' control dataGrid vwPrivilegesWorkWith
        ''' </summary>
        Protected WithEvents userControlDataGridvwPrivileges As vwPrivilegesUserDataGrid
        '
        ' Printing Document
        '
        Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
        '
        ' Printing Preview Dialog
        '
        Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog

        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.
        'Do not modify it using the code editor.
        <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(vwPrivilegesUserControl))
            Me.layoutManagerformxPrivileges = New System.Windows.Forms.TableLayoutPanel
            Me.layoutManagerformxPrivileges.SuspendLayout()
            '
            'layoutManagerformxPrivileges
            '
            Me.layoutManagerformxPrivileges.AutoSize = True
            Me.layoutManagerformxPrivileges.Dock = System.Windows.Forms.DockStyle.Fill
            Me.layoutManagerformxPrivileges.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
            Me.layoutManagerformxPrivileges.AutoScroll = False
            Me.layoutManagerformxPrivileges.Location = New System.Drawing.Point(0, 0)
            Me.layoutManagerformxPrivileges.Size = New System.Drawing.Size(0, 0)
            Me.layoutManagerformxPrivileges.ColumnCount = 2
            Me.layoutManagerformxPrivileges.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
            Me.layoutManagerformxPrivileges.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
            Me.layoutManagerformxPrivileges.RowCount = 2
            Me.layoutManagerformxPrivileges.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformxPrivileges.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.label1strDescription = New Infragistics.Win.Misc.UltraLabel
            Me.textstrDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor
            Me.userControlDataGridvwPrivileges = New vwPrivilegesUserDataGrid
            Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
            Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
            CType(Me.textstrDescription, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'label1strDescription
            '
            Me.label1strDescription.Name = "label1strDescription"
            Me.label1strDescription.TabIndex = 1
            Me.label1strDescription.Tag = "labelstrDescription"
            Me.label1strDescription.AutoSize = True
            Me.label1strDescription.StyleSetName = "FieldUltraLabel"
            Me.label1strDescription.Text = "str Description :"
            Me.label1strDescription.Appearance.TextVAlign = Infragistics.Win.VAlign.Middle
            Me.label1strDescription.Anchor = System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top
            Me.label1strDescription.Appearance.ForeColor = System.Drawing.Color.Black
            Me.layoutManagerformxPrivileges.Controls.Add(Me.label1strDescription, 0, 0)
            Me.layoutManagerformxPrivileges.SetColumnSpan(Me.label1strDescription, 1)
            Me.layoutManagerformxPrivileges.SetRowSpan(Me.label1strDescription, 1)
            Me.label1strDescription.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1strDescription.MinimumSize = New System.Drawing.Size(0, 0)
            '
            'textstrDescription
            '
            Me.textstrDescription.Location = New System.Drawing.Point(0, 0)
            Me.textstrDescription.Name = "textstrDescription"
            Me.textstrDescription.Tag = "strDescription"
            Me.textstrDescription.TabIndex = 0
            Me.textstrDescription.Size = New System.Drawing.Size(366, 22)
            Me.textstrDescription.MaxLength = 50
            Me.layoutManagerformxPrivileges.Controls.Add(Me.textstrDescription, 1, 0)
            Me.layoutManagerformxPrivileges.SetColumnSpan(Me.textstrDescription, 1)
            Me.layoutManagerformxPrivileges.SetRowSpan(Me.textstrDescription, 1)
            Me.textstrDescription.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textstrDescription.MinimumSize = New System.Drawing.Size(366, 22)
            Me.layoutManagerformxPrivileges.Controls.Add(Me.userControlDataGridvwPrivileges, 0, 1)
            Me.layoutManagerformxPrivileges.SetColumnSpan(Me.userControlDataGridvwPrivileges, 2)
            Me.layoutManagerformxPrivileges.SetRowSpan(Me.userControlDataGridvwPrivileges, 1)
            Me.userControlDataGridvwPrivileges.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
            Me.userControlDataGridvwPrivileges.MinimumSize = New System.Drawing.Size(100, 100)
            Me.userControlDataGridvwPrivileges.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Controls.Add(Me.layoutManagerformxPrivileges)
            Me.userControlDataGridvwPrivileges.Name = "userControlDataGridvwPrivileges"
            Me.userControlDataGridvwPrivileges.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridvwPrivileges.DockPadding.All = 5
            Me.userControlDataGridvwPrivileges.FillAtStartup = False
            Me.userControlDataGridvwPrivileges.TabIndex = 6
            Me.userControlDataGridvwPrivileges.Location = New System.Drawing.Point(0, 0)
            Me.userControlDataGridvwPrivileges.Size = New System.Drawing.Size(645, 350)
            Me.ultraGridPrintDocument1.Grid = Me.userControlDataGridvwPrivileges.DataGrid
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.DockPadding.All = 5
            Me.Name = "xPrivilegesWorkWith"
            Me.Text = "Work With xPrivileges"
            '
            'xPrivilegesWorkWith
            '
            AddHandler Me.Load, AddressOf Me.vwPrivilegesUserControl_Load
            Me.layoutManagerformxPrivileges.ResumeLayout(False)
            Me.layoutManagerformxPrivileges.PerformLayout()
            CType(Me.textstrDescription, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)
        End Sub

    End Class
End Namespace
