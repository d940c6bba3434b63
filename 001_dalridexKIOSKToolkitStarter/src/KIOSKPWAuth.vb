Imports Microsoft.Win32
Imports System.ComponentModel
Imports System.Security.Permissions
Imports dalridex.KIOSKToolkit.KIOSKToolkit


Friend Class KIOSKPWAuth
    ''' <summary>
    ''' Set by the buttons and read by pwauth after ShowDialog returns; it stays False unless the
    ''' typed password's hash matched.
    ''' </summary>
    Friend result As Boolean
    ''' <summary>
    ''' Opened read-only when the form is created; if the key is absent this is Nothing, and the
    ''' lookup in the OK handler then throws into its Catch.
    ''' </summary>
    Dim reg As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\Dalridex\KIOSK-TOOLKit", False)
    Public originalSize As Size
    Public Sub New()
        InitializeComponent()
    End Sub
    Private Sub Form1_SizeChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.SizeChanged
        ' Minimizing or restoring snaps the form back to maximized, then the shared toolkit refits
        ' it to the new size.
        If Me.WindowState = FormWindowState.Minimized OrElse _
    Me.WindowState = FormWindowState.Normal Then Me.WindowState = FormWindowState.Maximized
        TKStarter.toolkit.fitsize(Me)
    End Sub
    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        <SecurityPermission(SecurityAction.Demand, Flags:=SecurityPermissionFlag.UnmanagedCode)> _
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ClassStyle = cp.ClassStyle Or &H200
            Return cp
        End Get
    End Property
    ''' <summary>
    ''' Closing abort
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' Only closes started by the user are cancelled, so the dialog ends only through its own
        ' buttons.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
        End If
    End Sub


    ''' <summary>
    ''' パスワードOSK
    ''' </summary>
    Private Sub OSKNowPW_Click(sender As Object, e As EventArgs) Handles OSKNowPW.Click
        Me.NowPassword.Text = toolkit.showosk("パスワードを入力してください", 1, True, "")
    End Sub

    ''' <summary>
    ''' Cancelボタン押下
    ''' </summary>
    Private Sub CancelButton_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles opCancelButton.Click
        result = False
        ' Disposing ends the modal ShowDialog with result left False.
        Me.Dispose()
    End Sub


    Private Sub OKButton_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles OKButton.Click
        Dim UNMD5 = toolkit.getmd5(NowPassword.Text)
        ' In Visual Basic a string equals Nothing when it is empty, so a blank entry is rejected
        ' here.
        If NowPassword.Text = Nothing Then
            MessageBox.Show("パスワードを入力してください", "認証", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        Try
            ' The stored value is compared with the hash of the typed text; a missing value is
            ' read as the default "ERR" in its place.
            If Not reg.GetValue("KEY", "ERR") = UNMD5 Then
                MessageBox.Show("パスワードが違います", "認証", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                result = False
                Exit Sub
            End If
            result = True
            ' Hiding ends ShowDialog but keeps the form alive for pwauth to read result; pwauth's
            ' Using block then disposes it.
            Me.Hide()
        Catch ex As Exception
            MessageBox.Show("処理エラーが発生しました", "認証", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
