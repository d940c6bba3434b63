' Stand-in for the product's installer (not part of this code): the initial setup that creates the
' settings key HKCU\SOFTWARE\Dalridex\KIOSK-Toolkit with every value the launcher and toolkit read.
' Usage: KIOSKSetup.exe PASSWORD [Name=Value ...]
' KEY is the MD5 of PASSWORD as KIOSKTool.getmd5 makes it; Name=Value pairs replace the defaults.
Imports Microsoft.Win32
Imports dalridex.KIOSKToolkit.KIOSKToolkit

Module KIOSKSetup
    Function Main(args As String()) As Integer
        If args.Length = 0 OrElse args(0) = "" Then
            Console.Error.WriteLine("usage: KIOSKSetup.exe PASSWORD [Name=Value ...]")
            Return 1
        End If
        Dim values As New Dictionary(Of String, Object) From {
            {"Lunch", 1}, {"AProcessWD", 1}, {"SProcessWD", 0}, {"RSHIDESECC", 0},
            {"RSNEEDPWOP1", 1}, {"RSNEEDPWOP2", 1}, {"Shell", ""}, {"Application", ""}, {"Applicationarg", ""}}
        For Each pair As String In args.Skip(1)
            Dim name As String = pair.Split("="c)(0)
            Dim value As String = pair.Substring(name.Length + 1)
            If TypeOf values(name) Is Integer Then
                values(name) = CInt(value)
            Else
                values(name) = value
            End If
        Next
        Dim reg As RegistryKey = Registry.CurrentUser.CreateSubKey("SOFTWARE\Dalridex\KIOSK-Toolkit")
        For Each v In values
            reg.SetValue(v.Key, v.Value)
        Next
        reg.SetValue("KEY", New KIOSKTool().getmd5(args(0)))
        reg.Close()
        Console.WriteLine("KIOSK-Toolkit settings written.")
        Return 0
    End Function
End Module
