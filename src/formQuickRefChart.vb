Option Strict Off
Option Explicit On
''' <summary>
''' The alphabet chart. The chart of the handshapes goes in picChart.
''' </summary>
Friend Class formQuickRefChart
	Inherits System.Windows.Forms.Form
	
	Private Sub cmdBack_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBack.Click
		' The form that opened the chart set refFormBeforeQuickReference.
		ChangeForms(Me, refFormBeforeQuickReference)
	End Sub
	
	Private Sub cmdHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelp.Click
		ShowHelp(glbHelpTopics(glbLevel, constDemo))
	End Sub
	
	Private Sub formQuickRefChart_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
		ShutDown()
	End Sub
End Class
