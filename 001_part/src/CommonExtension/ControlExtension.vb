Imports System.Runtime.CompilerServices

Namespace CommonExtension

	Module ControlExtension

		''' <summary>
		''' Holds back the layout of the control while many of its rows change.
		''' </summary>
		<Extension()>
		Public Sub BeginControlUpdate(ByVal ctl As Control)
			ctl.SuspendLayout()
		End Sub

		<Extension()>
		Public Sub EndControlUpdate(ByVal ctl As Control)
			ctl.ResumeLayout()
		End Sub

	End Module

End Namespace
