Option Strict Off
Option Explicit On

Module InitD

	''' <summary>
	''' Compared exactly with the password box text on OK.
	''' </summary>
	Public Const gcstrPassword As String = "gi"

	''' <summary>
	''' Set on login to at most the name's first ten characters.
	''' </summary>
	Public gstrUsername As String
	Public gstrNendo As String

End Module
