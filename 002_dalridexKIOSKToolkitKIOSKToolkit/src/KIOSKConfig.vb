Imports Microsoft.Win32

''' <summary>
''' 設定メニュー
''' </summary>
Public Class KIOSKConfig
    Public originalSize As Size
    ''' <summary>
    ''' Opened read-only once per menu; showasapp reads RSHIDESECC from it, so the key has to exist
    ''' before the menu is shown as the application's menu.
    ''' </summary>
    Dim reg As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\Dalridex\KIOSK-TOOLKit", False)

    Private Sub Form1_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        ' Minimizing or restoring is undone at once, so the menu stays maximized; setting
        ' WindowState raises SizeChanged again, and each pass ends with fitsize rescaling the
        ' controls to the current size.
        If Me.WindowState = FormWindowState.Minimized OrElse Me.WindowState = FormWindowState.Normal Then
            Me.WindowState = FormWindowState.Maximized
        End If
        Dim t As New KIOSKTool
        t.fitsize(Me)
    End Sub

    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        <Security.Permissions.SecurityPermission(Security.Permissions.SecurityAction.Demand, Flags:=Security.Permissions.SecurityPermissionFlag.UnmanagedCode)> Get
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ClassStyle = cp.ClassStyle Or &H200
            Return cp
        End Get
    End Property

    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Only closes started by the user are cancelled, so the title bar and Alt+F4 cannot leave
        ' the menu; other close reasons, such as Windows shutting down, still close it.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' KIOSKアプリケーションから呼び出されたメニュー。RSHIDESECC が 1 なら上級者向け設定を出さない。
    ''' </summary>
    Public Sub showasapp()
        ' A missing value counts as 0; only exactly 1 hides the advanced button, and it then stays
        ' hidden for this menu instance.
        If CInt(reg.GetValue("RSHIDESECC", 0)) = 1 Then
            AdvanceButton.Visible = False
        End If
        Me.ShowDialog()
    End Sub

    ''' <summary>
    ''' 設定画面をモーダルで開く。画面は Dispose で閉じるため FormClosed が起きず、
    ''' Mono ではモーダル表示中に無効にされたメニューがそのまま残るので有効に戻す。
    ''' </summary>
    Private Sub showscreen(f As Form)
        f.ShowDialog(Me)
        Me.Enabled = True
    End Sub

    Private Sub AutorunButton_Click(sender As Object, e As EventArgs) Handles AutorunButton.Click
        showscreen(New KIOSKConfigAutorun)
    End Sub

    Private Sub ProcessWDButton_Click(sender As Object, e As EventArgs) Handles ProcessWDButton.Click
        showscreen(New KIOSKConfigProcessWD)
    End Sub

    Private Sub RestrictButton_Click(sender As Object, e As EventArgs) Handles RestrictButton.Click
        showscreen(New KIOSKConfigRestrict)
    End Sub

    Private Sub AdvanceButton_Click(sender As Object, e As EventArgs) Handles AdvanceButton.Click
        showscreen(New KIOSKConfigAdvance)
    End Sub

    Private Sub PWChangeButton_Click(sender As Object, e As EventArgs) Handles PWChangeButton.Click
        showscreen(New KIOSKConfigPWChange)
    End Sub

    Private Sub VerInfoButton_Click(sender As Object, e As EventArgs) Handles VerInfoButton.Click
        showscreen(New KIOSKConfigToolkitVerInfo)
    End Sub

    Private Sub BackApplication_Click(sender As Object, e As EventArgs) Handles BackApplication.Click
        ' Since user closes are cancelled, disposing is how the menu ends: it ends the ShowDialog
        ' in showasapp, and a new KIOSKConfig is needed to show the menu again.
        Me.Dispose()
    End Sub
End Class
