Partial Friend Class frmNendo
	Inherits System.Windows.Forms.Form

    Public WithEvents cmdEnd As System.Windows.Forms.Button
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents lblMSG As System.Windows.Forms.Label
    Friend WithEvents updNendo As System.Windows.Forms.NumericUpDown
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Private components As System.ComponentModel.IContainer

#Region "Windows フォーム デザイナによって生成されたコード "

	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
Me.cmdEnd = New System.Windows.Forms.Button
Me.cmdOK = New System.Windows.Forms.Button
Me.lblMSG = New System.Windows.Forms.Label
        Me.updNendo = New System.Windows.Forms.NumericUpDown
        CType(Me.updNendo, System.ComponentModel.ISupportInitialize).BeginInit()
Me.SuspendLayout()
Me.cmdEnd.BackColor = System.Drawing.SystemColors.Control
Me.cmdEnd.Cursor = System.Windows.Forms.Cursors.Default
Me.cmdEnd.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me.cmdEnd.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdEnd.Location = New System.Drawing.Point(224, 24)
Me.cmdEnd.Name = "cmdEnd"
Me.cmdEnd.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.cmdEnd.Size = New System.Drawing.Size(81, 33)
Me.cmdEnd.TabIndex = 3
Me.cmdEnd.Text = "中止(&S)"
Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
Me.cmdOK.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdOK.Location = New System.Drawing.Point(224, 72)
Me.cmdOK.Name = "cmdOK"
Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.cmdOK.Size = New System.Drawing.Size(81, 33)
Me.cmdOK.TabIndex = 2
Me.cmdOK.Text = "OK(&O)"
Me.lblMSG.BackColor = System.Drawing.SystemColors.ActiveCaptionText
Me.lblMSG.Cursor = System.Windows.Forms.Cursors.Default
Me.lblMSG.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
Me.lblMSG.ForeColor = System.Drawing.Color.Blue
Me.lblMSG.Location = New System.Drawing.Point(16, 48)
Me.lblMSG.Name = "lblMSG"
Me.lblMSG.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.lblMSG.Size = New System.Drawing.Size(189, 53)
Me.lblMSG.TabIndex = 4
Me.lblMSG.Text = "Label1"
        '
        'updNendo
        '
        Me.updNendo.Location = New System.Drawing.Point(16, 16)
        Me.updNendo.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.updNendo.Minimum = New Decimal(New Integer() {1900, 0, 0, 0})
        Me.updNendo.Name = "updNendo"
        Me.updNendo.Size = New System.Drawing.Size(64, 22)
        Me.updNendo.TabIndex = 5
        Me.updNendo.Value = New Decimal(New Integer() {1900, 0, 0, 0})
        '
        'frmNendo
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 15)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(312, 122)
        Me.ControlBox = False
        Me.Controls.Add(Me.updNendo)
        Me.Controls.Add(Me.cmdEnd)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.lblMSG)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(264, 279)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNendo"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "年度の指定"
        CType(Me.updNendo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

End Sub

#End Region

End Class
