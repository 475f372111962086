Namespace SmartParts
    Partial Class vwStatusUserControl
        Inherits System.Windows.Forms.UserControl

        Private ultraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
        Private ultraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog

        Private smartPartInfo1 As Microsoft.Practices.CompositeUI.SmartParts.SmartPartInfo

#Region "Component Designer generated code "

        Private layoutManagerformxStatus As System.Windows.Forms.TableLayoutPanel
        Protected WithEvents label1strStatus As Infragistics.Win.Misc.UltraLabel
        Protected WithEvents textstrStatus As Infragistics.Win.UltraWinEditors.UltraTextEditor
        Protected WithEvents userControlDataGridvwStatus As NetAdvantage.SmartParts.vwStatusUserDataGrid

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
            Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(vwStatusUserControl))
            Me.layoutManagerformxStatus = New System.Windows.Forms.TableLayoutPanel
            Me.layoutManagerformxStatus.SuspendLayout()
            CType(Me.layoutManagerformxStatus, System.Windows.Forms.Panel).AutoSize = True
            Me.layoutManagerformxStatus.Dock = System.Windows.Forms.DockStyle.Fill
            Me.layoutManagerformxStatus.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
            Me.layoutManagerformxStatus.AutoScroll = False
            Me.layoutManagerformxStatus.Location = New System.Drawing.Point(0, 0)
            Me.layoutManagerformxStatus.Size = New System.Drawing.Size(0, 0)
            Me.layoutManagerformxStatus.ColumnCount = 2
            Me.layoutManagerformxStatus.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
            Me.layoutManagerformxStatus.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
            Me.layoutManagerformxStatus.RowCount = 2
            Me.layoutManagerformxStatus.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.layoutManagerformxStatus.RowStyles.Add(New System.Windows.Forms.RowStyle)
            Me.label1strStatus = New Infragistics.Win.Misc.UltraLabel
            Me.textstrStatus = New Infragistics.Win.UltraWinEditors.UltraTextEditor
            Me.userControlDataGridvwStatus = New NetAdvantage.SmartParts.vwStatusUserDataGrid
            Me.ultraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
            Me.ultraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
            CType(Me.textstrStatus, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'label1strStatus
            '
            Me.label1strStatus.Name = "label1strStatus"
            Me.label1strStatus.TabIndex = 1
            Me.label1strStatus.Tag = "labelstrStatus"
            CType(Me.label1strStatus, Infragistics.Win.Misc.AutoSizeControlBase).AutoSize = True
            CType(Me.label1strStatus, Infragistics.Win.UltraControlBase).StyleSetName = "FieldUltraLabel"
            CType(Me.label1strStatus, Infragistics.Win.Misc.ControlBase).Text = "str Status  :"
            CType(Me.label1strStatus, Infragistics.Win.Misc.ControlBase).Appearance.TextVAlign = CType(2, Infragistics.Win.VAlign)
            Me.label1strStatus.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left
            CType(Me.label1strStatus, Infragistics.Win.Misc.ControlBase).Appearance.ForeColor = System.Drawing.Color.Black

            Me.layoutManagerformxStatus.Controls.Add(Me.label1strStatus, 0, 0)
            Me.layoutManagerformxStatus.SetColumnSpan(Me.label1strStatus, 1)
            Me.layoutManagerformxStatus.SetRowSpan(Me.label1strStatus, 1)
            Me.label1strStatus.Margin = New System.Windows.Forms.Padding(3, 1, 5, 2)
            Me.label1strStatus.MinimumSize = New System.Drawing.Size(0, 0)
            '
            'textstrStatus
            '
            Me.textstrStatus.Location = New System.Drawing.Point(0, 0)
            Me.textstrStatus.Name = "textstrStatus"
            Me.textstrStatus.Tag = "strStatus"
            Me.textstrStatus.TabIndex = 0
            Me.textstrStatus.Size = New System.Drawing.Size(366, 22)
            CType(Me.textstrStatus, Infragistics.Win.UltraWinEditors.TextEditorControlBase).MaxLength = 50
            Me.layoutManagerformxStatus.Controls.Add(Me.textstrStatus, 1, 0)
            Me.layoutManagerformxStatus.SetColumnSpan(Me.textstrStatus, 1)
            Me.layoutManagerformxStatus.SetRowSpan(Me.textstrStatus, 1)
            Me.textstrStatus.Margin = New System.Windows.Forms.Padding(0, 1, 3, 2)
            Me.textstrStatus.MinimumSize = New System.Drawing.Size(366, 22)
            '
            'userControlDataGridvwStatus
            '
            Me.layoutManagerformxStatus.Controls.Add(Me.userControlDataGridvwStatus, 0, 1)
            Me.layoutManagerformxStatus.SetColumnSpan(Me.userControlDataGridvwStatus, 2)
            Me.layoutManagerformxStatus.SetRowSpan(Me.userControlDataGridvwStatus, 1)
            Me.userControlDataGridvwStatus.Margin = New System.Windows.Forms.Padding(5, 10, 5, 10)
            Me.userControlDataGridvwStatus.MinimumSize = New System.Drawing.Size(100, 100)
            Me.userControlDataGridvwStatus.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Controls.Add(Me.layoutManagerformxStatus)
            Me.userControlDataGridvwStatus.Name = "userControlDataGridvwStatus"
            Me.userControlDataGridvwStatus.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridvwStatus.DockPadding.All = 5
            Me.userControlDataGridvwStatus.FillAtStartup = False
            Me.userControlDataGridvwStatus.TabIndex = 6
            Me.userControlDataGridvwStatus.Location = New System.Drawing.Point(0, 0)
            Me.userControlDataGridvwStatus.Size = New System.Drawing.Size(645, 350)


            Me.ultraGridPrintDocument1.Grid = userControlDataGridvwStatus.DataGrid
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.DockPadding.All = 5
            Me.Name = "xStatusWorkWith"
            Me.Text = "Work With xStatus"

            AddHandler Me.Load, AddressOf vwStatusUserControl_Load

            Me.layoutManagerformxStatus.ResumeLayout(False)
            Me.layoutManagerformxStatus.PerformLayout()
            CType(Me.textstrStatus, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub

#End Region

    End Class
End Namespace
