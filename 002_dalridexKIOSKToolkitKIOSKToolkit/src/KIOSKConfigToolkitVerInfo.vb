' Keeps a full-screen version-information form on screen. The window class drops the close button,
' user-initiated closes are cancelled, and a minimize or restore snaps back to maximized before
' KIOSKTool.fitsize rescales the controls. The back button disposes the form directly rather than
' closing it. On load, the label shows four version strings from a version object, separated by
' blank lines.
Imports System.Windows.Forms
Friend Class KIOSKConfigToolkitVerInfo
    ''' <summary>
    ''' fitsize reads this as the baseline for its scaling ratio and overwrites it with the current
    ''' client size, so each resize scales relative to the previous one.
    ''' </summary>
    Public originalSize As Size
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        <Security.Permissions.SecurityPermission(Security.Permissions.SecurityAction.Demand, Flags:=Security.Permissions.SecurityPermissionFlag.UnmanagedCode)> _
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            Const CS_NOCLOSE As Integer = &H200
            cp.ClassStyle = cp.ClassStyle Or CS_NOCLOSE
            Return cp
        End Get
    End Property
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
        End If
    End Sub

    Private Sub Form1_SizeChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.SizeChanged
        If Me.WindowState = FormWindowState.Minimized Or Me.WindowState = FormWindowState.Normal Then
            Me.WindowState = FormWindowState.Maximized
        End If
        Dim t As New KIOSKTool
        t.fitsize(Me)
    End Sub
    Private Sub BackApplication_Click(sender As Object, e As EventArgs) Handles BackApplication.Click
        Me.Dispose()
    End Sub

    Private Sub ToolkitVerInfo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim t As New version
        VLABEL.Text = t.productname & vbCrLf & vbCrLf & t.publish & vbCrLf & vbCrLf & _
            t.lunchver & vbCrLf & vbCrLf & t.modulever
    End Sub
End Class
