Imports dalridex.KIOSKToolkit.KIOSKToolkit
Imports dalridex.KIOSKToolkit.Starter

''' <summary>KIOSKTool as the kiosk application and the launcher call it, and the password dialogs (T8, T9, L1-L3).</summary>
Public Class ToolTests
    Private Shared Sub Type(osk As KIOSKOSK, ParamArray keys() As Button)
        ' Keys are pressed in the order given, through PerformClick, as a user would tap them.
        For Each key As Button In keys
            key.PerformClick()
        Next
    End Sub

    <Fact>
    Public Sub KeyboardReturnsWhatWasTyped()
        Dim ui As New Screens(Sub(f)
                                  Dim osk = CType(f, KIOSKOSK)
                                  Assert.Equal("件名", osk.OSKTitle.Text)
                                  ' Starting from "x", the keys KeyA, sKeyb and Key3 add "A", "b"
                                  ' and "3". The spKeydot key adds a dot and Backspace removes it
                                  ' again. SpaceKey and sKeyz then add " z", giving "xAb3 z".
                                  Type(osk, osk.KeyA, osk.sKeyb, osk.Key3, osk.spKeydot, osk.Backspace, osk.SpaceKey, osk.sKeyz)
                                  osk.OKButton.PerformClick()
                              End Sub)
        ' The fourth argument is the starting text, and the typed keys are appended to it.
        Assert.Equal("xAb3 z", ui.Run(Function() New KIOSKTool().showosk("件名", 1, False, "x")))
    End Sub

    <Fact>
    Public Sub KeyboardCancelReturnsTheTextPassedIn()
        Dim ui As New Screens(Sub(f)
                                  Dim osk = CType(f, KIOSKOSK)
                                  Type(osk, osk.KeyA)
                                  ' Cancel discards the typed A, so showosk returns its fourth
                                  ' argument unchanged.
                                  osk.opCancelButton.PerformClick()
                              End Sub)
        Assert.Equal("before", ui.Run(Function() New KIOSKTool().showosk("件名", 1, False, "before")))
    End Sub

    <Theory>
    <InlineData(1, True, True, True)>
    <InlineData(2, False, True, False)>
    <InlineData(3, False, False, True)>
    Public Sub KeyboardModesAndPasswordMask(mode As Integer, pass As Boolean, stringTab As Boolean, integerTab As Boolean)
        Dim tabs As TabControl.TabPageCollection = Nothing
        Dim mask As Char
        Dim ui As New Screens(Sub(f)
                                  Dim osk = CType(f, KIOSKOSK)
                                  ' The tab collection and the mask are captured inside the
                                  ' handler, while the dialog is still open.
                                  tabs = osk.TabControl1.TabPages
                                  mask = osk.InputText.PasswordChar
                                  osk.OKButton.PerformClick()
                              End Sub)
        ui.Run(Function() New KIOSKTool().showosk("件名", mode, pass))
        Assert.Equal(stringTab, tabs.Cast(Of TabPage).Any(Function(t) t.Name = "TabString"))
        Assert.Equal(integerTab, tabs.Cast(Of TabPage).Any(Function(t) t.Name = "TabInteger"))
        ' An unmasked TextBox reports ChrW(0) as its PasswordChar.
        Assert.Equal(If(pass, "*"c, ChrW(0)), mask)
    End Sub

    ''' <summary>Blank, then wrong, then right, in one dialog; the keyboard button types into it.</summary>
    Private Shared Function Authenticate(show As Func(Of Boolean)) As List(Of String)
        ' Run returns a value once the dialogs are answered. Its messages, in order, should be the
        ' blank-input warning and then the wrong-password warning.
        Dim results As New List(Of String)
        Dim ui As New Screens(Sub(f)
                                  ' Controls are looked up by name, so the same routine works
                                  ' whichever password form class the show function opens.
                                  Dim password = CType(f.Controls.Find("NowPassword", False)(0), TextBox)
                                  Dim ok = CType(f.Controls.Find("OKButton", False)(0), Button)
                                  ok.PerformClick()
                                  password.Text = "wrong"
                                  ok.PerformClick()
                                  ' The keyboard button opens a KIOSKOSK. The second handler
                                  ' answers it with the right password, and the final OK press
                                  ' then succeeds.
                                  CType(f.Controls.Find("OSKNowPW", False)(0), Button).PerformClick()
                                  ok.PerformClick()
                              End Sub,
                              Sub(f)
                                  CType(f, KIOSKOSK).InputText.Text = Settings.Password
                                  CType(f, KIOSKOSK).OKButton.PerformClick()
                              End Sub)
        ' The result is turned into the string "True" so it can share one list with the message
        ' texts.
        results.Add(ui.Run(show).ToString())
        results.AddRange(ui.Messages)
        Return results
    End Function

    <Fact>
    Public Sub ToolkitPasswordCheckWarnsThenAccepts()
        Settings.Reset()
        ' The expected list is the result first, then the blank warning, then the wrong-password
        ' warning.
        Assert.Equal({"True", "パスワードを入力してください", "パスワードが違います"}, Authenticate(Function() New KIOSKTool().pwauth()))
    End Sub

    <Fact>
    Public Sub LauncherPasswordCheckWarnsThenAccepts()
        Settings.Reset()
        ' The same sequence is run through the launcher's pwauth, so both entry points must behave
        ' alike.
        Assert.Equal({"True", "パスワードを入力してください", "パスワードが違います"}, Authenticate(Function() TKStarter.pwauth()))
    End Sub

    <Fact>
    Public Sub PasswordCheckCancelIsFalse()
        Settings.Reset()
        ' Cancel closes the dialog without any check, and pwauth must then return False.
        Dim ui As New Screens(Sub(f) CType(f, KIOSKConfigPWAuth).opCancelButton.PerformClick())
        Assert.False(ui.Run(Function() New KIOSKTool().pwauth()))
    End Sub

    ''' <summary>
    ''' showconfig from the application (True) reads RSNEEDPWOP1, from the desktop shortcut (False)
    ''' RSNEEDPWOP2: 1 or another number asks the password, 0 does not, an empty value shows nothing.
    ''' </summary>
    <Theory>
    <InlineData(True, "1", True)>
    <InlineData(True, "0", False)>
    <InlineData(True, "2", True)>
    <InlineData(False, "1", True)>
    <InlineData(False, "0", False)>
    <InlineData(False, "2", True)>
    Public Sub ShowconfigAsksThePasswordByTheRule(fromApp As Boolean, value As String, asks As Boolean)
        ' Only the flag that matches the chosen entry point is set. The other flag stays as Reset
        ' leaves it.
        Settings.Reset(If(fromApp, "RSNEEDPWOP1=", "RSNEEDPWOP2=") & value)
        Dim shown As New List(Of String)
        Dim password As Action(Of Form) = Sub(f)
                                              shown.Add(f.GetType().Name)
                                              CType(f, KIOSKConfigPWAuth).NowPassword.Text = Settings.Password
                                              CType(f, KIOSKConfigPWAuth).OKButton.PerformClick()
                                          End Sub
        Dim menu As Action(Of Form) = Sub(f)
                                          shown.Add(f.GetType().Name)
                                          CType(f, KIOSKConfig).BackApplication.PerformClick()
                                      End Sub
        ' Handlers are used in order, so when no password is asked the menu handler must come
        ' first, or it would be cast to the wrong form type.
        Dim ui As New Screens(If(asks, {password, menu}, {menu}))
        ' showconfig returns True once the menu has been shown and left through BackApplication.
        Assert.True(ui.Run(Function() New KIOSKTool().showconfig(fromApp)))
        Assert.Equal(If(asks, {"KIOSKConfigPWAuth", "KIOSKConfig"}, {"KIOSKConfig"}), shown)
    End Sub

    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Public Sub ShowconfigRefusedOrUnsetShowsNoMenu(fromApp As Boolean)
        Dim name As String = If(fromApp, "RSNEEDPWOP1", "RSNEEDPWOP2")
        ' With an empty value, showconfig must return False without showing a form or a message,
        ' since this Screens has no handlers.
        Settings.Reset(name & "=")
        Dim ui As New Screens()
        Assert.False(ui.Run(Function() New KIOSKTool().showconfig(fromApp)))
        Assert.Empty(ui.Messages)
        Settings.Reset(name & "=1")
        ' Cancelling the password dialog must also give False, again with no message.
        ui = New Screens(Sub(f) CType(f, KIOSKConfigPWAuth).opCancelButton.PerformClick())
        Assert.False(ui.Run(Function() New KIOSKTool().showconfig(fromApp)))
        Assert.Empty(ui.Messages)
    End Sub

    <Theory>
    <InlineData(True, 0, True)>
    <InlineData(True, 1, False)>
    <InlineData(False, 1, True)>
    Public Sub MenuHidesAdvancedSettingsByRSHIDESECCOnlyFromTheApplication(fromApp As Boolean, hide As Integer, advanceShown As Boolean)
        ' Both password flags are 0 so the menu opens directly. The cases show that RSHIDESECC=1
        ' hides AdvanceButton only when showconfig is called from the application.
        Settings.Reset("RSNEEDPWOP1=0", "RSNEEDPWOP2=0", "RSHIDESECC=" & hide)
        Dim visible As Boolean
        Dim ui As New Screens(Sub(f)
                                  visible = CType(f, KIOSKConfig).AdvanceButton.Visible
                                  CType(f, KIOSKConfig).BackApplication.PerformClick()
                              End Sub)
        ui.Run(Function() New KIOSKTool().showconfig(fromApp))
        Assert.Equal(advanceShown, visible)
    End Sub

    <Fact>
    Public Sub Md5IsLowercaseHexOfUtf8AndNothingIsEmpty()
        Dim t As New KIOSKTool
        ' "abc" is a standard MD5 test vector, and the expected digest is its lowercase hex form.
        Assert.Equal("900150983cd24fb0d6963f7d28e17f72", t.getmd5("abc"))
        ' Passing Nothing gives an empty string rather than an exception.
        Assert.Equal("", t.getmd5(Nothing))
    End Sub

    <Fact>
    Public Sub LauncherCallsAreFalseWithNoLauncher()
        Dim t As New KIOSKTool
        ' A new KIOSKTool with no launcher attached answers False to each of the four calls.
        Assert.Equal({False, False, False, False}, {t.SetKIOSKmode(True), t.SetKIOSKmode(False), t.ShutdownAP(), t.restartAP()})
    End Sub

    <Fact>
    Public Sub KioskModeOnAfterTheWatchdogsEndedOnlySwitchesThemOn()
        Settings.Reset("AProcessWD=0", "Application=/bin/true")
        Dim t As New KIOSKTool
        ' The first call starts with a command that exits at once. After a one second wait and
        ' res0ap, the second call must finish without throwing, which is the only thing this test
        ' checks.
        t.kioskmode(True)
        Threading.Thread.Sleep(1000)
        t.res0ap()
        t.kioskmode(True)
    End Sub
End Class
