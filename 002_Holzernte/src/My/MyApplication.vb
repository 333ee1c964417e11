' Builds a timestamped text report of an exception the application left unhandled and passes it to
' clsGlobal.ProtokollEintragSchreiben.
Option Explicit On
Option Strict On

Namespace My

Partial Class MyApplication

	Private Sub MyApplication_UnhandledException(sender As Object, e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
		' The report holds the message, source, failing method and stack trace; each detail starts
		' a new line with a leading space, and the stack trace goes below its label.
		clsGlobal.ProtokollEintragSchreiben( _
		Now.ToLongTimeString & " - unbehandelter Fehler !" & ControlChars.NewLine & " " & _
		"Meldung: " & e.Exception.Message & ControlChars.NewLine & " " & _
		"Quelle:" & vbTab & e.Exception.Source & ControlChars.NewLine & " " & _
		"Methode:" & vbTab & e.Exception.TargetSite.ToString & ControlChars.NewLine & " " & _
		"Stack:" & ControlChars.NewLine & e.Exception.StackTrace.ToString()
					 )
	End Sub
End Class

End Namespace
