Option Explicit On 

Namespace SmartParts
    Partial Public Class aPassesUserDataGrid
        Inherits System.Windows.Forms.UserControl

    ' UserControl overrides dispose to clean up the component list.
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

#Region "Windows Form Designer generated code"

    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer. 
    ' Do not modify it using the code editor.
    Private userControlDataGridaPasses As NetAdvantage.Controls.aPassesDataGrid

        Private Sub InitializeComponent()
      Me.userControlDataGridaPasses = New NetAdvantage.Controls.aPassesDataGrid()
      CType(Me.userControlDataGridaPasses, System.ComponentModel.ISupportInitialize).BeginInit()
      Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("aPasses", -1)
      Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PassID")
      Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PassDescription")
      Me.SuspendLayout()
      '
      'UserControlDataGrid1
      '
      'Column for aPasses.PassID'
      Dim userControlDataGridaPassesPassIDAppeareance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
      UltraGridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
      UltraGridColumn1.Header.Caption = NetAdvantage.StringResources.aPassesPassIDDescription
      UltraGridColumn1.Width = 99
      userControlDataGridaPassesPassIDAppeareance.TextHAlign = Infragistics.Win.HAlign.Right
      UltraGridColumn1.MaskInput = "{LOC}-nnnnnnnnnnnn"
      UltraGridColumn1.PromptChar = " "c
      UltraGridColumn1.Format = ""
      UltraGridColumn1.CellAppearance = userControlDataGridaPassesPassIDAppeareance
      UltraGridColumn1.Hidden = True
      'Column for aPasses.PassDescription'
      Dim userControlDataGridaPassesPassDescriptionAppeareance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
      UltraGridColumn2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
      UltraGridColumn2.Header.Caption = NetAdvantage.StringResources.aPassesPassDescriptionDescription
      UltraGridColumn2.Width = 296
      UltraGridColumn2.Format = ""
      UltraGridColumn2.CellAppearance = userControlDataGridaPassesPassDescriptionAppeareance
      UltraGridBand1.Columns.Add(UltraGridColumn2)
      UltraGridColumn2.Header.VisiblePosition = 0
      UltraGridBand1.Columns.Add(UltraGridColumn1)
      UltraGridColumn1.Header.VisiblePosition = 1
      Me.userControlDataGridaPasses.Visible = True
      Me.userControlDataGridaPasses.Location = New System.Drawing.Point(0, 0)
      Me.userControlDataGridaPasses.Name = "userControlDataGridaPasses"
      Me.userControlDataGridaPasses.Tag = "aPasses"
      Me.userControlDataGridaPasses.Size = New System.Drawing.Size(512, 324)
      Me.userControlDataGridaPasses.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
      Me.userControlDataGridaPasses.Dock = System.Windows.Forms.DockStyle.Fill
      Me.userControlDataGridaPasses.FillAtStartup = False
      Me.userControlDataGridaPasses.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
      AddHandler Me.userControlDataGridaPasses.InitializeRow, AddressOf Me.aPassesUserDataGrid_InitializeRow

        Me.userControlDataGridaPasses.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridaPasses})
        Me.Name = "aPassesUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.aPassesUserDataGrid_Load
      CType(Me.userControlDataGridaPasses, System.ComponentModel.ISupportInitialize).EndInit()
      Me.ResumeLayout(False)

    End Sub
#End Region

    End Class
End Namespace
