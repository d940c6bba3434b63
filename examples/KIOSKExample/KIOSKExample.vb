' The kiosk application's side of the toolkit: one public KIOSKTool call per run, printing what it
' returned. Usage: KIOSKExample.exe osk | config | kiosk-on | kiosk-off | shutdown | restart
Imports dalridex.KIOSKToolkit.KIOSKToolkit

Module KIOSKExample
    Function Main(args As String()) As Integer
        Dim tool As New KIOSKTool
        Select Case If(args.Length = 0, "", args(0))
            Case "osk"
                Console.WriteLine(tool.showosk("文字を入力してください"))
            Case "config"
                Console.WriteLine(tool.showconfig(True))
            Case "kiosk-on"
                Console.WriteLine(tool.SetKIOSKmode(True))
            Case "kiosk-off"
                Console.WriteLine(tool.SetKIOSKmode(False))
            Case "shutdown"
                Console.WriteLine(tool.ShutdownAP())
            Case "restart"
                Console.WriteLine(tool.restartAP())
            Case Else
                Console.Error.WriteLine("usage: KIOSKExample.exe osk|config|kiosk-on|kiosk-off|shutdown|restart")
                Return 1
        End Select
        Return 0
    End Function
End Module
