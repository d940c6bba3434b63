Imports Microsoft.Win32
Imports System.ComponentModel
Imports System.Threading
Imports System.Security.Permissions
Imports System.Runtime.InteropServices
Imports dalridex.KIOSKToolkit.KIOSKToolkit


Friend Class Starter
    ''' <summary>
    ''' Set to 1 only by the "/d" argument; runapp then enters KIOSK mode without consulting the
    ''' "Lunch" setting.
    ''' </summary>
    Private sl As Integer = 0
    ''' <summary>
    ''' Taps on Panel1 counted toward the five that open the password dialog; reset after each
    ''' attempt.
    ''' </summary>
    Private count As Integer = 0
    Private timer As New System.Windows.Forms.Timer()
    ''' <summary>
    ''' Seconds left in the startup countdown; ticktim lowers it once per tick.
    ''' </summary>
    Private ttc As Integer = 5
    ''' <summary>
    ''' Nothing when the key does not exist, which Starter_Load treats as missing setup; registry
    ''' key names are case-insensitive, so this is the key the password dialog reads.
    ''' </summary>
    Dim regkey As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\dalridex\KIOSK-Toolkit")

    ''' <summary>
    ''' Mirrors the Win32 layout that the WM_COPYDATA lParam points to: a caller-chosen value, the
    ''' payload byte count and the payload pointer.
    ''' </summary>
    Friend Structure COPYDATASTRUCT
        Public dwData As IntPtr
        Public cbData As Integer
        Public lpData As IntPtr
    End Structure

    ''' <summary>
    ''' The fixed layout gives a known size: a 4-byte Integer plus 256 inline UTF-16 characters, 4 +
    ''' 512 = 516 bytes.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Unicode)> _
    Friend Structure MyStruct
        Public Number As Integer
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=256)> _
        Public Message As String
    End Structure

    Friend Const WM_COPYDATA As Integer = &H4A


    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        If m.Msg = WM_COPYDATA Then
            Dim data As COPYDATASTRUCT = CType(m.GetLParam(GetType(COPYDATASTRUCT)), COPYDATASTRUCT)
            ' Payloads whose length differs from the marshalled size of MyStruct are ignored.
            If data.cbData = Marshal.SizeOf(GetType(MyStruct)) Then
                Dim myStr As MyStruct = CType(Marshal.PtrToStructure(data.lpData, GetType(MyStruct)), MyStruct)
                ' Number goes into the String parameter of processmessage and is converted back
                ' when compared there with 1 and 0.
                processmessage(myStr.Message, myStr.Number)
            End If

        End If
        MyBase.WndProc(m)
    End Sub

    Public originalSize As Size


    ''' <summary>
    ''' FormSizeChange
    ''' </summary>
    Private Sub Form1_SizeChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.SizeChanged
        If Me.WindowState = FormWindowState.Minimized OrElse _
    Me.WindowState = FormWindowState.Normal Then Me.WindowState = FormWindowState.Maximized
        TKStarter.toolkit.fitsize(Me)
    End Sub
    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        <SecurityPermission(SecurityAction.Demand, Flags:=SecurityPermissionFlag.UnmanagedCode)> _
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ClassStyle = cp.ClassStyle Or &H200
            Return cp
        End Get
    End Property
    ''' <summary>
    ''' Closing abort
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' Starter main
    ''' </summary>
    ''' <param name="args"></param>
    ''' <remarks>
    ''' Entry Point
    ''' </remarks>
    Public Shared Sub Main(ByVal args As String())
        Application.EnableVisualStyles()
        Dim strt = New Starter()
        ' With no argument, or one that is not recognised, the form runs its normal
        ' registry-driven startup.
        If args.Length = 0 Then
            Application.Run(strt)
        Else
            Select Case args(0)
                Case "/d"
                    strt.sl = 1
                    Application.Run(strt)
                Case "/c"
                    ' The configuration is shown directly, and the process ends without the
                    ' Starter window ever being run.
                    toolkit.showconfig(False)
                    Application.Exit()
                Case Else
                    Application.Run(strt)
            End Select
        End If

    End Sub
    ''' <summary>
    ''' 初期化
    ''' </summary>
    Private Sub Starter_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim ver As New version
        Me.Label1.Text += " Version:" & ver.lunchver
        Me.StatusLabel.Text = "Please wait・・・(5)"
        ' Without the key no timer starts, so the countdown and runapp never happen and the error
        ' stays on screen.
        If regkey Is Nothing Then
            Me.StatusLabel.Text = "エラー！初期設定が実施されていません！！"
            Exit Sub
        End If
        ' A Windows Forms timer ticks on the UI thread, so ticktim sets controls directly.
        AddHandler timer.Tick, New EventHandler(AddressOf ticktim)
        timer.Interval = 1000
        timer.Enabled = True

    End Sub
    ''' <summary>
    ''' main runner
    ''' </summary>
    Private Sub runapp()
        ' runapp runs on a worker thread started by ticktim, so every label change is posted to
        ' the UI thread with BeginInvoke.
        Me.BeginInvoke(New UiAction(Sub()
                                        StatusLabel.Text = "起動処理中・・・" & vbNewLine
                                    End Sub))
        Dim lch As Integer = 0
        Try
            ' A missing value comes back as Nothing and converts to 0, taking the Windows-mode
            ' branch; a value that cannot convert to Integer throws into the Catch.
            lch = regkey.GetValue("Lunch")
        Catch
            Me.BeginInvoke(New UiAction(Sub()
                                            StatusLabel.Text &= "起動エラー！データを読み取れませんでした。" & vbNewLine
                                        End Sub))
            Exit Sub
        End Try

        ' The "/d" path skips the saved mode and turns KIOSK mode on, pausing only afterwards.
        If sl = 1 Then
            Me.BeginInvoke(New UiAction(Sub()
                                            StatusLabel.Text &= "起動指示・・・" & vbNewLine
                                            StatusLabel.Text &= "開始しています・・・" & vbNewLine
                                        End Sub))
            toolkit.SetKIOSKmode(True)
            Thread.Sleep(1500)
        Else
            If lch = 1 Then
                Me.BeginInvoke(New UiAction(Sub()
                                                StatusLabel.Text &= "KIOSKモード・・・" & vbNewLine
                                                StatusLabel.Text &= "開始しています・・・" & vbNewLine
                                            End Sub))
                Thread.Sleep(1500)
                toolkit.SetKIOSKmode(True)
                Thread.Sleep(1500)
            Else
                Me.BeginInvoke(New UiAction(Sub()
                                                StatusLabel.Text &= "Windowsモード・・・" & vbNewLine
                                                StatusLabel.Text &= "終了しています・・・" & vbNewLine
                                            End Sub))
                Thread.Sleep(1500)
                ' Windows mode ends here, so the final status below is not shown.
                toolkit.ShutdownAP()
                Exit Sub
            End If
        End If
        ' A nonzero AProcessWD picks the waiting message; an absent or zero value picks the one
        ' asking for staff.
        If CInt(regkey.GetValue("AProcessWD", 0)) <> 0 Then
            Me.BeginInvoke(New UiAction(Sub()
                                            StatusLabel.Text = "しばらくお待ちください"
                                        End Sub))
        Else
            Me.BeginInvoke(New UiAction(Sub()
                                            StatusLabel.Text = "係員をお呼びください"
                                        End Sub))
        End If
    End Sub
    ''' <summary>
    ''' timer tick
    ''' </summary>
    Sub ticktim(ByVal sender As Object, ByVal e As EventArgs)
        Console.WriteLine("ttc")
        ' From 5, five ticks show 4 down to 0; the sixth tick, about six seconds after load, stops
        ' the timer and starts runapp on a new thread, keeping its sleeps off the UI thread.
        If Not ttc = 0 Then
            ttc -= 1
            StatusLabel.Text = "Please wait・・・(" & ttc & ")"
        Else
            timer.Stop()
            Dim nt As New Thread(AddressOf runapp)
            nt.Start()
        End If
    End Sub
    ''' <summary>
    ''' パスワード入力ボックス
    ''' </summary>
    Private Sub Panel1_Click(sender As Object, e As EventArgs) Handles Panel1.Click
        ' Single clicks and double clicks each add one through their own handler.
        count += 1
        checkcnt()
    End Sub

    ''' <summary>
    ''' boxダブルクリック
    ''' </summary>
    Private Sub Panel1_DoubleClick(sender As Object, e As EventArgs) Handles Panel1.DoubleClick
        count += 1
        checkcnt()
    End Sub
    ''' <summary>
    ''' パスワードチェック
    ''' </summary>
    Private Sub checkcnt()
        ' Five counted taps open the password dialog; the timer is paused so startup cannot begin
        ' while the dialog is shown.
        If count >= 5 Then
            Dim counting As Boolean = timer.Enabled
            timer.Stop()
            If pwauth() Then
                Dim kfc As New KIOSKConfig
                kfc.ShowDialog(Me)
            End If
            ' The dialogs end by Hide or Dispose, so under Mono this window stays disabled unless enabled again.
            Me.Enabled = True
            ' Only a countdown still running resumes; once it has ended, the next tick would start up again.
            If counting Then timer.Start()
            ' Each further attempt needs another five taps.
            count = 0
        End If
    End Sub
