Imports Microsoft.Win32

''' <summary>
''' The start, the trial window and the register window, and the trial and registration rules
''' beneath them.
''' </summary>
Public Class StartTests
    Inherits ProgramTest

    ''' <summary>
    ''' StoreLaunches(0) stores "5", the digit 0 moved up by 5. Load.Main then waits in its loop
    ''' while WithModal finds the trial window, reads its label and presses Exit.
    ''' </summary>
    <Fact()> Public Sub StartWithoutValidCodeOpensTrialWindowThatExitQuits()
        StoreLaunches(0)
        ' MyClsRegister's key field is opened again, so the check sees the registry as it is now
        ' and not a key a previous test left open.
        ReadRegistrationAsAtStart()
        Dim TimesLeft As String = Nothing
        WithModal(AddressOf Load.Main, _
            Sub(f)
                Dim Trial As frmTrailTip = f
                TimesLeft = Trial.lblDayLeft.Text
                Click(Trial.llExit)
            End Sub)
        Assert.False(blnRegistered)
        ' 15 launches minus the one this start used leaves 14.
        Assert.Equal("14 time(s) left to try", TimesLeft)
    End Sub

    <Fact()> Public Sub RegisteredStartDeletesTrialValues()
        ' Both values are set first, so the asserts prove that DelExprie removed them and not that
        ' they were never there.
        StoreLaunches(15, Expired:=True)
        MyClsRegister.DelExprie()
        Dim Key As RegistryKey = Registry.CurrentUser.OpenSubKey(TrialKey)
        Assert.Null(Key.GetValue("yfdTimes"))
        Assert.Null(Key.GetValue("yfdExpire"))
    End Sub

    <Fact()> Public Sub TrialWindowContinueOpensUnregisteredWizard()
        StoreLaunches(3)
        Dim Trial As New frmTrailTip
        Trial.Show()
        ' With 3 stored, the window shows 15 - 3 - 1 = 11, the same rule that gives 14 from 0 in
        ' the first test.
        Assert.Equal("11 time(s) left to try", Trial.lblDayLeft.Text)
        Click(Trial.llContinue)
        Dim Main As frmMain = Application.OpenForms.OfType(Of frmMain)().Single()
        Assert.Equal(ainfo.Title & " " & ainfo.Version & " (Unregistered...)", Main.Text)
        ' Continue disposes the trial window as it opens the main wizard, whose title marks the
        ' copy as unregistered.
        Assert.True(Trial.IsDisposed)
    End Sub

    <Fact()> Public Sub ElapsedTrialOffersUnlockThatOpensRegisterWindow()
        StoreLaunches(15)
        Dim Trial As New frmTrailTip
        Trial.Show()
        Assert.Equal("Your trial period has elapsed.", Trial.lblDayLeft.Text)
        ' Continue on an elapsed trial opens the register window modally. WithModal closes that
        ' window, and no main wizard may open behind it.
        Dim Register As Form = WithModal(Sub() Click(Trial.llContinue), Sub(f) f.Close())
        Assert.IsType(Of frmRegister)(Register)
        Assert.Empty(Application.OpenForms.OfType(Of frmMain)())
    End Sub

    <Fact()> Public Sub EachLaunchUsesOneOfFifteen()
        StoreLaunches(0)
        Assert.False(MyClsExpired.IsExpired(15))
        Assert.Equal(14, MyClsExpired.remainTimes(15))
        ' The stored count now reads "6", the digit 1 under the shift of 5, so this launch was
        ' counted.
        Assert.Equal("6", Registry.CurrentUser.OpenSubKey(TrialKey).GetValue("yfdTimes"))

        StoreLaunches(14)
        Assert.False(MyClsExpired.IsExpired(15))
        ' With 14 stored, no launches remain but the trial has not yet expired. The next check
        ' crosses the limit and sets yfdExpire to 1.
        Assert.Equal(0, MyClsExpired.remainTimes(15))

        Assert.True(MyClsExpired.IsExpired(15))
        Assert.Equal(1, Registry.CurrentUser.OpenSubKey(TrialKey).GetValue("yfdExpire"))
        ' Once expired, the count is no longer read.
        Registry.CurrentUser.OpenSubKey(TrialKey, True).SetValue("yfdTimes", "5")
        Assert.True(MyClsExpired.IsExpired(15))
    End Sub

    ''' <summary>
    ''' Three cases must all fail: a name with no code, a code of four groups of five letters, and a
    ''' code one letter shorter. The key is opened again before each check so that Registered sees
    ''' the latest values.
    ''' </summary>
    <Fact()> Public Sub NoWrongOrShortCodeRegisters()
        Registry.CurrentUser.CreateSubKey(RegisterKey).SetValue("UserName", "Alice")
        ReadRegistrationAsAtStart()
        MyClsRegister.Registered()
        Assert.False(blnRegistered)

        Registry.CurrentUser.CreateSubKey(RegisterKey).SetValue("Code", "ABCDE-FGHIJ-KLMNO-PQRST")
        ReadRegistrationAsAtStart()
        MyClsRegister.Registered()
        Assert.False(blnRegistered)

        Registry.CurrentUser.CreateSubKey(RegisterKey).SetValue("Code", "ABCDE-FGHIJ-KLMNO-PQRS")
        ReadRegistrationAsAtStart()
        MyClsRegister.Registered()
        Assert.False(blnRegistered)
    End Sub

    <Fact()> Public Sub RegisterWindowStoresWhatWasTypedWhereTheCheckReadsIt()
        Dim Register As New frmRegister
        Register.Show()
        Register.txtUserName.Text = "Alice"
        ' With only a name typed, OK shows the refusal box and stores nothing. The key may not
        ' exist yet, which is why the check below is guarded.
        Dim Refusal As Form = WithModal(Sub() Click(Register.llOK), Sub(f) f.Close())
        Assert.Equal("Please enter your user name and registration code.", MessageText(Refusal))
        Dim Key As RegistryKey = Registry.CurrentUser.OpenSubKey(RegisterKey)
        If Key IsNot Nothing Then Assert.Null(Key.GetValue("UserName"))

        Register.txtCode.Text = "ABCDE-FGHIJ-KLMNO-PQRST"
        WithModal(Sub() Click(Register.llOK), Sub(f) f.Close())
        ' A form shown with Show is disposed when closed, so IsDisposed proves that OK reached
        ' Me.Close after storing both values.
        Assert.True(Register.IsDisposed)
        ' The values are read back through MyClsRegister after its key is opened again. This
        ' proves they sit where the start-up check reads them.
        ReadRegistrationAsAtStart()
        Assert.Equal("Alice", MyClsRegister.GetRegName())
        Assert.Equal("ABCDE-FGHIJ-KLMNO-PQRST", MyClsRegister.GetRegCodeValue())
    End Sub
End Class
