' Stand-in for the user32.dll windows and messages that KIOSKTool uses, called from libuser32.so
' (user32.c). A window is an open form of a process that runs this stand-in. Each such process
' serves its own forms to the others on 127.0.0.1, and writes its port to a file named after its
' process id in a folder under the temp path, where FindWindow looks for the other processes.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Runtime.InteropServices
Imports System.Threading
Imports System.Windows.Forms

Public Class User32
    Private Structure COPYDATASTRUCT
        Public dwData As IntPtr
        Public cbData As Integer
        Public lpData As IntPtr
    End Structure

    Private Shared ReadOnly folder As String = Path.Combine(Path.GetTempPath(), "user32-stub-" & Environment.UserName)
    Private Shared ReadOnly portfile As String = Path.Combine(folder, Process.GetCurrentProcess().Id & ".port")
    Private Shared ReadOnly remote As New Dictionary(Of IntPtr, Integer)
    Private Shared ReadOnly wndproc As MethodInfo = GetType(Control).GetMethod("WndProc", BindingFlags.Instance Or BindingFlags.NonPublic)

    Shared Sub New()
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Directory.CreateDirectory(folder)
        File.WriteAllText(portfile, CType(listener.LocalEndpoint, IPEndPoint).Port.ToString())
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() File.Delete(portfile)
        Dim server As New Thread(Sub() Serve(listener))
        server.IsBackground = True
        server.Start()
    End Sub

    Public Shared Function FindWindow(className As String, windowName As String) As IntPtr
        Dim hWnd As IntPtr = LocalWindow(windowName)
        If hWnd <> IntPtr.Zero Then Return hWnd
        For Each other As String In Directory.GetFiles(folder, "*.port")
            If other = portfile Then Continue For
            Dim port As Integer = CInt(File.ReadAllText(other))
            Try
                hWnd = Ask(port, Sub(w)
                                     w.Write("FIND")
                                     w.Write(windowName)
                                 End Sub)
            Catch ex As SocketException
                File.Delete(other) ' its process has ended
                Continue For
            End Try
            If hWnd <> IntPtr.Zero Then
                SyncLock remote
                    remote(hWnd) = port
                End SyncLock
                Return hWnd
            End If
        Next
        Return IntPtr.Zero
    End Function

    ''' <summary>
    ''' Runs the window's WndProc on its UI thread and returns the message's result. For a window of
    ''' another process, msg, wParam and the COPYDATASTRUCT with its cbData bytes are carried there.
    ''' </summary>
    Public Shared Function SendMessage(hWnd As IntPtr, msg As Integer, wParam As IntPtr, lParam As IntPtr) As IntPtr
        Dim port As Integer
        SyncLock remote
            If Not remote.TryGetValue(hWnd, port) Then Return Deliver(hWnd, msg, wParam, lParam)
        End SyncLock
        ' Unlike user32, which marshals lParam according to the message, every message to another
        ' process's window is carried here as if lParam were a COPYDATASTRUCT, whatever msg is.
        Dim cds As COPYDATASTRUCT = CType(Marshal.PtrToStructure(lParam, GetType(COPYDATASTRUCT)), COPYDATASTRUCT)
        Dim data(cds.cbData - 1) As Byte
        Marshal.Copy(cds.lpData, data, 0, cds.cbData)
        Try
            Return Ask(port, Sub(w)
                                 w.Write("SEND")
                                 w.Write(hWnd.ToInt64())
                                 w.Write(msg)
                                 w.Write(wParam.ToInt64())
                                 w.Write(cds.dwData.ToInt64())
                                 w.Write(data.Length)
                                 w.Write(data)
                             End Sub)
        Catch ex As IOException
            Return IntPtr.Zero ' the process ended while handling it (SHUTDOWNAP, RESTARTAP)
        End Try
    End Function

    Private Shared Function Ask(port As Integer, request As Action(Of BinaryWriter)) As IntPtr
        Using client As New TcpClient("127.0.0.1", port)
            Dim stream As NetworkStream = client.GetStream()
            request(New BinaryWriter(stream))
            Return New IntPtr(New BinaryReader(stream).ReadInt64())
        End Using
    End Function

    Private Shared Sub Serve(listener As TcpListener)
        While True
            Dim client As TcpClient = listener.AcceptTcpClient()
            ThreadPool.QueueUserWorkItem(Sub() Answer(client))
        End While
    End Sub

    Private Shared Sub Answer(client As TcpClient)
        Using client
            Dim stream As NetworkStream = client.GetStream()
            Dim r As New BinaryReader(stream)
            Dim result As IntPtr
            If r.ReadString() = "FIND" Then
                result = LocalWindow(r.ReadString())
            Else
                Dim hWnd As New IntPtr(r.ReadInt64())
                Dim msg As Integer = r.ReadInt32()
                Dim wParam As New IntPtr(r.ReadInt64())
                Dim cds As New COPYDATASTRUCT
                cds.dwData = New IntPtr(r.ReadInt64())
                cds.cbData = r.ReadInt32()
                cds.lpData = Marshal.AllocHGlobal(cds.cbData)
                Marshal.Copy(r.ReadBytes(cds.cbData), 0, cds.lpData, cds.cbData)
                Dim lParam As IntPtr = Marshal.AllocHGlobal(Marshal.SizeOf(cds))
                Marshal.StructureToPtr(cds, lParam, False)
                Try
                    result = Deliver(hWnd, msg, wParam, lParam)
                Finally
                    Marshal.FreeHGlobal(cds.lpData)
                    Marshal.FreeHGlobal(lParam)
                End Try
            End If
            Dim w As New BinaryWriter(stream)
            w.Write(result.ToInt64())
        End Using
    End Sub

    Private Shared Function LocalForm(match As Func(Of Form, Boolean)) As Form
        Return Application.OpenForms.Cast(Of Form)().ToArray().FirstOrDefault(Function(f) f.IsHandleCreated AndAlso match(f))
    End Function

    Private Shared Function LocalWindow(windowName As String) As IntPtr
        Dim form As Form = LocalForm(Function(f) f.Text = windowName)
        Return If(form Is Nothing, IntPtr.Zero, form.Handle)
    End Function

    Private Shared Function Deliver(hWnd As IntPtr, msg As Integer, wParam As IntPtr, lParam As IntPtr) As IntPtr
        Dim target As Form = LocalForm(Function(f) f.Handle = hWnd)
        If target Is Nothing Then Return IntPtr.Zero
        Return CType(target.Invoke(New Func(Of IntPtr)(Function()
                                                            Dim args As Object() = {Message.Create(hWnd, msg, wParam, lParam)}
                                                            wndproc.Invoke(target, args)
                                                            Return CType(args(0), Message).Result
                                                        End Function)), IntPtr)
    End Function
End Class
