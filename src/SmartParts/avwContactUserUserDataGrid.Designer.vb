Imports DeKlarit.Win.Helper

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Namespace SmartParts
Partial Public Class avwContactUserUserDataGrid

    Private components As System.ComponentModel.IContainer = Nothing

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Control Definition
    Private userControlDataGridavwContactUser As NetAdvantage.Controls.avwContactUserDataGrid 

    Private Sub InitializeComponent()
        Me.userControlDataGridavwContactUser = New NetAdvantage.Controls.avwContactUserDataGrid()
        CType(Me.userControlDataGridavwContactUser, System.ComponentModel.ISupportInitialize).BeginInit()

        '
        'aContactUserLnk Band Serializer
        '
        Dim acontactuserlnkband As New UltraGridBand("aContactUserLnk", -1)
        Me.SuspendLayout()
        With acontactuserlnkband
            With .Columns.Add("ContactID")
                .CellActivation = Activation.Disabled
                .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
                .Header.Caption = StringResources.avwContactUserContactIDDescription
                .Width = 99

                Dim acontactuseridappearance As New Infragistics.Win.Appearance
                acontactuseridappearance.TextHAlign = HAlign.Right
                .CellAppearance = acontactuseridappearance

                .MaskInput = "{LOC}-nnnnnnnnnnnn"
                .PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
                .Format = ""

                .Header.VisiblePosition = 0
            End With
            With .Columns.Add("ContactFirstName")
                .CellActivation = Activation.Disabled
                .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
                .Header.Caption = StringResources.avwContactUserContactFirstNameDescription
                .Width = 296

                Dim acontactuserfirstnameappearance As New Infragistics.Win.Appearance
                .CellAppearance = acontactuserfirstnameappearance

                .Format = ""

                .Header.VisiblePosition = 1
            End With
            With .Columns.Add("ContactLastName")
                .CellActivation = Activation.Disabled
                .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
                .Header.Caption = StringResources.avwContactUserContactLastNameDescription
                .Width = 296

                Dim acontactuserlastnameappearance As New Infragistics.Win.Appearance
                .CellAppearance = acontactuserlastnameappearance

                .Format = ""

                .Header.VisiblePosition = 2
            End With
            With .Columns.Add("ContactEmail")
                .CellActivation = Activation.Disabled
                .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
                .Header.Caption = StringResources.avwContactUserContactEmailDescription
                .Width = 296

                Dim acontactuseremailappearance As New Infragistics.Win.Appearance
                .CellAppearance = acontactuseremailappearance

                .Format = ""

                .Header.VisiblePosition = 3
            End With
            With .Columns.Add("ContactPhone1")
                .CellActivation = Activation.Disabled
                .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
                .Header.Caption = StringResources.avwContactUserContactPhone1Description
                .Width = 296

                Dim acontactuserphone1appearance As New Infragistics.Win.Appearance
                .CellAppearance = acontactuserphone1appearance

                .Format = ""

                .Header.VisiblePosition = 4
            End With
            With .Columns.Add("ContactFax")
                .CellActivation = Activation.Disabled
                .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
                .Header.Caption = StringResources.avwContactUserContactFaxDescription
                .Width = 296

                Dim acontactuserfaxappearance As New Infragistics.Win.Appearance
                .CellAppearance = acontactuserfaxappearance

                .Format = ""

                .Header.VisiblePosition = 5
            End With
            With .Columns.Add("ContactPosition")
                .CellActivation = Activation.Disabled
                .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.OnCellActivate
                .Header.Caption = StringResources.avwContactUserContactPositionDescription
                .Width = 296

                Dim acontactuserpositionappearance As New Infragistics.Win.Appearance
                .CellAppearance = acontactuserpositionappearance

                .Format = ""

                .Header.VisiblePosition = 6
            End With
        End With
        userControlDataGridavwContactUser.Visible = True
        Me.userControlDataGridavwContactUser.Location = New System.Drawing.Point(0, 0)
        Me.userControlDataGridavwContactUser.Name = "userControlDataGridavwContactUser"
        Me.userControlDataGridavwContactUser.Tag = "aContactUserLnk"
        Me.userControlDataGridavwContactUser.Size = New System.Drawing.Size(512, 324)
        Me.userControlDataGridavwContactUser.DisplayLayout.BorderStyle = UIElementBorderStyle.None
        Me.userControlDataGridavwContactUser.Dock = System.Windows.Forms.DockStyle.Fill
        'When Is Not Master the FillAtStartup must be False
        Me.userControlDataGridavwContactUser.FillAtStartup = False
        Me.userControlDataGridavwContactUser.DisplayLayout.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        AddHandler Me.userControlDataGridavwContactUser.InitializeRow, AddressOf Me.avwContactUserUserDataGrid_InitializeRow
        Me.userControlDataGridavwContactUser.DisplayLayout.BandsSerializer.Add(acontactuserlnkband)

        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.userControlDataGridavwContactUser})
        Me.Name = "avwContactUserUserDataGrid"
        Me.Size = New System.Drawing.Size(512, 324)
        AddHandler Me.Load, AddressOf Me.avwContactUserUserDataGrid_Load
        CType(Me.userControlDataGridavwContactUser, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

End Class
End Namespace
