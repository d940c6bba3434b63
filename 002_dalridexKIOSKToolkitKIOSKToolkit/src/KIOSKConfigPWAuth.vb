''' <summary>
''' Password prompt that checks typed text against a stored hash. The text comes from the box or
''' from t.showosk, and OK hashes it with t.getmd5 and compares it with the KEY value of a registry
''' key opened read-only. A match sets result to True and hides the form so the caller can still
''' read result, while Cancel sets it False and disposes the form. User-initiated closes are
''' cancelled, the close button is disabled and the window is kept maximized.
''' </summary>
Class KIOSKConfigPWAuth
    Public originalSize As Size                             'デフォルトサイズ
    Dim t As New KIOSKTool                                  'util
    Dim reg As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\Dalridex\KIOSK-TOOLKit", False)
    Friend result As Boolean

    Private Sub Form1_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        If Me.WindowState = FormWindowState.Minimized OrElse Me.WindowState = FormWindowState.Normal Then
            Me.WindowState = FormWindowState.Maximized
        End If
        Dim t As New KIOSKTool
        Call t.fitsize(Me)
    End Sub

    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        <Security.Permissions.SecurityPermission(Security.Permissions.SecurityAction.Demand, Flags:=Security.Permissions.SecurityPermissionFlag.UnmanagedCode)> Get
            Dim ret As CreateParams = MyBase.CreateParams
            ret.ClassStyle = ret.ClassStyle Or &H200
            Return ret
        End Get
    End Property

    Private Sub Form1_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
        End If
    End Sub

    Private Sub OSKNowPW_Click(sender As Object, e As System.EventArgs) Handles OSKNowPW.Click
        NowPassword.Text = t.showosk("パスワードを入力してください", 1, True, "")
    End Sub

    Private Sub CancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opCancelButton.Click
        result = False
        Me.Dispose()
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Dim UNMD5 = t.getmd5(NowPassword.Text)
        ' In VB an empty string compares equal to Nothing, so a blank box is rejected here, after
        ' the hash has already been computed.
        If NowPassword.Text = Nothing Then
            MessageBox.Show("パスワードを入力してください", "認証", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        Try
            ' When KEY is absent the default "ERR" is compared instead, so the check fails and the
            ' mismatch message shows.
            If Not (reg.GetValue("KEY", "ERR") = UNMD5) Then
                MessageBox.Show("パスワードが違います", "認証", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Me.result = False
            Else
                Me.result = True
                Me.Hide()
            End If
        Catch ex As Exception
            MessageBox.Show("処理エラーが発生しました", "認証", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Exit Sub
    End Sub

End Class
