' On-screen keyboard form that stays maximized and refuses user-initiated closing. On load,
' buttons named with the key prefixes are wired to append their caption to InputText. OK and
' Cancel hide the form instead of closing it, so a caller can read the cancel flag and InputText
' afterwards.
Partial Class KIOSKOSK
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Untyped flag read after the form hides: True only when the cancel button was used.
    ''' </summary>
    Public cancel = False
    ''おまじない１

    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        <System.Security.Permissions.SecurityPermission(System.Security.Permissions.SecurityAction.Demand, Flags:=System.Security.Permissions.SecurityPermissionFlag.UnmanagedCode)> _
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' ORs in one class-style bit so the existing style bits are kept.
            cp.ClassStyle = cp.ClassStyle Or 512
            Return cp
        End Get
    End Property

    '閉じないようにおまじない・終わり

    Public originalSize As Size

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only user closes are blocked; closes from code or shutdown still go through.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
        End If
    End Sub

    Private Sub Form1_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged

        ' Any restore or minimize is undone, so the form can only be maximized.
        If Me.WindowState = FormWindowState.Minimized OrElse Me.WindowState = FormWindowState.Normal Then
            Me.WindowState = FormWindowState.Maximized
        End If

        Dim t = New KIOSKTool
        t.fitsize(Me)
    End Sub

    ''' <summary>
    ''' Depth-first walk that lists each parent before its nested controls, so buttons inside panels
    ''' are found too.
    ''' </summary>
    Private Function GetAllControls(ByVal top As Control) As Control()
        Dim cons As New ArrayList()
        For Each c As Control In top.Controls
            '他のコントロールが入っていることがある
            cons.Add(c)
            cons.AddRange(GetAllControls(c))
        Next
        Return DirectCast(cons.ToArray(GetType(Control)), Control())
    End Function

    Private Sub KIOSKOSK_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim cts As Control() = GetAllControls(Me)
        For Each ct As Control In cts
            If TypeOf ct Is Button Then
                Dim out As String
                out = ct.Name
                ' A name must start with the prefix. "sKey" and "nKey" names do not start with
                ' "Key", so no button matches two branches. Replace strips every "Key", so "KeyA"
                ' shows "A".
                If out.IndexOf("Key") = 0 Then
                    Dim ee = out.Replace("Key", "")
                    ct.Text = ee
                    AddHandler ct.Click, AddressOf Keypush

                End If

                If out.IndexOf("sKey") = 0 Then
                    Dim ee = out.Replace("sKey", "")
                    ct.Text = ee
                    AddHandler ct.Click, AddressOf Keypush

                End If

                If out.IndexOf("nKey") = 0 Then
                    Dim ee = out.Replace("nKey", "")
                    ct.Text = ee
                    AddHandler ct.Click, AddressOf Keypush

                End If

                ' spKey buttons keep their designer caption, which becomes the typed text.
                If out.IndexOf("spKey") = 0 Then
                    AddHandler ct.Click, AddressOf Keypush
                End If

            End If

        Next
    End Sub

    Private Sub Keypush(sender As Object, e As EventArgs)
        ' Late-bound: reads the clicked control's Text.
        System.Console.WriteLine(sender.text)
        InputText.Text = InputText.Text & sender.text
    End Sub

    Private Sub OKButton_Click(sender As Object, e As EventArgs) Handles OKButton.Click
        cancel = False
        Me.Hide()
    End Sub

    Private Sub CancelButton_Click(sender As Object, e As EventArgs) Handles opCancelButton.Click
        cancel = True
        Me.Hide()


    End Sub

    Private Sub Backspace_Click(sender As Object, e As EventArgs) Handles Backspace.Click

        ' The guard avoids Remove(-1) on empty text.
        If InputText.Text <> "" Then
            InputText.Text = InputText.Text.Remove(InputText.Text.Length - 1, 1)
        End If


    End Sub

    Private Sub SpaceKey_Click(sender As Object, e As EventArgs) Handles SpaceKey.Click
        InputText.Text = InputText.Text & " "

    End Sub

End Class
