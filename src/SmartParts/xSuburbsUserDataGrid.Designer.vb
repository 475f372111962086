Imports Infragistics.Win.UltraWinGrid
Imports NetAdvantage.Controls

Namespace SmartParts
    Partial Class xSuburbsUserDataGrid
        Inherits System.Windows.Forms.UserControl

#Region " Infragistic Windows Form Designer generated code "

        Private userControlDataGridxSuburbs As xSuburbsDataGrid

        'Required by the Infragistics Windows Form Designer
        Private components As System.ComponentModel.IContainer

        Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            ' Do not change this method.  Put cleanup code in Dispose(ByVal disposing As Boolean) below.
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub


        Private Sub InitializeComponent()
            ' NOTE: The following procedure is required by the Infragistics Windows Form Designer
            ' It can be modified using the Infragistics Windows Form Designer.  
            ' Do not modify it using the code editor.
            Me.userControlDataGridxSuburbs = New xSuburbsDataGrid
            CType(Me.userControlDataGridxSuburbs, System.ComponentModel.ISupportInitialize).BeginInit()
            Dim band1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("xSuburbs", -1)
            Dim column1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SuburbID")
            Dim appearance6 As Infragistics.Win.Appearance
            Dim column2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SuburbName")
            Me.SuspendLayout()
            '
            'appearance6
            '
            appearance6 = New Infragistics.Win.Appearance
            '
            'column1
            '
            column1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            column1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            column1.Header.Caption = StringResources.xSuburbsSuburbIDDescription
            column1.Width = 99
            appearance6.TextHAlign = Infragistics.Win.HAlign.Right
            column1.MaskInput = "{LOC}-nnnnnnnnnnnn"
            column1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
            column1.Format = ""
            column1.CellAppearance = appearance6
            column1.Hidden = True
            '
            'appearance2
            '
            Dim appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
            '
            'column2
            '
            column2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            column2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
            column2.Header.Caption = StringResources.xSuburbsSuburbNameDescription
            column2.Width = 296
            column2.Format = ""
            column2.CellAppearance = appearance2
            band1.Columns.Add(column2)
            column2.Header.VisiblePosition = 0
            band1.Columns.Add(column1)
            column1.Header.VisiblePosition = 1
            '
            'userControlDataGridxSuburbs
            '
            Me.userControlDataGridxSuburbs.Visible = True
            Me.userControlDataGridxSuburbs.Location = New System.Drawing.Point(0, 0)
            Me.userControlDataGridxSuburbs.Name = "userControlDataGridxSuburbs"
            Me.userControlDataGridxSuburbs.Tag = "xSuburbs"
            Me.userControlDataGridxSuburbs.Size = New System.Drawing.Size(512, 324)
            Me.userControlDataGridxSuburbs.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
            Me.userControlDataGridxSuburbs.Dock = System.Windows.Forms.DockStyle.Fill
            Me.userControlDataGridxSuburbs.FillAtStartup = False
            Me.userControlDataGridxSuburbs.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            AddHandler userControlDataGridxSuburbs.InitializeRow, New InitializeRowEventHandler(AddressOf xSuburbsUserDataGrid_InitializeRow)
            Me.userControlDataGridxSuburbs.DisplayLayout.BandsSerializer.Add(band1)
            '
            'xSuburbsUserDataGrid
            '
            Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridxSuburbs})
            Me.Name = "xSuburbsUserDataGrid"
            Me.Size = New System.Drawing.Size(512, 324)
            AddHandler MyBase.Load, New System.EventHandler(AddressOf Me.xSuburbsUserDataGrid_Load)
            CType(Me.userControlDataGridxSuburbs, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub
#End Region

    End Class

End Namespace
