Namespace My
	
	''' <summary>
	''' The compiler supplies My.MyApplication and its Sub Main; this names the form it starts.
	''' </summary>
	Partial Friend Class MyApplication
		Protected Overrides Sub OnCreateMainForm()
			Me.MainForm = New MainForm()
		End Sub
	End Class
	
End Namespace
