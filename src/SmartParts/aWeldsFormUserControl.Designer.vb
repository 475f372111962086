Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Namespace SmartParts
Partial Public Class aWeldsFormUserControl
    Inherits System.Windows.Forms.UserControl

    Protected WithEvents label1WeldProcedureID As UltraLabel
    Protected WithEvents textWeldProcedureID As UltraNumericEditor
    Protected WithEvents label1WeldPart1ID As UltraLabel
    Protected WithEvents textWeldPart1ID As UltraNumericEditor
    Protected WithEvents label1WeldPart1Description As UltraLabel
    Protected WithEvents textWeldPart1Description As UltraTextEditor
    Protected WithEvents label1WeldPart1HeatNumber As UltraLabel
    Protected WithEvents textWeldPart1HeatNumber As UltraTextEditor
    Protected WithEvents label1WeldPart1HeatCert As UltraLabel
    Protected WithEvents textWeldPart1HeatCert As UltraTextEditor
    Protected WithEvents label1WeldPart1Index As UltraLabel
    Protected WithEvents textWeldPart1Index As UltraNumericEditor
    Protected WithEvents label1WeldPart1BatchNumber As UltraLabel
    Protected WithEvents textWeldPart1BatchNumber As UltraTextEditor
    Protected WithEvents label1WeldPart2ID As UltraLabel
    Protected WithEvents textWeldPart2ID As UltraNumericEditor
    Protected WithEvents label1WeldPart2Description As UltraLabel
    Protected WithEvents textWeldPart2Description As UltraTextEditor
    Protected WithEvents label1WeldPart2HeatNumber As UltraLabel
    Protected WithEvents textWeldPart2HeatNumber As UltraTextEditor
    Protected WithEvents label1WeldPart2HeatCert As UltraLabel
    Protected WithEvents textWeldPart2HeatCert As UltraTextEditor
    Protected WithEvents label1WeldPart2Index As UltraLabel
    Protected WithEvents textWeldPart2Index As UltraNumericEditor
    Protected WithEvents label1WeldPart2BatchNumber As UltraLabel
    Protected WithEvents textWeldPart2BatchNumber As UltraTextEditor
    Protected WithEvents label1WeldOrder As UltraLabel
    Protected WithEvents textWeldOrder As UltraNumericEditor
    Protected WithEvents label1WeldTypeID As UltraLabel
    Protected WithEvents textWeldTypeID As UltraNumericEditor
    Private components As System.ComponentModel.IContainer

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
End Namespace
