Imports System.Reflection
Imports Microsoft.Win32
Imports dalridex.KIOSKToolkit.KIOSKToolkit
Imports dalridex.KIOSKToolkit.Starter

''' <summary>The launcher window in this process: the desktop shortcut, the admin entry and no setup.</summary>
Public Class StarterTests
    <Fact>
    Public Sub DesktopShortcutAsksThePasswordThenOpensTheMenu()
        ' Only the desktop-shortcut flag is set to 1, so Main with /c should show the password
        ' dialog first and the menu second, and the two handlers answer them in that order.
        Settings.Reset("RSNEEDPWOP2=1")
        Dim shown As New List(Of String)
        ' The first handler types the stored password and confirms it. The second leaves the menu
        ' through BackApplication, which lets Run return.
        Dim ui As New Screens(Sub(f)
                                  shown.Add(f.GetType().Name)
                                  CType(f, KIOSKConfigPWAuth).NowPassword.Text = Settings.Password
                                  CType(f, KIOSKConfigPWAuth).OKButton.PerformClick()
                              End Sub,
                              Sub(f)
                                  shown.Add(f.GetType().Name)
                                  CType(f, KIOSKConfig).BackApplication.PerformClick()
                              End Sub)
        ui.Run(Sub() Starter.Main({"/c"}))
        ' Comparing the whole list checks both the order of the two forms and that no third form
        ' appeared.
        Assert.Equal({"KIOSKConfigPWAuth", "KIOSKConfig"}, shown)
    End Sub

    <Fact>
    Public Sub FiveClicksOnTheCornerPauseTheCountdownAndOpenTheMenu()
        ' The Application value is a command that exits at once, so the countdown the form starts
        ' has nothing lasting to launch.
        Settings.Reset("AProcessWD=0", "Application=/bin/true")
        Dim s As New Starter
        s.Show()
        ' OnClick and OnDoubleClick are protected members of Control, so reflection is used to
        ' raise them on the panel without a real mouse.
        Dim click As MethodInfo = GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic)
        Dim doubleClick As MethodInfo = GetType(Control).GetMethod("OnDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic)
        Dim paused As String() = Nothing
        Dim menu As Boolean
        Dim ui As New Screens()
        ui.Run(Sub()
                   ' Each single click and each double click counts, so these four events leave
                   ' the count one short, and Assert.Empty shows that nothing opened yet.
                   For i As Integer = 1 To 2
                       click.Invoke(s.Panel1, {EventArgs.Empty})
                       doubleClick.Invoke(s.Panel1, {EventArgs.Empty})
                   Next
               End Sub)
        Assert.Empty(ui.Messages)
        ui = New Screens(Sub(f)
                             Dim before As String = s.StatusLabel.Text
                             ' The label is read before and after a 1.5 second wait while the
                             ' dialog is open, which shows whether the countdown moved during the
                             ' menu path.
                             Screens.WaitFor(Function() False, 1.5)
                             paused = {before, s.StatusLabel.Text}
                             CType(f, KIOSKPWAuth).NowPassword.Text = Settings.Password
                             CType(f, KIOSKPWAuth).OKButton.PerformClick()
                         End Sub,
                         Sub(f)
                             menu = TypeOf f Is KIOSKConfig
                             CType(f, KIOSKConfig).BackApplication.PerformClick()
                         End Sub)
        Dim status As String = s.StatusLabel.Text
        ' This single click is the fifth, counted together with the four from the first batch, and
        ' it opens the password dialog.
        ui.Run(Sub() click.Invoke(s.Panel1, {EventArgs.Empty}))
        Assert.True(menu)
        ' The status was read before the fifth click, so this equality shows the label did not
        ' change between the click and the dialog either.
        Assert.Equal(status, paused(0))
        Assert.Equal(paused(0), paused(1))
        ' After the menu closes the countdown resumes, so the label must change within 3 seconds.
        Assert.True(Screens.WaitFor(Function() s.StatusLabel.Text <> status, 3))
        ' Once the startup has run, the menu opens and closes without starting it again.
        Assert.True(Screens.WaitFor(Function() s.StatusLabel.Text = "係員をお呼びください", 15))
        Dim changes As New List(Of String)
        ' Every label change after this point is recorded, so an empty list at the end shows the
        ' startup did not run again.
        AddHandler s.StatusLabel.TextChanged, Sub() changes.Add(s.StatusLabel.Text)
        ui = New Screens(Sub(f)
                             CType(f, KIOSKPWAuth).NowPassword.Text = Settings.Password
                             CType(f, KIOSKPWAuth).OKButton.PerformClick()
                         End Sub,
                         Sub(f) CType(f, KIOSKConfig).BackApplication.PerformClick())
        ui.Run(Sub()
                   ' This time five plain clicks in one batch reach the count by themselves.
                   For i As Integer = 1 To 5
                       click.Invoke(s.Panel1, {EventArgs.Empty})
                   Next
               End Sub)
        Assert.Empty(ui.Messages)
        ' The result is ignored: the call only gives any restart up to 3 seconds to show in the
        ' list before the empty check.
        Screens.WaitFor(Function() changes.Count > 0, 3)
        Assert.Empty(changes)
        ' res0ap is called on the shared toolkit, and the field is replaced with a new KIOSKTool,
        ' so later tests do not inherit its state.
        TKStarter.toolkit.res0ap()
        TKStarter.toolkit = New KIOSKTool()
        s.Dispose()
    End Sub

    <Fact>
    Public Sub WithoutInitialSetupNothingStarts()
        ' The whole settings key is deleted, and False means a missing key raises nothing, which
        ' leaves the machine looking as if setup never ran.
        Registry.CurrentUser.DeleteSubKeyTree(Settings.KeyPath, False)
        Dim s As New Starter
        s.Show()
        ' A fixed 1.5 second wait gives the form's startup time to write the error into the label.
        Screens.WaitFor(Function() False, 1.5)
        Assert.Equal("エラー！初期設定が実施されていません！！", s.StatusLabel.Text)
        s.Dispose()
        ' Resetting the settings and replacing the shared toolkit keeps the deleted key and this
        ' toolkit's state out of later tests.
        Settings.Reset()
        TKStarter.toolkit = New KIOSKTool()
    End Sub
End Class
