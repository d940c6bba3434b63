' Lets the user edit three values under the current user's registry key: the shell program path,
' the kiosk application path, and the kiosk application's arguments. On load, the values are read
' into text boxes. Each field can be filled through the on-screen keyboard helper, and the two
' path fields can also be picked with a shared file dialog. OK checks that both paths name
' existing files, then writes all three values. The form stays maximized, shows no close button
' and cancels user close requests, which leaves OK and Cancel, which dispose the form, as the way
' out.
Imports Microsoft.Win32

''' <summary>
''' 上級者向け設定フォーム
''' </summary>
Friend Class KIOSKConfigAdvance
    Public originalSize As Size

    Private Sub Form1_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        ' Both minimizing and restoring are turned back into Maximized, so the screen always stays
        ' full size.
        If Me.WindowState = FormWindowState.Minimized OrElse Me.WindowState = FormWindowState.Normal Then
            Me.WindowState = FormWindowState.Maximized
        End If
        Dim t As New KIOSKTool
        t.fitsize(Me)
    End Sub


    Protected Overrides ReadOnly Property CreateParams As CreateParams
        <Security.Permissions.SecurityPermission _
        (Security.Permissions.SecurityAction.Demand, _
        Flags:=Security.Permissions.SecurityPermissionFlag.UnmanagedCode)> _
        Get
            ' The CS_NOCLOSE class style disables the title bar close button. FormClosing below
            ' also blocks other user-initiated closes, such as Alt+F4.
            Const CS_NOCLOSE As Integer = &H200
            Dim param As CreateParams = MyBase.CreateParams
            param.ClassStyle = param.ClassStyle Or CS_NOCLOSE

            Return param
        End Get
    End Property

    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Only user-initiated closes are cancelled, so closes caused by Windows shutdown or
        ' Application.Exit still go ahead.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
        End If
    End Sub
    Private Sub CancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opCancelButton.Click
        ' Nothing is written to the registry here, so any edits are discarded.
        Me.Dispose()
    End Sub

    Private fd As New System.Windows.Forms.OpenFileDialog()
    Private t As New KIOSKTool
    ''' <summary>
    ''' The key is opened writable once, when the form is created, and is shared by Load and OK.
    ''' Write access is required for SetValue.
    ''' </summary>
    Private reg As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\Dalridex\KIOSK-TOOLKit", True)

    ''' <summary>
    ''' 設定を書き込む
    ''' </summary>
    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        ' In VB, comparing a String with Nothing is also true for an empty string, so blank fields
        ' are rejected too. The arguments field may stay empty.
        If KIOSKAPPath.Text = Nothing Or ShellAPPath.Text = Nothing Then
            MessageBox.Show("ファイル・パスを入力してください", "上級者向け設定", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' A path wrapped in quotes fails this check. The Select buttons strip quotes before
        ' browsing.
        If System.IO.File.Exists(KIOSKAPPath.Text) = False Or System.IO.File.Exists(ShellAPPath.Text) = False Then
            MessageBox.Show("ファイル・パスを正しく入力してください", "上級者向け設定", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Try
            ' If a later SetValue throws, the values written before it stay in the registry.
            reg.SetValue("Shell", ShellAPPath.Text)
            reg.SetValue("Application", KIOSKAPPath.Text)
            reg.SetValue("Applicationarg", KIOSKAPOP.Text)
            MessageBox.Show("設定を更新しました", "上級者向け設定", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' The form closes only when all three writes succeed. After an error it stays open so
            ' the user can retry.
            Me.Dispose()
        Catch ex As Exception
            MessageBox.Show("処理エラーが発生しました", "上級者向け設定", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' 設定読み込みと初期化処理
    ''' </summary>
    Private Sub KIOSKConfigAdvance_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'ファイル選択ダイアログの初期設定
        fd.Filter = "アプリケーション|*.exe;*.bat;*.com;*.vbs"
        fd.RestoreDirectory = True
        fd.CheckFileExists = True
        fd.CheckPathExists = True
        ' A missing value defaults to "", so the fields start empty on first run.
        ShellAPPath.Text = CStr(reg.GetValue("Shell", ""))
        KIOSKAPPath.Text = CStr(reg.GetValue("Application", ""))
        KIOSKAPOP.Text = CStr(reg.GetValue("Applicationarg", ""))
    End Sub
    Private Sub OSK_KIOSKAPPath_Click(sender As Object, e As EventArgs) Handles OSK_KIOSKAPPath.Click
        ' The current text is passed as the starting value and is replaced by whatever the helper
        ' returns.
        KIOSKAPPath.Text = CStr(t.showosk("KIOSKアプリケーション・ファイルパスを入力してください。", 1, False, KIOSKAPPath.Text))
    End Sub

    Private Sub OSK_KIOSKAPOP_Click(sender As Object, e As EventArgs) Handles OSK_KIOSKAPOP.Click
        KIOSKAPOP.Text = CStr(t.showosk("KIOSKアプリケーション・起動引数を入力してください。", 1, False, KIOSKAPOP.Text))
    End Sub

    Private Sub OSK_ShellAPPath_Click(sender As Object, e As EventArgs) Handles OSK_ShellAPPath.Click
        ShellAPPath.Text = CStr(t.showosk("シェルアプリケーション・ファイルパスを入力してください。", 1, False, ShellAPPath.Text))
    End Sub

    Private Sub SELECT_KIOSKAPPath_Click(sender As Object, e As EventArgs) Handles SELECT_KIOSKAPPath.Click
        fd.Title = "KIOSKアプリケーション・ファイルパスを選択してください。"
        ' For example, a quoted "C:\Kiosk\app.exe" becomes C:\Kiosk\app.exe, so the dialog opens
        ' in C:\Kiosk with app.exe preselected. The stripped text stays in the box even if the
        ' dialog is cancelled.
        KIOSKAPPath.Text = KIOSKAPPath.Text.Replace(Chr(34), "")
        ' Text with invalid path characters makes these calls throw. The exception is ignored, and
        ' the dialog opens with its previous folder and file name.
        Try
            fd.InitialDirectory = System.IO.Path.GetDirectoryName(KIOSKAPPath.Text)
            fd.FileName = System.IO.Path.GetFileName(KIOSKAPPath.Text)
        Catch ex As Exception

        End Try
        ' Cancelling the dialog leaves the text box unchanged.
        If fd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            KIOSKAPPath.Text = fd.FileName
        End If
    End Sub

    Private Sub SELECT_SHELLAPPath_Click(sender As Object, e As EventArgs) Handles SELECT_SHELLAPPath.Click
        fd.Title = "シェルアプリケーション・ファイルパスを選択してください。"
        ' Same steps as the kiosk path button, applied to the shell path field.
        ShellAPPath.Text = ShellAPPath.Text.Replace(Chr(34), "")
        Try
            fd.InitialDirectory = System.IO.Path.GetDirectoryName(ShellAPPath.Text)
            fd.FileName = System.IO.Path.GetFileName(ShellAPPath.Text)
        Catch ex As Exception

        End Try
        If fd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ShellAPPath.Text = fd.FileName
        End If
    End Sub
End Class
