' Provides a maximized kiosk settings form that reads three on/off restriction flags from the
' current user's registry key and writes them back. Load reads each DWORD value into a True/False
' radio pair. OK turns each pair back into 1 or 0 and saves all three values. The form removes the
' close option and cancels user-initiated closes, so it leaves only through the Dispose calls in
' the two buttons.
Imports Microsoft.Win32

Friend Class KIOSKConfigRestrict
    Private t As New KIOSKTool
    ''' <summary>
    ''' The key is opened writable when the form is constructed and must already exist, because
    ''' OpenSubKey returns Nothing for a missing key.
    ''' </summary>
    Dim reg As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\Dalridex\KIOSK-TOOLKit", True)
    Public originalSize As Size
    ''' <summary>
    ''' Any minimize or restore is turned straight back into maximized, and then the form is passed
    ''' to KIOSKTool.fitsize.
    ''' </summary>
    Private Sub Form1_SizeChanged(sender As Object, e As EventArgs) Handles MyBase.SizeChanged
        If WindowState = FormWindowState.Minimized OrElse WindowState = FormWindowState.Normal Then
            WindowState = FormWindowState.Maximized
        End If
        Dim t As New KIOSKTool
        t.fitsize(Me)
    End Sub
    Protected Overrides ReadOnly Property CreateParams As CreateParams

        <Security.Permissions.SecurityPermission(Security.Permissions.SecurityAction.Demand, Flags:=Security.Permissions.SecurityPermissionFlag.UnmanagedCode)>
        Get
            Const CS_NOCLOSE As Integer = &H200
            Dim baseParams As CreateParams = MyBase.CreateParams
            ' CS_NOCLOSE disables the window's close button and the Close entry of its system
            ' menu.
            baseParams.ClassStyle = baseParams.ClassStyle Or CS_NOCLOSE
            Return baseParams
        End Get
    End Property
    ''' <summary>
    ''' Only closes requested by the user are cancelled; closes with any other CloseReason go
    ''' through.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
        End If
    End Sub
    Private Sub CancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opCancelButton.Click
        Me.Dispose()
    End Sub
    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        ' Each radio pair must have exactly one option checked. For example, True checked and
        ' False unchecked gives 1; any other mix shows an error and nothing is written.
        Dim ast As Integer
        If HideExpartTrue.Checked = True And HideExpartFalse.Checked = False Then
            ast = 1
        ElseIf HideExpartTrue.Checked = False And HideExpartFalse.Checked = True Then
            ast = 0
        Else
            MessageBox.Show("処理エラーが発生しました", "機能制限設定", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim bst As Integer
        If NeedPasswordAPTrue.Checked = True And NeedPasswordAPFalse.Checked = False Then
            bst = 1
        ElseIf NeedPasswordAPTrue.Checked = False And NeedPasswordAPFalse.Checked = True Then
            bst = 0
        Else
            MessageBox.Show("処理エラーが発生しました", "機能制限設定", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim cst As Integer
        If NeedPasswordDCTrue.Checked = True And NeedPasswordDCFalse.Checked = False Then
            cst = 1
        ElseIf NeedPasswordDCTrue.Checked = False And NeedPasswordDCFalse.Checked = True Then
            cst = 0
        Else
            MessageBox.Show("処理エラーが発生しました", "機能制限設定", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Try
            ' The values are written one after another, so a failure partway leaves the earlier
            ' values already saved.
            reg.SetValue("RSHIDESECC", ast, RegistryValueKind.DWord)
            reg.SetValue("RSNEEDPWOP1", bst, RegistryValueKind.DWord)
            reg.SetValue("RSNEEDPWOP2", cst, RegistryValueKind.DWord)
            MessageBox.Show("設定を更新しました", "機能制限設定", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Dispose()
        Catch ex As Exception
            MessageBox.Show("処理エラーが発生しました", "機能制限設定", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub KIOSKConfigRestrict_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' A missing value defaults to 0, and any value other than 1 selects the False option.
        If CInt(reg.GetValue("RSHIDESECC", 0)) = 1 Then
            HideExpartTrue.Checked = True
        Else
            HideExpartFalse.Checked = True
        End If
        If CInt(reg.GetValue("RSNEEDPWOP1", 0)) = 1 Then
            NeedPasswordAPTrue.Checked = True
        Else
            NeedPasswordAPFalse.Checked = True
        End If
        If CInt(reg.GetValue("RSNEEDPWOP2", 0)) = 1 Then
            NeedPasswordDCTrue.Checked = True
        Else
            NeedPasswordDCFalse.Checked = True
        End If
    End Sub
End Class
