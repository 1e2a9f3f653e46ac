Option Strict Off
Option Explicit On
Partial Class frmLogin
#Region "Windows フォーム デザイナ サポート コード "
    Inherits System.Windows.Forms.Form

    'フォームはコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    Public WithEvents txtUserName As System.Windows.Forms.TextBox
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents txtPassword As System.Windows.Forms.TextBox
    Public WithEvents lblMSG As System.Windows.Forms.Label
    Public WithEvents _lblLabels_0 As System.Windows.Forms.Label
    Public WithEvents _lblLabels_1 As System.Windows.Forms.Label
    Public WithEvents lblLabels As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    '注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.ToolTip1.Active = True
        Me.txtUserName = New System.Windows.Forms.TextBox
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.txtPassword = New System.Windows.Forms.TextBox
        Me.lblMSG = New System.Windows.Forms.Label
        Me._lblLabels_0 = New System.Windows.Forms.Label
        Me._lblLabels_1 = New System.Windows.Forms.Label
        Me.lblLabels = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        CType(Me.lblLabels, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Text = "ﾛｸﾞｵﾝ"
        Me.ClientSize = New System.Drawing.Size(253, 134)
        Me.Location = New System.Drawing.Point(189, 232)
        Me.ControlBox = False
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Enabled = True
        Me.KeyPreview = False
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HelpButton = False
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Name = "frmLogin"
        Me.txtUserName.AutoSize = False
        Me.txtUserName.Size = New System.Drawing.Size(145, 23)
        Me.txtUserName.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtUserName.Location = New System.Drawing.Point(96, 9)
        Me.txtUserName.TabIndex = 0
        Me.txtUserName.AcceptsReturn = True
        Me.txtUserName.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtUserName.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserName.CausesValidation = True
        Me.txtUserName.Enabled = True
        Me.txtUserName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtUserName.HideSelection = True
        Me.txtUserName.ReadOnly = False
        Me.txtUserName.Maxlength = 0
        Me.txtUserName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtUserName.MultiLine = False
        Me.txtUserName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtUserName.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtUserName.TabStop = True
        Me.txtUserName.Visible = True
        Me.txtUserName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtUserName.Name = "txtUserName"
        Me.cmdOK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdOK.Text = "OK"
        Me.AcceptButton = Me.cmdOK
        Me.cmdOK.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdOK.Size = New System.Drawing.Size(76, 26)
        Me.cmdOK.Location = New System.Drawing.Point(164, 104)
        Me.cmdOK.TabIndex = 2
        Me.cmdOK.Visible = False
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.CausesValidation = True
        Me.cmdOK.Enabled = True
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.TabStop = True
        Me.cmdOK.Name = "cmdOK"
        Me.cmdCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CancelButton = Me.cmdCancel
        Me.cmdCancel.Text = "ｷｬﾝｾﾙ"
        Me.cmdCancel.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdCancel.Size = New System.Drawing.Size(76, 26)
        Me.cmdCancel.Location = New System.Drawing.Point(164, 72)
        Me.cmdCancel.TabIndex = 3
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.CausesValidation = True
        Me.cmdCancel.Enabled = True
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.TabStop = True
        Me.cmdCancel.Name = "cmdCancel"
        Me.txtPassword.AutoSize = False
        Me.txtPassword.Size = New System.Drawing.Size(145, 23)
        Me.txtPassword.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPassword.Location = New System.Drawing.Point(96, 35)
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.TabIndex = 1
        Me.txtPassword.Visible = False
        Me.txtPassword.AcceptsReturn = True
        Me.txtPassword.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtPassword.BackColor = System.Drawing.SystemColors.Window
        Me.txtPassword.CausesValidation = True
        Me.txtPassword.Enabled = True
        Me.txtPassword.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPassword.HideSelection = True
        Me.txtPassword.ReadOnly = False
        Me.txtPassword.Maxlength = 0
        Me.txtPassword.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPassword.MultiLine = False
        Me.txtPassword.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPassword.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtPassword.TabStop = True
        Me.txtPassword.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtPassword.Name = "txtPassword"
        Me.lblMSG.BackColor = System.Drawing.Color.White
        Me.lblMSG.Text = "Label1"
        Me.lblMSG.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMSG.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        Me.lblMSG.Size = New System.Drawing.Size(145, 53)
        Me.lblMSG.Location = New System.Drawing.Point(8, 72)
        Me.lblMSG.TabIndex = 6
        Me.lblMSG.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMSG.Enabled = True
        Me.lblMSG.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMSG.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMSG.UseMnemonic = True
        Me.lblMSG.Visible = True
        Me.lblMSG.AutoSize = False
        Me.lblMSG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblMSG.Name = "lblMSG"
        Me._lblLabels_0.Text = "使用者名(&U):"
        Me._lblLabels_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblLabels_0.Size = New System.Drawing.Size(82, 18)
        Me._lblLabels_0.Location = New System.Drawing.Point(7, 10)
        Me._lblLabels_0.TabIndex = 4
        Me._lblLabels_0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me._lblLabels_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_0.Enabled = True
        Me._lblLabels_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblLabels_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblLabels_0.UseMnemonic = True
        Me._lblLabels_0.Visible = True
        Me._lblLabels_0.AutoSize = False
        Me._lblLabels_0.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me._lblLabels_0.Name = "_lblLabels_0"
        Me._lblLabels_1.Text = "ﾊﾟｽﾜｰﾄﾞ(&P):"
        Me._lblLabels_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblLabels_1.Size = New System.Drawing.Size(72, 18)
        Me._lblLabels_1.Location = New System.Drawing.Point(7, 36)
        Me._lblLabels_1.TabIndex = 5
        Me._lblLabels_1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me._lblLabels_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_1.Enabled = True
        Me._lblLabels_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblLabels_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblLabels_1.UseMnemonic = True
        Me._lblLabels_1.Visible = True
        Me._lblLabels_1.AutoSize = False
        Me._lblLabels_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me._lblLabels_1.Name = "_lblLabels_1"
        Me.Controls.Add(txtUserName)
        Me.Controls.Add(cmdOK)
        Me.Controls.Add(cmdCancel)
        Me.Controls.Add(txtPassword)
        Me.Controls.Add(lblMSG)
        Me.Controls.Add(_lblLabels_0)
        Me.Controls.Add(_lblLabels_1)
        Me.lblLabels.SetIndex(_lblLabels_0, CType(0, Short))
        Me.lblLabels.SetIndex(_lblLabels_1, CType(1, Short))
        CType(Me.lblLabels, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub
#End Region
End Class
