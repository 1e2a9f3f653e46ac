''' <summary>
''' Lets the user pick the processing year with an up-down control and confirm it before moving on.
''' The first activation fills in the year and hides OK. Changing or clicking the year, or clicking
''' the message label, shows OK, and most of these also swap the hint text; hovering a control moves
''' focus to it and resets its hint. Confirming stores the year in the shared gstrNendo, closes this
''' window and shows a new Form1, while ending closes this window and the log-in window. DefInstance
''' keeps one shared instance of the form reachable.
''' </summary>
Friend Class frmNendo

	'年度の初期処理

	Private Shared m_vb6FormDefInstance As frmNendo
	Private Shared m_InitializingDefInstance As Boolean

	Private Const mcstrMSGStart As String = "これでよければ、年度をクリックするか、「Y」を打ってしてください．" & vbCrLf & "矢印ボタンで年度を指定してください"
	Private Const mcstrMSGNext As String = "この年度でよければ「OK」ボタンを選択してください"
	Private Const mcstrMSGCancel As String = "この処理を中止します"
	Private Const mclngMonthStart As Short = 4
	Private Const mclngDayStart As Short = 1
	Private Const mclngYearOffset As Short = 0

	''' <summary>
	''' Stays empty until the first activation and is the marker the Activated handler tests.
	''' </summary>
	Private mstrNendo As String

	Public Sub New()
		MyBase.New()
		' Only an instance built through DefInstance, or one whose type declares the entry point,
		' becomes the shared instance. Failures while looking up the entry point are swallowed.
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				Try
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		InitializeComponent()
	End Sub

	Public Shared Property DefInstance() As frmNendo
		Get
			' Builds a new form when none exists or the last one was disposed, for example after
			' Close. The flag makes New register that form.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New frmNendo()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As frmNendo)
			m_vb6FormDefInstance = Value
		End Set
	End Property

	Private Sub cmdEnd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEnd.Click
		Me.Close()
		' The log-in window is only hidden; closing it, the startup form, ends Application.Run.
		frmLogin.DefInstance.Close()
	End Sub

	Private Sub cmdEnd_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEnd.Enter
		lblMSG.Text = mcstrMSGCancel
	End Sub
	Private Sub cmdEnd_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdEnd.MouseMove
		cmdEnd.Focus()

		lblMSG.Text = mcstrMSGCancel
	End Sub

	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        Dim objForm1 As New Form1
        '== 年度の確認 ==
        '== 値を保存 ==
        Dim iAnswer As Integer
        Dim strNendoCaption As String
        ' The year is stored before the prompt, so answering No still leaves it in gstrNendo.
        gstrNendo = updNendo.Text
        iAnswer = MsgBox(gstrNendo & "年度の" & strNendoCaption & "に関する処理でよいですか", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "処理年度の確認")
        ' On No the form stays open with OK still visible.
        If iAnswer = MsgBoxResult.Yes Then
            Me.Close()
            objForm1.Show()
        End If
	End Sub

	Private Sub frmNendo_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        ' Sets the window up at its first activation only; later ones, such as the return from the
        ' confirmation prompt, keep the chosen year, OK and the message.
        If mstrNendo <> "" Then Exit Sub
        mstrNendo = "2005"
        updNendo.Text = mstrNendo
        cmdOK.Visible = False
		lblMSG.Text = mcstrMSGStart
	End Sub

	Private Sub lblMSG_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lblMSG.Click
		cmdOK.Visible = True
		lblMSG.Text = mcstrMSGNext
	End Sub
	Private Sub updNendo_Change() Handles updNendo.ValueChanged
		cmdOK.Visible = True
		lblMSG.Text = mcstrMSGNext
	End Sub
	''' <summary>
	''' Resets the hint to the start text but leaves OK visible.
	''' </summary>
	Private Sub updNendo_GotFocus() Handles updNendo.GotFocus
		lblMSG.Text = mcstrMSGStart
	End Sub

	Private Sub updNendo_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles updNendo.MouseMove
        updNendo.Focus()
		lblMSG.Text = mcstrMSGStart
	End Sub

    ''' <summary>
    ''' Shows OK without changing the hint.
    ''' </summary>
    Private Sub updNendo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles updNendo.Click
        cmdOK.Visible = True
    End Sub

End Class
