Imports dalridex.KIOSKToolkit.KIOSKToolkit

''' <summary>The settings menu and its six screens (T1-T7), opened as the menu opens them.</summary>
Public Class ScreenTests
    Private Const Saved As String = "設定を更新しました"
    Private Const Failed As String = "処理エラーが発生しました"

    ''' <summary>
    ''' Shows the screen modally on the test thread while Screens answers it: message boxes are
    ''' confirmed and their texts returned, and each other form that opens, the screen itself first,
    ''' goes to the next handler in order.
    ''' </summary>
    Private Shared Function Show(screen As Form, ParamArray handlers() As Action(Of Form)) As List(Of String)
        Dim ui As New Screens(handlers)
        ' The Screens timer ticks inside this modal loop, which is how the handlers get to run.
        ui.Run(Sub() screen.ShowDialog())
        Return ui.Messages
    End Function

    <Fact>
    Public Sub MenuOpensEverySettingsScreen()
        Settings.Reset()
        Dim opened As New List(Of String)
        Dim menu As KIOSKConfig = Nothing
        ' Records which screen opened and leaves it without saving; the version screen has
        ' BackApplication where the others have opCancelButton.
        Dim back As Action(Of Form) = Sub(f)
                                          opened.Add(f.GetType().Name)
                                          CType(f.Controls.Find(If(TypeOf f Is KIOSKConfigToolkitVerInfo, "BackApplication", "opCancelButton"), False)(0), Button).PerformClick()
                                      End Sub
        Dim messages = Show(New KIOSKConfig,
                            Sub(f)
                                menu = CType(f, KIOSKConfig)
                                ' Each PerformClick opens its screen modally and returns only
                                ' after a later timer tick has handed that screen to the next back
                                ' handler, so opened follows the button order.
                                For Each b As Button In {menu.AutorunButton, menu.ProcessWDButton, menu.RestrictButton, menu.AdvanceButton, menu.PWChangeButton, menu.VerInfoButton}
                                    b.PerformClick()
                                Next
                                ' The menu cancels user closes, so Dispose through BackApplication
                                ' is what ends the outer ShowDialog.
                                menu.BackApplication.PerformClick()
                            End Sub, back, back, back, back, back, back)
        ' Empty also means no form went unanswered, since Screens records those as "unexpected".
        Assert.Empty(messages)
        Assert.Equal({"KIOSKConfigAutorun", "KIOSKConfigProcessWD", "KIOSKConfigRestrict", "KIOSKConfigAdvance", "KIOSKConfigPWChange", "KIOSKConfigToolkitVerInfo"}, opened)
        Assert.True(menu.IsDisposed)
    End Sub

    <Fact>
    Public Sub AutorunSavesTheChoiceAndRefusesNone()
        Settings.Reset("Lunch=1")
        Dim messages = Show(New KIOSKConfigAutorun, Sub(f)
                                                        Dim s = CType(f, KIOSKConfigAutorun)
                                                        Assert.True(s.BootKIOSK.Checked)
                                                        s.BootKIOSK.Checked = False
                                                        ' With neither choice checked, OK shows the failure
                                                        ' message and the screen stays open; the second OK
                                                        ' saves and closes it, which is why no cancel click
                                                        ' follows.
                                                        s.OKButton.PerformClick()
                                                        s.BootWindows.Checked = True
                                                        s.OKButton.PerformClick()
                                                    End Sub)
        Assert.Equal({Failed, Saved}, messages)
        ' BootWindows is stored as Lunch=0.
        Assert.Equal(0, Settings.Read("Lunch"))
    End Sub

    <Fact>
    Public Sub ProcessWatchSavesBothValues()
        Settings.Reset("AProcessWD=0", "SProcessWD=0")
        Dim messages = Show(New KIOSKConfigProcessWD, Sub(f)
                                                          Dim s = CType(f, KIOSKConfigProcessWD)
                                                          s.KIOSKWDTrue.Checked = True
                                                          s.SYSWDTrue.Checked = True
                                                          s.OKButton.PerformClick()
                                                      End Sub)
        Assert.Equal({Saved}, messages)
        ' Both watchdogs turned on are written as integer 1, and the save closes the screen by
        ' itself.
        Assert.Equal({1, 1}, {Settings.Read("AProcessWD"), Settings.Read("SProcessWD")})
    End Sub

    <Theory>
    <InlineData("KIOSKWDFalse")>
    <InlineData("SYSWDFalse")>
    Public Sub ProcessWatchRefusesAGroupWithNoChoice(cleared As String)
        Settings.Reset("AProcessWD=0", "SProcessWD=0")
        Dim messages = Show(New KIOSKConfigProcessWD, Sub(f)
                                                          ' The search includes nested containers; the named
                                                          ' radio is the one the reset values checked
                                                          ' (AProcessWD=0 checks KIOSKWDFalse), so clearing it
                                                          ' leaves its group with no choice.
                                                          CType(f.Controls.Find(cleared, True)(0), RadioButton).Checked = False
                                                          CType(f, KIOSKConfigProcessWD).OKButton.PerformClick()
                                                          ' A refused OK leaves the screen open, so Cancel has
                                                          ' to close it.
                                                          CType(f, KIOSKConfigProcessWD).opCancelButton.PerformClick()
                                                      End Sub)
        Assert.Equal({Failed}, messages)
    End Sub

    <Fact>
    Public Sub RestrictSavesTheThreeValues()
        Settings.Reset("RSHIDESECC=0", "RSNEEDPWOP1=1", "RSNEEDPWOP2=1")
        Dim messages = Show(New KIOSKConfigRestrict, Sub(f)
                                                         Dim s = CType(f, KIOSKConfigRestrict)
                                                         ' Each choice is the opposite of its reset value, so
                                                         ' the saved 1, 0, 0 can only come from this OK.
                                                         s.HideExpartTrue.Checked = True
                                                         s.NeedPasswordAPFalse.Checked = True
                                                         s.NeedPasswordDCFalse.Checked = True
                                                         s.OKButton.PerformClick()
                                                     End Sub)
        Assert.Equal({Saved}, messages)
        Assert.Equal({1, 0, 0}, {Settings.Read("RSHIDESECC"), Settings.Read("RSNEEDPWOP1"), Settings.Read("RSNEEDPWOP2")})
    End Sub

    <Theory>
    <InlineData("HideExpartFalse")>
    <InlineData("NeedPasswordAPTrue")>
    <InlineData("NeedPasswordDCTrue")>
    Public Sub RestrictRefusesAGroupWithNoChoice(cleared As String)
        Settings.Reset("RSHIDESECC=0", "RSNEEDPWOP1=1", "RSNEEDPWOP2=1")
        Dim messages = Show(New KIOSKConfigRestrict, Sub(f)
                                                         ' As on the watch screen, the cleared radio is the
                                                         ' one the reset values checked.
                                                         CType(f.Controls.Find(cleared, True)(0), RadioButton).Checked = False
                                                         CType(f, KIOSKConfigRestrict).OKButton.PerformClick()
                                                         CType(f, KIOSKConfigRestrict).opCancelButton.PerformClick()
                                                     End Sub)
        Assert.Equal({Failed}, messages)
        ' Nothing was written: RSHIDESECC keeps its reset 0.
        Assert.Equal(0, Settings.Read("RSHIDESECC"))
    End Sub

    <Fact>
    Public Sub AdvanceSavesExistingFilesAndTheArgument()
        Settings.Reset()
        Dim messages = Show(New KIOSKConfigAdvance, Sub(f)
                                                        Dim s = CType(f, KIOSKConfigAdvance)
                                                        s.KIOSKAPPath.Text = "/bin/true"
                                                        ' The argument is stored as typed; it is not checked
                                                        ' against any file.
                                                        s.KIOSKAPOP.Text = "--kiosk"
                                                        s.ShellAPPath.Text = "/bin/sh"
                                                        s.OKButton.PerformClick()
                                                    End Sub)
        Assert.Equal({Saved}, messages)
        Assert.Equal({"/bin/true", "--kiosk", "/bin/sh"}, {Settings.Read("Application"), Settings.Read("Applicationarg"), Settings.Read("Shell")})
    End Sub

    ''' <summary>
    ''' Either path alone being empty or naming no file refuses the whole save, with a different
    ''' message for the two cases.
    ''' </summary>
    <Theory>
    <InlineData("", "/bin/sh", "ファイル・パスを入力してください")>
    <InlineData("/bin/true", "", "ファイル・パスを入力してください")>
    <InlineData("/no/such/app", "/bin/sh", "ファイル・パスを正しく入力してください")>
    <InlineData("/bin/true", "/no/such/shell", "ファイル・パスを正しく入力してください")>
    Public Sub AdvanceRefusesEmptyOrMissingPaths(app As String, shell As String, message As String)
        ' Both start as existing paths, so the asserts below show that a refused OK writes neither
        ' value.
        Settings.Reset("Application=/bin/sh", "Shell=/bin/sh")
        Dim messages = Show(New KIOSKConfigAdvance, Sub(f)
                                                        Dim s = CType(f, KIOSKConfigAdvance)
                                                        s.KIOSKAPPath.Text = app
                                                        s.ShellAPPath.Text = shell
                                                        s.OKButton.PerformClick()
                                                        s.opCancelButton.PerformClick()
                                                    End Sub)
        Assert.Equal({message}, messages)
        Assert.Equal({"/bin/sh", "/bin/sh"}, {Settings.Read("Application"), Settings.Read("Shell")})
    End Sub

    <Fact>
    Public Sub AdvanceBrowsesAndTypesPaths()
        ' The stored path is quoted; the screen shows it without the quotes, and cancelling the
        ' browse dialog leaves it so.
        Settings.Reset("Application=""/bin/true""")
        Dim advance As KIOSKConfigAdvance = Nothing
        Dim browsed As String = Nothing
        Dim messages = Show(New KIOSKConfigAdvance,
                            Sub(f)
                                advance = CType(f, KIOSKConfigAdvance)
                                ' The select button opens a file dialog, answered by the second
                                ' handler, which records its title and cancels, so the path is not
                                ' replaced.
                                advance.SELECT_KIOSKAPPath.PerformClick()
                                ' The keyboard button opens KIOSKOSK, answered by the third
                                ' handler; its input starts empty here, and typing A then OK puts
                                ' "A" into the shell path box.
                                advance.OSK_ShellAPPath.PerformClick()
                                ' Cancel closes without saving, so no message box appears.
                                advance.opCancelButton.PerformClick()
                            End Sub,
                            Sub(f)
                                browsed = f.Text
                                f.DialogResult = DialogResult.Cancel
                            End Sub,
                            Sub(f)
                                Dim osk = CType(f, KIOSKOSK)
                                Assert.Equal("", osk.InputText.Text)
                                osk.KeyA.PerformClick()
                                osk.OKButton.PerformClick()
                            End Sub)
        Assert.Empty(messages)
        Assert.Equal("KIOSKアプリケーション・ファイルパスを選択してください。", browsed)
        Assert.Equal("/bin/true", advance.KIOSKAPPath.Text)
        Assert.Equal("A", advance.ShellAPPath.Text)
    End Sub

    <Fact>
    Public Sub PasswordChangeStoresTheNewHash()
        Settings.Reset()
        Dim messages = Show(New KIOSKConfigPWChange, Sub(f)
                                                         Dim s = CType(f, KIOSKConfigPWChange)
                                                         s.NowPassword.Text = Settings.Password
                                                         s.NewPassword.Text = "new-pass"
                                                         s.NewPasswordRE.Text = "new-pass"
                                                         s.OKButton.PerformClick()
                                                     End Sub)
        Assert.Equal({"パスワードを変更しました"}, messages)
        ' KEY holds getmd5 of the new password, the same hash the setup writes for the first one.
        Assert.Equal(New KIOSKTool().getmd5("new-pass"), Settings.Read("KEY"))
    End Sub

    ''' <summary>
    ''' In the first row the confirmation also differs, yet the empty-password message is the one
    ''' shown, so emptiness is checked before the match.
    ''' </summary>
    <Theory>
    <InlineData("kiosk-pass", "", "x", "パスワードを入力してください")>
    <InlineData("wrong", "new-pass", "new-pass", "現在のパスワードが違います")>
    <InlineData("kiosk-pass", "new-pass", "other", "新しいパスワードと確認の値が一致しません")>
    Public Sub PasswordChangeRefuses(now As String, newPassword As String, confirmation As String, message As String)
        Settings.Reset()
        Dim messages = Show(New KIOSKConfigPWChange, Sub(f)
                                                         Dim s = CType(f, KIOSKConfigPWChange)
                                                         s.NowPassword.Text = now
                                                         s.NewPassword.Text = newPassword
                                                         s.NewPasswordRE.Text = confirmation
                                                         s.OKButton.PerformClick()
                                                         s.opCancelButton.PerformClick()
                                                     End Sub)
        Assert.Equal({message}, messages)
        ' A refused change keeps KEY at the hash of the setup password.
        Assert.Equal(New KIOSKTool().getmd5(Settings.Password), Settings.Read("KEY"))
    End Sub

    <Fact>
    Public Sub VersionScreenShowsProductPublisherAndVersions()
        Dim v As New version
        Dim shown As String = Nothing
        Show(New KIOSKConfigToolkitVerInfo, Sub(f)
                                                Dim s = CType(f, KIOSKConfigToolkitVerInfo)
                                                shown = s.VLABEL.Text
                                                s.BackApplication.PerformClick()
                                            End Sub)
        ' Product name, publisher and the two versions, each pair separated by a blank line made
        ' of two CRLFs.
        Assert.Equal(String.Join(vbCrLf & vbCrLf, {v.productname, v.publish, v.lunchver, v.modulever}), shown)
    End Sub

    <Fact>
    Public Sub FitsizeScalesControlsAndFontsToTheNewSize()
        Dim s As New KIOSKConfigAutorun
        Dim font As Single = s.Label2.Font.Size
        Dim width As Integer = s.OKButton.Width
        ' Setting ClientSize runs the rescaling even though the form is never shown; at 1280 by
        ' 960 the asserts expect exactly twice the font size and button width.
        s.ClientSize = New Size(1280, 960)
        Assert.Equal(font * 2, s.Label2.Font.Size, 2)
        Assert.Equal(width * 2, s.OKButton.Width)
        ' After scaling, originalSize holds the size just applied, so the stored base moves with
        ' each resize.
        Assert.Equal(New Size(1280, 960), s.originalSize)
        s.Dispose()
    End Sub
End Class
