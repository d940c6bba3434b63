Imports Keys.winapi

''' <summary>
''' Checks the current password against the MD5 hash in the registry before saving the new one.
''' </summary>
Class KIOSKConfigPWChange
    Dim t As New KIOSKTool()
    ''' <summary>
    ''' Opened writable because OKButton_Click both reads and writes "KEY". If the subkey is absent
    ''' this is Nothing, and the later access throws inside the Try, giving the generic error.
    ''' </summary>
    Dim reg As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\Dalridex\KIOSK-TOOLKit", True)


    Public originalSize As System.Drawing.Size


    Private Sub Form1_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged

        ' Any state other than maximized is forced back to maximized, and each resize lets fitsize
        ' rescale the controls.
        If Me.WindowState = FormWindowState.Minimized OrElse Me.WindowState = FormWindowState.Normal Then
            Me.WindowState = FormWindowState.Maximized
        End If

        Dim ktool As New KIOSKTool
        ktool.fitsize(Me)

    End Sub

    ' フォームの×ボタンを無効にする
    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        <System.Security.Permissions.SecurityPermission(System.Security.Permissions.SecurityAction.Demand, Flags:=System.Security.Permissions.SecurityPermissionFlag.UnmanagedCode)>
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' &H200 is the Win32 CS_NOCLOSE class style, applied when the window handle is
            ' created.
            cp.ClassStyle = cp.ClassStyle Or &H200
            Return cp
        End Get
    End Property
    ' Alt+F4でフォームを閉じようとしたとき、閉じないようにする
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Only user-initiated closes are cancelled, so closes for other reasons, such as Windows
        ' shutdown, still go through.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
        End If
    End Sub

    ' OSK起動
    Private Sub OSKNowPW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OSKNowPW.Click
        ' Each OSK button fills its own text box with what showosk returns, all using the
        ' kioskconf keyboard type.
        NowPassword.Text = t.showosk("現在のパスワードを入力してください", OSKTYPE.kioskconf, True, "")

    End Sub

    ' OSK起動
    Private Sub OSKNewPW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OSKNewPW.Click
        NewPassword.Text = t.showosk("新しいのパスワードを入力してください", OSKTYPE.kioskconf, True, "")

    End Sub

    ' OSK起動
    Private Sub OSKNewPWRE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OSKNewPWRE.Click
        NewPasswordRE.Text = t.showosk("新しいパスワード(確認)を入力してください", OSKTYPE.kioskconf, True, "")

    End Sub

    '取消ボタン押下時
    Private Sub CancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opCancelButton.Click
        Me.Dispose()
    End Sub

    ' OKボタン押下時
    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        ' All three inputs are hashed first, and only hashes are compared or written here.
        Dim md5nowpw = t.getmd5(NowPassword.Text) ' MD5に変換
        Dim md5newpw = t.getmd5(NewPassword.Text) ' MD5に変換
        Dim md5newpwre = t.getmd5(NewPasswordRE.Text) ' MD5に変換

        ' パスワードブランクの場合エラーとする
        If NewPassword.Text = Nothing Or NewPasswordRE.Text = Nothing Then
            MessageBox.Show("パスワードを入力してください", "パスワード変更", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' Any exception in the registry steps lands in the Catch, so the form stays open for a
        ' retry.
        Try

            ' 認証（レジストリ）
            If Not reg.GetValue("KEY", "ERR") = md5nowpw Then
                MessageBox.Show("現在のパスワードが違います", "パスワード変更", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ' 新規パスワードと確認の値が一致しない場合エラーとする
            If Not md5newpw = md5newpwre Then
                ' Reached when the two new entries hash differently, and the stored value is left
                ' unchanged.
                MessageBox.Show("新しいパスワードと確認の値が一致しません", "パスワード変更", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            Else
                '合っていればパスワードを変更する
                reg.SetValue("KEY", md5newpw)
                ' The new hash is stored only after the current password matched and both new
                ' entries agreed.
                MessageBox.Show("パスワードを変更しました", "パスワード変更", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Dispose()
                Exit Sub

            End If

        Catch ex As Exception
            MessageBox.Show("処理エラーが発生しました", "パスワード変更", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub
End Class
