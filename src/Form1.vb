Friend Class Form1

	'メイン ウィンドウ

	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub

	Private Sub Form1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' frmNendo sets gstrNendo after creating this window, so the caption is made when it is shown.
		Me.Text = gstrNendo & "年度  " & gstrUsername
	End Sub

	Private Sub Form1_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
		' The log-in window is only hidden; closing it, the startup form, ends Application.Run.
		frmLogin.DefInstance.Close()
	End Sub

End Class
