Partial Friend Class Form1
	Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナによって生成されたコード "

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.SuspendLayout()
		'
		'Form1
		'
		Me.ClientSize = New System.Drawing.Size(480, 320)
		Me.Name = "Form1"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.ResumeLayout(False)
	End Sub

#End Region

End Class
