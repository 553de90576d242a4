Option Strict Off
Option Explicit On
Public Class Form2
	Inherits System.Windows.Forms.Form
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Me.Close()
	End Sub
	
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		' Passes this dialog's window handle to naarwebsite as a 32-bit integer.
		Call naarwebsite(Me.Handle.ToInt32())
	End Sub
End Class
