Option Strict Off
Option Explicit On

Namespace SmartParts
Partial Class vwStatusUserDataGrid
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
    Private Sub InitializeComponent()
        Me.userControlDataGridvwStatus = New NetAdvantage.Controls.vwStatusDataGrid()
        CType(Me.userControlDataGridvwStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Dim vwStatusStatusIDColumn As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("xStatus", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("StatusID")
        Dim UltraGridColumn1_appearance2 As Infragistics.Win.Appearance
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("StatusName")
        Me.SuspendLayout()
        '
        'UltraGridColumn1
        '
        UltraGridColumn1_appearance2 = New Infragistics.Win.Appearance
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn1.Header.Caption = StringResources.vwStatusStatusIDDescription
        UltraGridColumn1.Width = 99
        UltraGridColumn1_appearance2.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn1.MaskInput = "{LOC}-nnnnnnnnnnnn"
        UltraGridColumn1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn1.Format = ""
        UltraGridColumn1.CellAppearance = UltraGridColumn1_appearance2
        '
        'UltraGridColumn2
        '
        Dim UltraGridColumn2_appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
        UltraGridColumn2.Header.Caption = StringResources.vwStatusStatusNameDescription
        UltraGridColumn2.Width = 296
        UltraGridColumn2.Format = ""
        UltraGridColumn2.CellAppearance = UltraGridColumn2_appearance1
        '
        'vwStatusStatusIDColumn
        '
        vwStatusStatusIDColumn.Columns.Add(UltraGridColumn1)
        UltraGridColumn1.Header.VisiblePosition = 0
        vwStatusStatusIDColumn.Columns.Add(UltraGridColumn2)
        UltraGridColumn2.Header.VisiblePosition = 1
        '
        'userControlDataGridvwStatus
        '
        Me.userControlDataGridvwStatus.Visible = True
        Me.userControlDataGridvwStatus.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridvwStatus.Name = "userControlDataGridvwStatus"
        Me.userControlDataGridvwStatus.Tag = "xStatus"
        Me.userControlDataGridvwStatus.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridvwStatus.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.userControlDataGridvwStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.userControlDataGridvwStatus.FillAtStartup = False
        Me.userControlDataGridvwStatus.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler Me.userControlDataGridvwStatus.InitializeRow, AddressOf Me.vwStatusUserDataGrid_InitializeRow
        Me.userControlDataGridvwStatus.DisplayLayout.BandsSerializer.Add(vwStatusStatusIDColumn)
        '
        'vwStatusUserDataGrid
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridvwStatus})
        Me.Name = "vwStatusUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.vwStatusUserDataGrid_Load
        CType(Me.userControlDataGridvwStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#Region "Control members"
    Private userControlDataGridvwStatus As NetAdvantage.Controls.vwStatusDataGrid
#End Region

End Class
End Namespace
