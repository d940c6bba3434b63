Imports System.Reflection
Imports System.Threading
Imports Microsoft.Win32
Imports dalridex.KIOSKToolkit.KIOSKToolkit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The settings key as the initial setup leaves it, with Password as the admin password.
''' </summary>
Friend Module Settings
    Public Const Password As String = "kiosk-pass"
    Public Const KeyPath As String = "SOFTWARE\Dalridex\KIOSK-Toolkit"

    ''' <summary>
    ''' Writes every value with its setup default, then the Name=Value pairs given. The key itself stays,
    ''' so that the launcher's KIOSKTool, made once a process, keeps reading it.
    ''' </summary>
    Friend Sub Reset(ParamArray values() As String)
        Dim reg As RegistryKey = Registry.CurrentUser.CreateSubKey(KeyPath)
        For Each name As String In reg.GetValueNames()
            reg.DeleteValue(name)
        Next
        For Each pair As String In {"Lunch=1", "AProcessWD=1", "SProcessWD=0", "RSHIDESECC=0", "RSNEEDPWOP1=1",
                                    "RSNEEDPWOP2=1", "Shell=", "Application=", "Applicationarg="}.Concat(values)
            Dim parts As String() = pair.Split({"="c}, 2)
            If parts(1) <> "" AndAlso IsNumeric(parts(1)) Then
                reg.SetValue(parts(0), CInt(parts(1)))
            Else
                reg.SetValue(parts(0), parts(1))
            End If
        Next
        reg.SetValue("KEY", New KIOSKTool().getmd5(Password))
    End Sub

    Friend Function Read(name As String) As Object
        Return Registry.CurrentUser.OpenSubKey(KeyPath).GetValue(name)
    End Function
End Module

''' <summary>
''' Runs an action that opens modal forms on this thread and answers them: each message box is recorded
''' and confirmed, each other form is handed to the next handler. A form with no handler left is
''' recorded as "unexpected" and disposed, so that a test fails rather than waits.
''' </summary>
Friend Class Screens
    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly handlers As Queue(Of Action(Of Form))
    Private ReadOnly seen As New HashSet(Of Form)
    Private Shared ReadOnly messageText As FieldInfo =
        GetType(MessageBox).GetNestedType("MessageBoxForm", BindingFlags.NonPublic).GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)

    Public Sub New(ParamArray handlers() As Action(Of Form))
        Me.handlers = New Queue(Of Action(Of Form))(handlers)
    End Sub

    Public Function Run(Of T)(action As Func(Of T)) As T
        seen.UnionWith(Application.OpenForms.Cast(Of Form)())
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler timer.Tick, AddressOf Answer
        timer.Start()
        Try
            Return action()
        Finally
            timer.Dispose()
        End Try
    End Function

    Public Sub Run(action As Action)
        Run(Function()
                action()
                Return True
            End Function)
    End Sub

    ' Each answer is posted to the form, so that a form it opens is answered by a later tick.
    Private Sub Answer(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If Not f.Visible OrElse Not seen.Add(f) Then Continue For
            If messageText.DeclaringType.IsInstanceOfType(f) Then
                Messages.Add(CStr(messageText.GetValue(f)))
                f.BeginInvoke(New Action(Sub() f.DialogResult = DialogResult.OK))
            ElseIf handlers.Count > 0 Then
                Dim handler As Action(Of Form) = handlers.Dequeue()
                f.BeginInvoke(New Action(Sub() handler(f)))
            Else
                Messages.Add("unexpected " & f.GetType().Name)
                f.BeginInvoke(New Action(AddressOf f.Dispose))
            End If
        Next
    End Sub

    ''' <summary>Processes this thread's messages until the condition holds or the time is up.</summary>
    Friend Shared Function WaitFor(condition As Func(Of Boolean), Optional seconds As Double = 15) As Boolean
        Dim limit As DateTime = DateTime.Now.AddSeconds(seconds)
        While Not condition()
            If DateTime.Now > limit Then Return False
            Application.DoEvents()
            Thread.Sleep(50)
        End While
        Return True
    End Function
End Class
