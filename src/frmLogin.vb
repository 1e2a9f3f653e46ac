' Runs the login window that starts the program and, on a correct entry, hands control to
' frmNendo. The text boxes and the OK button appear step by step as text is entered, and a label
' shows a prompt for the current step. OK checks the name length and the password setting from
' InitD, then saves the shortened name in gstrUsername. The Shared DefInstance keeps one default
' form, which the constructor fills in when the form is created at startup.
Option Strict Off
Option Explicit On
Friend Class frmLogin
	Inherits System.Windows.Forms.Form

    Private Const mcstrCaption As String = "使用者の登録"
    Private Const mcstrMSGFirst As String = "あなたの名前を入力してください"
    Private Const mcstrMSGSecond As String = "パスワードを入力してください"
    Private Const mcstrMSGThird As String = "｢OK｣ボタンか｢キャンセル｣ボタンを選択してください"
    Private Const mcstrMSGCancel As String = "本プログラムを終了します"
    Private Const mcstrMSGOK As String = "プログラムを起動します"
    Private mstrUserName As String

    'メイン プロシージャ (アプリケーションのエントリ ポイント) はフォームの一部である必要があります
    <System.STAThread()> _
    Public Shared Sub Main()
        ' Application.Run returns when this form closes, so closing it ends the program.
        System.Windows.Forms.Application.Run(New frmLogin)
    End Sub

    Public Sub New()
        MyBase.New()
        ' Registers this instance as the default one, either while DefInstance is building it or
        ' when frmLogin is the class that holds the program's entry point.
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    'For the start-up form, the first instance created is the default instance.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click

        Me.Close()

    End Sub

    Private Sub cmdCancel_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Enter

        lblMSG.Text = mcstrMSGCancel

    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click

        '----- ﾕｰｻﾞｰ名は４文字以上 -----
        If Len(txtUserName.Text) < 4 Then
            ' A three-letter name such as "abc" gives Len 3, so it is rejected and the name box is
            ' cleared for a new entry.
            MsgBox("使用者名には4文字以上入力してください", MsgBoxStyle.Exclamation, mcstrCaption)
            With txtUserName
                .Text = ""
                .Focus()
            End With
            Exit Sub
        End If

        ' gcstrPassword reads the setting on every call and throws a ConfigurationErrorsException
        ' if the setting is missing.
        If txtPassword.Text = gcstrPassword Then

            ' Only the first ten characters are kept: "abcdefghijkl" becomes "abcdefghij", and
            ' shorter names are unchanged.
            gstrUsername = Microsoft.VisualBasic.Left(txtUserName.Text, 10)

            frmNendo.DefInstance.Show()
            ' The form is hidden, not closed, because closing the startup form would end
            ' Application.Run and the program with it.
            Me.Hide()

        Else

            MsgBox("ﾊﾟｽﾜｰﾄﾞが正しくありません。もう一度入力してください !", MsgBoxStyle.Exclamation, _
                   mcstrCaption)
            With txtPassword
                .Text = ""
                .Focus()
            End With

        End If

    End Sub

    Private Sub frmLogin_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated

        lblMSG.Text = mcstrMSGFirst

    End Sub

    Private Sub frmLogin_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' The array holds one entry per process with this name, so a single running copy gives
        ' UBound 0 and a second copy gives 1.
        If UBound(System.Diagnostics.Process.GetProcessesByName(System.Diagnostics.Process.GetCurrentProcess.ProcessName)) > 0 Then
            MsgBox("このプログラムを､すでに実行しています", MsgBoxStyle.Exclamation)
            Me.Close()
        Else
            ' DefInstance returns this same form, because the constructor registered it.
            DefInstance.Text = mcstrCaption
        End If

    End Sub

    Private Sub txtPassword_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPassword.TextChanged

        cmdOK.Visible = True
        lblMSG.Text = mcstrMSGThird

    End Sub

    Private Sub txtPassword_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPassword.Enter

        lblMSG.Text = mcstrMSGSecond

    End Sub

    Private Sub txtUserName_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtUserName.TextChanged

        ' The password box only appears once the name box has changed.
        txtPassword.Visible = True
        lblMSG.Text = mcstrMSGSecond

    End Sub

    Private Sub txtUserName_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtUserName.Enter

        lblMSG.Text = mcstrMSGFirst
    End Sub

#Region "Upgrade Support "
    Private Shared m_vb6FormDefInstance As frmLogin
    Private Shared m_InitializingDefInstance As Boolean
    Public Shared Property DefInstance() As frmLogin
        Get
            ' Builds a new form when there is none or the old one has been disposed, and sets the
            ' flag so that the constructor registers it.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New frmLogin()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As frmLogin)
            m_vb6FormDefInstance = Value
        End Set
    End Property
#End Region
End Class
