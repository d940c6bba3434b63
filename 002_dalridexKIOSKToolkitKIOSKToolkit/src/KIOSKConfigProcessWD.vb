' A kiosk settings dialog that shows and saves two on/off process-watch flags, AProcessWD and
' SProcessWD, as DWORD values under a current-user registry key. Load reads both flags into paired
' radio buttons, OK writes them back and closes the form, and Cancel closes it without writing.
' The form stays maximized and refuses user closing, so its buttons are the way out.
Imports Microsoft.Win32
Friend Class KIOSKConfigProcessWD
    Private t As New KIOSKTool
    ''' <summary>
    ''' The key is opened writable when the form is created and is shared by Load and the OK
    ''' handler.
    ''' </summary>
    Dim reg As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\Dalridex\KIOSK-TOOLKit", True)
    Public originalSize As System.Drawing.Size

    Private Sub Form1_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        ' Any minimize or restore is undone at once, and fitsize then runs after every size
        ' change.
        If Me.WindowState = FormWindowState.Minimized OrElse Me.WindowState = FormWindowState.Normal Then
            Me.WindowState = FormWindowState.Maximized
        End If
        Dim fz As New dalridex.KIOSKToolkit.KIOSKToolkit.KIOSKTool
        fz.fitsize(Me)
    End Sub
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        <System.Security.Permissions.SecurityPermission(System.Security.Permissions.SecurityAction.Demand, Flags:=System.Security.Permissions.SecurityPermissionFlag.UnmanagedCode)> Get
            Const CS_NOCLOSE As Integer = &H200
            Dim cp As CreateParams = MyBase.CreateParams
            ' CS_NOCLOSE disables the title-bar close button; the FormClosing handler also cancels
            ' user closes.
            cp.ClassStyle = cp.ClassStyle Or CS_NOCLOSE
            Return cp
        End Get
    End Property
    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
        End If
    End Sub


    Private Sub CancelButton_Click(sender As Object, e As EventArgs) Handles opCancelButton.Click
        Me.Dispose()
    End Sub

    Private Sub OKButton_Click(sender As Object, e As EventArgs) Handles OKButton.Click
        Dim appvalue As Integer
        Dim appvalue2 As Integer
        ' Exactly one button of each pair must be checked; otherwise nothing is written.
        If KIOSKWDTrue.Checked = True And KIOSKWDFalse.Checked = False Then
            appvalue = 1
        ElseIf KIOSKWDTrue.Checked = False And KIOSKWDFalse.Checked = True Then
            appvalue = 0
        Else
            MessageBox.Show("処理エラーが発生しました", "プロセス監視設定", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If SYSWDTrue.Checked = True And SYSWDFalse.Checked = False Then
            appvalue2 = 1
        ElseIf SYSWDTrue.Checked = False And SYSWDFalse.Checked = True Then
            appvalue2 = 0
        Else
            MessageBox.Show("処理エラーが発生しました", "プロセス監視設定", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Try
            'レジストリ書き込み
            reg.SetValue("AProcessWD", appvalue, Microsoft.Win32.RegistryValueKind.DWord)
            reg.SetValue("SProcessWD", appvalue2, Microsoft.Win32.RegistryValueKind.DWord)
            'レジストリ書き込み終了
            MessageBox.Show("設定を更新しました", "プロセス監視設定", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Dispose()
        Catch ex As Exception
            MessageBox.Show("処理エラーが発生しました", "プロセス監視設定", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub KIOSKConfigProcessWD_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' A missing value defaults to 0, so False is checked unless the stored value is exactly 1.
        If CInt(reg.GetValue("AProcessWD", 0)) = 1 Then
            KIOSKWDTrue.Checked = True
        Else
            KIOSKWDFalse.Checked = True
        End If
        If CInt(reg.GetValue("SProcessWD", 0)) = 1 Then
            SYSWDTrue.Checked = True
        Else
            SYSWDFalse.Checked = True
        End If
    End Sub
End Class