End Class
''' <summary>
''' Starter callable module
''' </summary>
Friend Module TKStarter
    ''' <summary>
    ''' One shared toolkit instance used by both forms and by processmessage.
    ''' </summary>
    Public toolkit As New KIOSKTool()

    ''' <summary>
    ''' Called from the WndProc of Starter; message texts or numbers other than those tested do
    ''' nothing.
    ''' </summary>
    Friend Sub processmessage(msg As String, int As String)
        Select Case msg
            Case "KIOSKMD"
                If int = 1 Then
                    toolkit.kioskmode(True)
                ElseIf int = 0 Then
                    toolkit.kioskmode(False)
                End If
            Case "SHUTDOWNAP"
                If int = 1 Then
                    ' res0ap runs first, then after a 500 ms pause the shell is started and the
                    ' application exits.
                    toolkit.res0ap()
                    Thread.Sleep(500)
                    toolkit.startshell()
                    Application.Exit()
                End If
            Case "RESTARTAP"
                If int = 1 Then
                    ' Same first step as SHUTDOWNAP, but the application restarts instead of
                    ' starting the shell.
                    toolkit.res0ap()
                    Thread.Sleep(500)
                    Application.Restart()
                End If
        End Select
    End Sub
    ''' <summary>
    ''' pwauth start
    ''' </summary>
    ''' <returns>boolean</returns>
    Friend Function pwauth()
        ' The dialog is disposed after its result is read; because OK hides the form instead of
        ' disposing it, the read sees the form intact.
        Using sta As New KIOSKPWAuth
            sta.ShowDialog()
            Return sta.result
        End Using
    End Function
End Module

''' <summary>
''' Parameterless delegate for the lambdas that runapp posts with BeginInvoke.
''' </summary>
Delegate Sub UiAction()
