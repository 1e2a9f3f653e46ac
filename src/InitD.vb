Option Strict Off
Option Explicit On

Module InitD

	''' <summary>
	''' The Password setting of the program's .config file, compared exactly with the password box text on OK.
	''' </summary>
	Public ReadOnly Property gcstrPassword() As String
		Get
			gcstrPassword = System.Configuration.ConfigurationManager.AppSettings("Password")
			If gcstrPassword Is Nothing Then Throw New System.Configuration.ConfigurationErrorsException("The Password setting is missing from the program's .config file.")
		End Get
	End Property

	''' <summary>
	''' Set on login to at most the name's first ten characters.
	''' </summary>
	Public gstrUsername As String
	Public gstrNendo As String

End Module
