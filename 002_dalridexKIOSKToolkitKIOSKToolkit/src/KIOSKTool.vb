' Runs a kiosk session driven by values under one current-user registry key. kioskmode starts a
' low-level hook and two background threads. One thread repeatedly kills explorer and Task
' Manager. The other launches the configured application and, if watchdog mode is on, relaunches
' it whenever it exits. The ts1 and ts2 flags pause and resume that work without stopping the
' threads. Separately, commands reach a loader window through WM_COPYDATA, and helpers show the
' on-screen keyboard and configuration dialogs, scale form layouts, hash strings and start the
' configured shell.
Imports System.Runtime.InteropServices
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports System.Security
Imports System
Imports System.Security.Cryptography
Imports System.Text
Imports System.Threading
Imports System.Drawing

Public Class KIOSKTool
    ''' <summary>
    ''' A Thread can be started only once, so kioskmode checks ThreadState and afterwards only flips
    ''' the pause flags.
    ''' </summary>
    Dim Thread1 As New Thread(AddressOf Checkprocess1)
    Dim Thread2 As New Thread(AddressOf Checkprocess2)
    Dim kiosk As String
    Dim kioskarg As String
    ''' <summary>
    ''' Opened read-only once per instance; if the key is absent this is Nothing, and getvalue then
    ''' falls back to an empty string.
    ''' </summary>
    Dim reg As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\Dalridex\KIOSK-Toolkit", False)
    Dim ts1 As Boolean = True
    Dim ts2 As Boolean = True
    ''' <summary>
    ''' One Process object is reused for every launch, so p_Exited restarts it with the same
    ''' StartInfo.
    ''' </summary>
    Dim approcess As New System.Diagnostics.Process
    <DllImport("Hook3.dll", EntryPoint:="HookStart")>
    Private Shared Sub HookStart()
    End Sub
    <DllImport("Hook3.dll", EntryPoint:="HookEnd")>
    Private Shared Sub HookEnd()
    End Sub
    ''' <summary>
    ''' Marshalled as a 4-byte integer followed by an inline 256-character UTF-16 buffer, so
    ''' Marshal.SizeOf gives 516 bytes.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Unicode)>
    Friend Structure MyStruct
        Public Number As Integer
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=256)> Public Message As String
    End Structure
    Friend Const WM_COPYDATA As Integer = 74
    Friend Structure COPYDATASTRUCT
        Public dwData As IntPtr
        Public cbData As Integer
        Public lpData As IntPtr
    End Structure
    <SuppressUnmanagedCodeSecurity()>
    Friend Class NativeMethod
        <DllImport("user32.dll", SetLastError:=True, CharSet:=CharSet.Auto)>
        Public Shared Function SendMessage(ByVal hWnd As IntPtr, ByVal Msg As Integer, ByVal wParam As IntPtr, ByRef lParam As COPYDATASTRUCT) As IntPtr
        End Function
        <DllImport("user32.dll", SetLastError:=True, CharSet:=CharSet.Auto)>
        Public Shared Function FindWindow(ByVal lpClassName As String, ByVal lpWindowName As String) As IntPtr
        End Function
    End Class

    ''' <summary>
    ''' Returns True only when the window exists and the send reports no Win32 error; False
    ''' otherwise.
    ''' </summary>
    Private Function FormSendMessage(str As String, i As Integer, Optional h As Object = Nothing)
        Dim NativeNumber As Integer
        ' The window is found only by its exact title, trailing spaces included; the class name is
        ' not checked.
        Dim hWnd As IntPtr = NativeMethod.FindWindow(Nothing, "LoaderWindow　   　　　")
        If hWnd = IntPtr.Zero Then
            Return False
        End If
        ' TryParse on the integer's own text always succeeds, so NativeNumber ends up equal to i;
        ' for i = 0 it keeps its default of 0.
        If i <> 0 Then
            If Not Integer.TryParse(i, NativeNumber) Then
                Return False
            End If
        End If
        Dim myData As New MyStruct
        myData.Number = NativeNumber
        myData.Message = str
        Dim size As Integer = Marshal.SizeOf(myData)
        Dim p As IntPtr = Marshal.AllocHGlobal(size)
        Try
            Marshal.StructureToPtr(myData, p, True)
            Dim cds As New COPYDATASTRUCT
            cds.cbData = size
            cds.lpData = p
            ' SendMessage blocks until the loader has handled the message, which is why the buffer
            ' can be freed right afterwards in Finally.
            NativeMethod.SendMessage(hWnd, WM_COPYDATA, IntPtr.Zero, cds)
            If Marshal.GetLastWin32Error() <> 0 Then
                Return False
            End If
        Finally
            Marshal.FreeHGlobal(p)
        End Try
        Return True
    End Function
    Private Sub killshell()
        ' Each explorer process found triggers one taskkill that targets every explorer.exe image;
        ' for example, two instances launch two taskkill runs.
        Dim processlist() As Process = System.Diagnostics.Process.GetProcessesByName("explorer")
        For Each dm As Process In processlist
            Try
                Dim kill As New Process
                kill.StartInfo.UseShellExecute = True
                kill.StartInfo.CreateNoWindow = True
                kill.StartInfo.FileName = "taskkill.exe"
                kill.StartInfo.Arguments = "/f /im:explorer.exe"
                kill.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
                Try
                    kill.Start()
                Catch
                End Try
                kill.Dispose()
            Catch
            End Try
            dm.Dispose()
        Next
    End Sub
    Private Sub killtmgr()
        Dim processlist() As Process = System.Diagnostics.Process.GetProcessesByName("taskmgr")
        For Each p As Process In processlist
            Try
                p.Kill()
            Catch ex As Exception
            End Try
            p.Dispose()
        Next
    End Sub
    ''' <summary>
    ''' Loops forever only when SProcessWD is 1, killing the shell and Task Manager about once a
    ''' second while ts1 is True; any other value ends the thread at once.
    ''' </summary>
    Private Sub Checkprocess1()
        Dim t As Object = getvalue("SProcessWD")
        If t.ToString <> "" Then
            If CInt(t) = 1 Then
                While True
                    If ts1 = True Then
                        killshell()
                        System.Threading.Thread.Sleep(500)
                        killtmgr()
                        System.Threading.Thread.Sleep(500)
                    End If
                End While
            End If
        End If
    End Sub
    ''' <summary>
    ''' Launches the registry-configured application in its own directory. If the launch fails, the
    ''' loader is asked to restart instead. With AProcessWD set to 1, Exited is wired to p_Exited
    ''' for automatic relaunch.
    ''' </summary>
    Private Sub Checkprocess2()
        Me.approcess.StartInfo.UseShellExecute = True
        Me.approcess.StartInfo.CreateNoWindow = True
        Try
            Me.approcess.StartInfo.Arguments = getvalue("Applicationarg")
            Me.approcess.StartInfo.FileName = getvalue("Application")
            Me.approcess.StartInfo.WorkingDirectory = IO.Path.GetDirectoryName(getvalue("Application"))
            Dim t As Object = getvalue("AProcessWD")
            If t.ToString <> "" Then
                If CInt(t) = 1 Then
                    AddHandler Me.approcess.Exited, AddressOf p_Exited
                    Me.approcess.EnableRaisingEvents = True
                End If
            End If
            Me.approcess.Start()
        Catch
            MessageBox.Show("アプリケーションエラーが発生しました。OKをクリックするとシステムを再起動します。", "KIOSK Luncher", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly)
            restartAP()
        End Try
        While True
            If ts2 = True Then
                ' Mono can drop the Exited of an app that ended while ts2 was False; reading HasExited once
                ' Exited is enabled again raises it. Only then, as p_Exited runs on the thread that reads.
                Dim resumed As Boolean = Not Me.approcess.EnableRaisingEvents
                ' Every 500 ms this mirrors ts2 into EnableRaisingEvents, so relaunch is
                ' suppressed while kiosk mode is off.
                Me.approcess.EnableRaisingEvents = True
                If resumed Then
                    Try
                        Dim exited As Boolean = Me.approcess.HasExited
                    Catch
                    End Try
                End If
            Else
                Me.approcess.EnableRaisingEvents = False
            End If
            System.Threading.Thread.Sleep(500)
        End While
    End Sub
    ''' <summary>
    ''' Waits five seconds before relaunching, so an application that keeps crashing restarts at
    ''' most about every five seconds.
    ''' </summary>
    Private Sub p_Exited(sender As Object, e As EventArgs)
        System.Threading.Thread.Sleep(5000)
        Me.approcess.Start()
    End Sub
    Friend Function pwauth()
        Using c As New KIOSKConfigPWAuth
            c.ShowDialog()
            Return c.result
        End Using
    End Function
    ''' <summary>
    ''' Missing values and read failures both come back as an empty string, which callers test
    ''' before using CInt.
    ''' </summary>
    Private Function getvalue(keyname As String)
        Try
            Return reg.GetValue(keyname, "")
        Catch
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' True starts the hook and, on first use, kills Task Manager and the shell before starting
    ''' both threads. Later calls only set the flags. False ends the hook and pauses both loops, but
    ''' the threads stay alive.
    ''' </summary>
    Public Sub kioskmode(v As Boolean)
        If v = True Then
            Try
                HookStart()
            Catch ex As Exception
            End Try
            If Thread1.ThreadState <> ThreadState.Unstarted Then
                ts1 = True
            Else
                killtmgr()
                killshell()
                Thread1.Start()
            End If
            If Thread2.ThreadState <> ThreadState.Unstarted Then
                ts2 = True
            Else
                Thread2.Start()
            End If
        Else
            Try
                HookEnd()
            Catch ex As Exception
            End Try
            ts1 = False
            ts2 = False
        End If
    End Sub
    ''' <summary>
    ''' Aborts both watchdog threads first and pauses a second, so the application is killed without
    ''' being relaunched by Exited handling.
    ''' </summary>
    Public Sub res0ap()
        Try
            Thread1.Abort()
            Thread2.Abort()
            System.Threading.Thread.Sleep(1000)
            approcess.Kill()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The loader receives the KIOSKMD command with Number 1 for on and 0 for off.
    ''' </summary>
    Public Function SetKIOSKmode(mode As Boolean)
        If mode = True Then
            Return FormSendMessage("KIOSKMD", 1, Nothing)
        Else
            Return FormSendMessage("KIOSKMD", 0, Nothing)
        End If
    End Function
    Public Function ShutdownAP()
        Return FormSendMessage("SHUTDOWNAP", 1, Nothing)
    End Function
    Public Function restartAP()

        Return FormSendMessage("RESTARTAP", 1, Nothing)
    End Function
    ''' <summary>
    ''' Mode 2 removes the integer tab and mode 3 removes the string tab; other values keep both. A
    ''' cancelled entry returns the original text unchanged.
    ''' </summary>
    Public Function showosk(subject As String, Optional mode As Integer = 1, Optional pass As Boolean = False, Optional text As String = "")
        Dim c As New KIOSKOSK
        c.OSKTitle.Text = subject
        c.InputText.Text = text
        If pass = True Then
            c.InputText.PasswordChar = "*"
        End If
        Select Case mode
            Case 2
                c.TabControl1.TabPages.Remove(c.TabInteger)
            Case 3
                c.TabControl1.TabPages.Remove(c.TabString)
            Case Else
        End Select
        Dim disabled As Form() = Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Enabled).ToArray()
        c.ShowDialog()
        ' OK and cancel only hide the keyboard, so under Mono the forms that ShowDialog disabled stay disabled.
        For Each f As Form In disabled
            f.Enabled = True
        Next
        If c.cancel = True Then
            Return text
        Else
            Return c.InputText.Text
        End If
    End Function
    ''' <summary>
    ''' With a = True, RSNEEDPWOP1 governs and the form opens through showasapp; otherwise,
    ''' RSNEEDPWOP2 governs and the form opens modally. A value of 0 skips the password, and any
    ''' other number requires it. An empty value shows nothing and returns False.
    ''' </summary>
    Public Function showconfig(Optional a As Boolean = True)
        Dim c As New KIOSKConfig
        If a = True Then
            Dim t As Object = getvalue("RSNEEDPWOP1")
            If t.ToString <> "" Then
                Select Case CInt(t)
                    Case 1
                        If pwauth() Then
                            c.showasapp()
                            Return True
                        Else
                            Return False
                        End If
                    Case 0
                        c.showasapp()
                        Return True
                    Case Else
                        If pwauth() Then
                            c.showasapp()
                            Return True
                        Else
                            Return False
                        End If
                End Select
            End If
        Else
            Dim t As Object = getvalue("RSNEEDPWOP2")
            If t.ToString <> "" Then
                Select Case CInt(t)
                    Case 1
                        If pwauth() Then
                            c.ShowDialog()
                            Return True
                        Else
                            Return False
                        End If
                    Case 0
                        c.ShowDialog()
                        Return True
                    Case Else
                        If pwauth() Then
                            c.ShowDialog()
                            Return True
                        Else
                            Return False
                        End If
                End Select
            End If
        End If
        Return False
    End Function
    ''' <summary>
    ''' The form is late-bound and must expose an originalSize field. For example, originalSize
    ''' 800x600 and client 1600x1200 give ratios 2 and 2, so a 9-point font becomes 18 points and
    ''' every top-level control doubles.
    ''' </summary>
    Public Sub fitsize(org As Object)
        org.SuspendLayout()
        If Not org.WindowState = FormWindowState.Minimized Then

            Dim rw As Single = org.ClientSize.Width / org.originalSize.Width
            Dim rh As Single = org.ClientSize.Height / org.originalSize.Height
            Dim s As New SizeF(rw, rh)
            ' すべてのコントロールの大きさとフォントを調整
            For Each ctrl As Control In org.Controls
                ' Turning IntegralHeight off lets list and combo boxes take the exact scaled
                ' height instead of snapping to whole rows.
                If TypeOf ctrl Is ListBox Then
                    CType(ctrl, ListBox).IntegralHeight = False
                End If

                If TypeOf ctrl Is ComboBox Then
                    CType(ctrl, ComboBox).IntegralHeight = False
                End If
                ' Font size follows only the height ratio, so a width-only stretch leaves text
                ' size unchanged.
                Dim size As Single = ctrl.Font.Size * s.Height
                ctrl.Font = New Font(ctrl.Font.FontFamily, size, ctrl.Font.Style, ctrl.Font.Unit)
                ctrl.Scale(s)
            Next

            ' 現在のクライアントサイズを記録しておく
            org.originalSize = org.ClientSize
        End If

    End Sub
    ''' <summary>
    ''' Produces 32 lowercase hex characters from the UTF-8 bytes; a null input yields an empty
    ''' string rather than a hash.
    ''' </summary>
    Public Function getmd5(str As String)
        If str Is Nothing Then Return ""
        Dim bs As Byte() = Encoding.UTF8.GetBytes(str)
        Dim md5 As New MD5CryptoServiceProvider()
        Dim bs2 As Byte() = md5.ComputeHash(bs)
        md5.Clear()
        Dim result As New StringBuilder()
        Dim b As Byte
        For Each b In bs2
            result.Append(b.ToString("x2"))
        Next
        Return result.ToString()
    End Function
    ''' <summary>
    ''' An empty Shell value means explorer. Any other command runs through cmd /c, and that cmd
    ''' process is killed after one second if it is still running.
    ''' </summary>
    Public Sub startshell()
        Dim _shell As Object = getvalue("Shell")
        If _shell = "" Then
            _shell = "explorer.exe"
        End If
        Dim t As New Process
        t.StartInfo.UseShellExecute = True
        t.StartInfo.CreateNoWindow = True
        ' This is a substring test, so any Shell value containing explorer.exe launches the fixed
        ' explorer path and ignores the rest of the value.
        If _shell.indexof("explorer.exe") = -1 Then
            t.StartInfo.FileName = "cmd.exe"
            t.StartInfo.Arguments = "/c " & Chr(34) & _shell & Chr(34)
        Else
            t.StartInfo.FileName = "c:\windows\explorer.exe"
        End If
        Try
            t.Start()
        Catch
        End Try
        System.Threading.Thread.Sleep(1000)
        If _shell.indexof("explorer.exe") = -1 Then
            Try
                t.Kill()
            Catch
            End Try
        End If
    End Sub
End Class
