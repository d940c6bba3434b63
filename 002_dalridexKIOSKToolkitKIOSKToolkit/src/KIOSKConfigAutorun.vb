Imports System
Class KIOSKConfigAutorun
    Public originalSize As Size                             'デフォルトサイズ
    Dim t As New KIOSKTool                                  'util
    ''' <summary>
    ''' Opened writable because the OK handler stores the autorun choice here, and the Load handler
    ''' reads it back from the same key.
    ''' </summary>
    Dim reg As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\Dalridex\KIOSK-TOOLKit", True)


    ''' <summary>
    ''' Keeps the form maximized: a minimized or restored state is switched back to maximized, then
    ''' fitsize lays the controls out for the current size.
    ''' </summary>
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
            ' Adds the Win32 CS_NOCLOSE class style (&H200), which disables the close button in
            ' the title bar.
            ret.ClassStyle = ret.ClassStyle Or &H200
            Return ret
        End Get
    End Property

    ''' <summary>
    ''' Only user-initiated closes are cancelled, so the dialog ends through the Cancel or OK
    ''' handlers, which dispose it.
    ''' </summary>
    Private Sub Form1_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
        End If
    End Sub

    Private Sub CancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opCancelButton.Click
        Me.Dispose()
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Dim result As Integer
        ' KIOSK alone gives 1 and Windows alone gives 0; any other combination shows an error and
        ' writes nothing.
        If BootKIOSK.Checked = True And BootWindows.Checked = False Then
            result = 1
        ElseIf BootKIOSK.Checked = False And BootWindows.Checked = True Then
            result = 0
        Else
            MessageBox.Show("処理エラーが発生しました", "自動起動設定", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Try
            reg.SetValue("Lunch", result, Microsoft.Win32.RegistryValueKind.DWord)
            MessageBox.Show("設定を更新しました", "自動起動設定", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Disposed only after a successful write; if SetValue throws, the form stays open for
            ' another try.
            Me.Dispose()
        Catch ex As Exception
            MessageBox.Show("処理エラーが発生しました", "自動起動設定", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Exit Sub
    End Sub

    Private Sub KIOSKConfigAutorun_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        ' A missing value defaults to 0, so any value other than 1, including none, preselects
        ' BootWindows.
        If CInt(reg.GetValue("Lunch", 0)) = 1 Then
            BootKIOSK.Checked = True
        Else
            BootWindows.Checked = True
        End If
    End Sub
End Class
