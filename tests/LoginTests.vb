''' <summary>
''' Each test hands Ui.Run steps that fill in and click the log-in window, then checks globals and
''' which windows show. Run returns False when the program still runs after the last step, and True
''' when it ended by itself. A refusal's message box is answered with Reply, and its caption is kept
''' in Answered.
''' </summary>
Public Class LoginTests

	Private Const Caption As String = "使用者の登録"

	<Fact>
	Sub RightLogInKeepsTenCharactersAndOpensTheYearWindow()
		' The 14-character name must come back cut to its first 10 characters, ABCDEFGHIJ.
		Assert.False(Run(LogIn("ABCDEFGHIJKLMN", gcstrPassword), Sub()
			Assert.Equal("ABCDEFGHIJ", gstrUsername)
			Assert.True(frmNendo.DefInstance.Visible)
			Assert.False(frmLogin.DefInstance.Visible)
		End Sub))
	End Sub

	''' <summary>The program runs in a domain of its own with a changed .config file, as Mono reads one only once a domain.</summary>
	<Fact>
	Sub PasswordIsReadFromTheConfigFile()
		Dim file As String = IO.Path.GetTempFileName()
		' Only an exact value attribute holding gcstrPassword is rewritten to changed; if none
		' matches, the log-in with changed is refused and the test fails.
		IO.File.WriteAllText(file, IO.File.ReadAllText(AppDomain.CurrentDomain.SetupInformation.ConfigurationFile).Replace("value=""" & gcstrPassword & """", "value=""changed"""))
		Dim changed As AppDomain = AppDomain.CreateDomain("changed", Nothing, New AppDomainSetup With {.ApplicationBase = AppDomain.CurrentDomain.BaseDirectory, .ConfigurationFile = file})
		Try
			changed.DoCallBack(AddressOf LogInWithTheChangedPassword)
			Assert.True(changed.GetData("opened"))
		Finally
			AppDomain.Unload(changed)
			IO.File.Delete(file)
		End Try
	End Sub

	Private Shared Sub LogInWithTheChangedPassword()
		Reply = "OK"
		Run(LogIn("ABCDEF", "changed"), Sub() AppDomain.CurrentDomain.SetData("opened", frmNendo.DefInstance.Visible))
	End Sub

	<Fact>
	Sub ShortNameIsRefusedAndEmptied()
		Reply = "OK"
		Assert.False(Run(LogIn("abc", gcstrPassword), Sub()
			Assert.Equal({Caption}, Answered)
			Assert.Equal("", frmLogin.DefInstance.txtUserName.Text)
			Assert.False(frmNendo.DefInstance.Visible)
		End Sub))
	End Sub

	<Fact>
	Sub WrongPasswordIsRefusedAndEmptied()
		Reply = "OK"
		Assert.False(Run(LogIn("ABCDEF", gcstrPassword & "x"), Sub()
			Assert.Equal({Caption}, Answered)
			Assert.Equal("", frmLogin.DefInstance.txtPassword.Text)
			Assert.False(frmNendo.DefInstance.Visible)
		End Sub))
	End Sub

	<Fact>
	Sub CancelClosesTheLogInWindow()
		Assert.True(Run(Sub() frmLogin.DefInstance.cmdCancel.PerformClick()))
	End Sub

End Class
