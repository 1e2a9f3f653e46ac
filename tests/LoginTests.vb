Public Class LoginTests

	Private Const Caption As String = "使用者の登録"

	<Fact>
	Sub RightLogInKeepsTenCharactersAndOpensTheYearWindow()
		Assert.False(Run(LogIn("ABCDEFGHIJKLMN", gcstrPassword), Sub()
			Assert.Equal("ABCDEFGHIJ", gstrUsername)
			Assert.True(frmNendo.DefInstance.Visible)
			Assert.False(frmLogin.DefInstance.Visible)
		End Sub))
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
