''' <summary>
''' Runs the program as frmLogin.Main starts it, on a UI thread of its own, and does one step at a time from a
''' timer; a second timer answers each message box that opens with the button named in Reply.
''' </summary>
Friend Module Ui

	Public Reply As String
	Public Answered As New List(Of String)

	''' <summary>
	''' True when the program ended by itself after the last step; False when it still ran, and is then ended.
	''' </summary>
	Function Run(ParamArray steps() As Action) As Boolean
		Dim failure As Exception = Nothing, stepsDone As Integer, stillRunning As Boolean
		Answered.Clear()
		Dim ui As New Threading.Thread(Sub()
			' As at a fresh start, so that the window Main makes is the default instance.
			frmLogin.DefInstance = Nothing
			frmNendo.DefInstance = Nothing
			Dim stepper As New Timer With {.Interval = 500}, answerer As New Timer With {.Interval = 200}
			AddHandler answerer.Tick, AddressOf Answer
			AddHandler stepper.Tick, Sub()
				stepper.Stop()
				Try
					If stepsDone < steps.Length Then
						steps(stepsDone)()
						stepsDone += 1
						stepper.Start()
						Return
					End If
					stillRunning = True
				Catch ex As Exception
					failure = ex
				End Try
				For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
					f.Dispose()
				Next
			End Sub
			stepper.Start()
			answerer.Start()
			frmLogin.Main()
			stepper.Dispose()
			answerer.Dispose()
		End Sub)
		ui.SetApartmentState(Threading.ApartmentState.STA)
		ui.Start()
		Assert.True(ui.Join(60000), "the program hangs")
		If failure IsNot Nothing Then Throw New Exception("step " & stepsDone + 1 & " failed", failure)
		Assert.True(stepsDone = steps.Length, "the program ended before step " & stepsDone + 1)
		Return Not stillRunning
	End Function

	Private Sub Answer()
		For Each box As Form In Application.OpenForms.Cast(Of Form).ToArray()
			If box.GetType.Assembly IsNot GetType(frmLogin).Assembly Then
				Answered.Add(box.Text)
				box.Controls.OfType(Of Button).Single(Function(b) b.Text = Reply).PerformClick()
			End If
		Next
	End Sub

	Function LogIn(name As String, password As String) As Action
		Return Sub()
			With frmLogin.DefInstance
				.txtUserName.Text = name
				.txtPassword.Text = password
				.cmdOK.PerformClick()
			End With
		End Sub
	End Function

End Module
