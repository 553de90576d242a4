Module SlaveMouseDemo
	
	''' <summary>
	''' Arrays declared with this upper bound hold eleven slots, numbered 0 to 10.
	''' </summary>
	Public Const MAXACTIONS As Integer = 10
	
End Module
