Namespace SmartParts

Partial Public Class aTraceabilityFormUserControl
	Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "

	Protected WithEvents label1TraceabilityWelderID2 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textTraceabilityWelderID2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1TraceabilityWelderID3 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textTraceabilityWelderID3 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1TraceabilityWelderID4 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textTraceabilityWelderID4 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1TraceabilityPass1 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textTraceabilityPass1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1TraceabilityPass2 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textTraceabilityPass2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1TraceabilityPass3 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textTraceabilityPass3 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1TraceabilityPass4 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textTraceabilityPass4 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1TraceabilityProcess1 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textTraceabilityProcess1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1TraceabilityProcess2 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textTraceabilityProcess2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1TraceabilityProcess3 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textTraceabilityProcess3 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1TraceabilityProcess4 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textTraceabilityProcess4 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1TraceabilityBatch1 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textTraceabilityBatch1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1TraceabilityBatch2 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textTraceabilityBatch2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1TraceabilityBatch3 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textTraceabilityBatch3 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1TraceabilityBatch4 As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textTraceabilityBatch4 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Protected WithEvents label1TraceabilityProcedure As Infragistics.Win.Misc.UltraLabel
    Protected WithEvents textTraceabilityProcedure As Infragistics.Win.UltraWinEditors.UltraTextEditor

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

#End Region

End Class

End Namespace
