''' <summary>
''' Drives the year window through ToYearWindow, which puts the log-in and the window's activation
''' before each test's own steps. ChooseYear sets the year to 2010 and clicks OK, answering the
''' message box that opens with the button named.
''' </summary>
Public Class NendoTests

	''' <summary>Logs in, then activates the year window as a click on it does, which sets it up (OK hidden).</summary>
	Private Shared Function ToYearWindow(ParamArray steps() As Action) As Action()
		Return {LogIn("ABCDEF", gcstrPassword), Sub() frmNendo.DefInstance.Activate()}.Concat(steps).ToArray()
	End Function

	Private Shared Sub ChooseYear(answer As String)
		Reply = answer
		frmNendo.DefInstance.updNendo.Value = 2010
		frmNendo.DefInstance.cmdOK.PerformClick()
	End Sub

	<Fact>
	Sub ChangingTheYearShowsOK()
		Assert.False(Run(ToYearWindow(Sub()
			Assert.False(frmNendo.DefInstance.cmdOK.Visible)
			' Raising the value by one step is enough to show OK and put the prompt in lblMSG.
			frmNendo.DefInstance.updNendo.UpButton()
			Assert.True(frmNendo.DefInstance.cmdOK.Visible)
			Assert.Equal("この年度でよければ「OK」ボタンを選択してください", frmNendo.DefInstance.lblMSG.Text)
		End Sub)))
	End Sub

	<Fact>
	Sub YesOpensForm1WithYearAndName()
		Assert.False(Run(ToYearWindow(Sub() ChooseYear("Yes"), Sub()
			Assert.Equal("2010", gstrNendo)
			Assert.Empty(Application.OpenForms.OfType(Of frmNendo))
			Dim main As Form1 = Application.OpenForms.OfType(Of Form1).Single()
			Assert.True(main.Visible)
			' Form1_Load builds the caption from gstrNendo, 年度 and two spaces, then the user name.
			Assert.Equal("2010年度  ABCDEF", main.Text)
		End Sub)))
	End Sub

	<Fact>
	Sub NoKeepsTheYearWindow()
		Assert.False(Run(ToYearWindow(Sub() ChooseYear("No"), Sub()
			Assert.True(frmNendo.DefInstance.Visible)
			Assert.Empty(Application.OpenForms.OfType(Of Form1))
		End Sub)))
	End Sub

	<Fact>
	Sub ClosingForm1EndsTheProgram()
		' Closing Form1 closes the hidden log-in window, which ends Application.Run, so Run
		' returns True.
		Assert.True(Run(ToYearWindow(Sub() ChooseYear("Yes"), Sub() Application.OpenForms.OfType(Of Form1).Single().Close())))
	End Sub

	<Fact>
	Sub StopClosesBothWindows()
		Assert.True(Run(ToYearWindow(Sub() frmNendo.DefInstance.cmdEnd.PerformClick())))
		Assert.Empty(Application.OpenForms)
	End Sub

End Class
