Imports Security_System

''' <summary>
''' Drives the real forms through their default instances and the persisted settings, so every test
''' sees the same My.Forms and My.Settings objects that the program uses.
''' </summary>
Public Class SecuritySystemTests
    Implements IDisposable

    ''' <summary>
    ''' forms hands out the program's default form instances; settings is the shared settings object
    ''' the forms read, so values written here reach them directly.
    ''' </summary>
    Private ReadOnly forms As Security_System.My.MyProject.MyForms = Security_System.My.MyProject.Forms
    Private ReadOnly settings As Security_System.My.MySettings = Security_System.My.MySettings.Default

    ''' <summary>Each test starts on new windows, as the program does.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Setting a default instance to Nothing disposes it, so the next access builds a new form
        ' and no state carries over from one test to the next.
        forms.frmSettings = Nothing
        forms.frmBlack = Nothing
        forms.frmMain = Nothing
    End Sub

    ''' <summary>
    ''' Stores a fixed user "anna" with password "pw", plus the given language, drive and USB flag,
    ''' and persists them, so that a later Reload starts from this state.
    ''' </summary>
    Private Sub Saved(lingua As String, Optional usb As String = "", Optional unlockUSB As Boolean = False)
        settings.Lingua = lingua
        settings.Utente = "anna"
        settings.Password = "pw"
        settings.USB = usb
        settings.UnlockUSB = unlockUSB
        settings.Save()
    End Sub

    Private Shared Function NewDrive() As String
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(folder)
        ' The trailing slash is needed because frmBlack builds the key path by appending the file
        ' name straight onto the saved drive text.
        Return folder & "/"
    End Function

    ''' <summary>Opens the settings dialog from the main window, as the user does.</summary>
    Private Sub OpenSettings(inside As Action(Of frmSettings))
        ' The main window must be showing so that Modal activates it as the opener before the
        ' click opens the dialog.
        forms.frmMain.Show()
        Modal(AddressOf forms.frmMain.cmdImpostazioni.PerformClick, Sub() inside(forms.frmSettings))
    End Sub

    <Fact>
    Sub StartOpensTheMainWindowInTheSavedLanguage()
        ' "Inglese" is not "Italiano", so Traduci picks English and the lock button should read
        ' "Lock".
        Saved("Inglese")
        ' Main runs the application's message loop, so the checks run inside it while the main
        ' window is up. Closing that window lets Main return.
        Modal(Sub() Security_System.My.MyApplication.Main(New String() {}),
              Sub()
                  Dim main As frmMain = Application.OpenForms.OfType(Of frmMain)().Single()
                  Assert.True(main.Visible)
                  Assert.Equal("Lock", main.cmdBlocca.Text)
                  main.Close()
              End Sub)
    End Sub

    <Fact>
    Sub SettingsShowTheSavedValues()
        Dim drive As String = NewDrive()
        Saved("Inglese", drive, True)
        OpenSettings(Sub(s)
                         Assert.True(s.Modal)
                         Assert.Equal("Inglese", s.cmbLingua.Text)
                         Assert.Equal("anna", s.txtUser.Text)
                         Assert.Equal("pw", s.txtPass.Text)
                         Assert.Equal("pw", s.txtCPass.Text)
                         Assert.True(s.chkUSB.Checked)
                         ' The saved drive appears as the combo text even though the list holds
                         ' only removable drives, which the next line checks by count.
                         Assert.Equal(drive, s.cmbUSB.Text)
                         Assert.Equal(IO.DriveInfo.GetDrives().Count(Function(d) d.DriveType = IO.DriveType.Removable), s.cmbUSB.Items.Count)
                         s.cmdSettingExit.PerformClick()
                     End Sub)
    End Sub

    <Fact>
    Sub SaveKeepsTheSettingsAndTheMessage()
        ' Starts in English with USB unlock on, so that every field saved below differs from the
        ' starting state.
        Saved("Inglese", NewDrive(), True)
        OpenSettings(Sub(s)
                         s.cmbLingua.Text = "Italiano"
                         s.txtUser.Text = "bruno"
                         s.txtPass.Text = "segreta"
                         s.txtCPass.Text = "segreta"
                         s.txtMess.Text = "Torno subito"
                         s.chkUSB.Checked = False
                         s.cmbUSB.Text = ""
                         s.cmdSettingSave.PerformClick()
                     End Sub)
        ' The closed dialog is still the default instance until Dispose, so its DialogResult can
        ' be read here.
        Assert.Equal(DialogResult.OK, forms.frmSettings.DialogResult)
        ' Reload discards the in-memory values and reads the stored ones, so the checks prove that
        ' Save persisted them.
        settings.Reload()
        Assert.Equal({"Italiano", "bruno", "segreta", ""}, {settings.Lingua, settings.Utente, settings.Password, settings.USB})
        Assert.False(settings.UnlockUSB)
        ' The message is kept in the module field, not in the settings, and the lock screen reads
        ' it from there.
        Assert.Equal("Torno subito", Messaggio)
    End Sub

    <Fact>
    Sub BadInputWarnsInTheSavedLanguageAndSavesNothing()
        Saved("Italiano")
        OpenSettings(Sub(s)
                         s.txtUser.Text = ""
                         ' An empty user is refused with a box titled in the saved language,
                         ' Italian here, and the dialog stays open.
                         Assert.Equal("Attenzione", ClickClosingBox(s.cmdSettingSave))
                         Assert.True(s.Visible)
                         ' The change is made in memory only. The English title below shows that
                         ' the warning follows the current Lingua setting, not the language chosen
                         ' in the dialog.
                         settings.Lingua = "Inglese"
                         s.txtUser.Text = "bruno"
                         s.txtPass.Text = "una"
                         s.txtCPass.Text = "altra"
                         Assert.Equal("Attention", ClickClosingBox(s.cmdSettingSave))
                         Assert.True(s.Visible)
                         'the edits stay when the dialog is active again
                         Assert.False(WaitFor(Function() s.txtUser.Text <> "bruno" Or s.txtPass.Text <> "una" Or s.txtCPass.Text <> "altra", 1))
                         s.cmdSettingExit.PerformClick()
                     End Sub)
        settings.Reload()
        ' Lingua reads "Italiano" again because Reload also drops the unsaved "Inglese" set above.
        Assert.Equal({"Italiano", "anna", "pw"}, {settings.Lingua, settings.Utente, settings.Password})
    End Sub

    <Fact>
    Sub BackClosesWithCancelAndSavesNothing()
        Saved("Italiano")
        OpenSettings(Sub(s)
                         s.txtUser.Text = "bruno"
                         s.txtPass.Text = "segreta"
                         s.txtCPass.Text = "segreta"
                         s.cmdSettingExit.PerformClick()
                     End Sub)
        Assert.Equal(DialogResult.Cancel, forms.frmSettings.DialogResult)
        settings.Reload()
        Assert.Equal({"anna", "pw"}, {settings.Utente, settings.Password})
    End Sub

    <Fact>
    Sub MessageCounterShowsTheCharactersLeft()
        forms.frmSettings.txtMess.Text = "ciao"
        ' The dialog is never shown, since creating the default instance is enough. "ciao" has 4
        ' characters and 255 - 4 = 251.
        Assert.Equal("251", forms.frmSettings.lblChar.Text)
    End Sub

    <Fact>
    Sub UsbCheckTogglesTheDriveListAndHoverShowsTheTip()
        Saved("Italiano")
        OpenSettings(Sub(s)
                         Dim tipShown As Boolean = False
                         AddHandler s.ToolTip.Popup, Sub()
                                                         tipShown = True
                                                         ' Moves the pointer away once the tip has appeared,
                                                         ' so it no longer rests on the dialog for the steps
                                                         ' that follow.
                                                         MoveMouse(New Point(0, 0))
                                                     End Sub
                         ' A stale item that checking the box must clear when it refills the list
                         ' from the drives.
                         s.cmbUSB.Items.Add("vecchia")
                         s.chkUSB.Checked = True
                         Assert.True(s.cmbUSB.Enabled)
                         Assert.DoesNotContain("vecchia", s.cmbUSB.Items.Cast(Of String)())
                         s.chkUSB.Checked = False
                         Assert.False(s.cmbUSB.Enabled)
                         ' The point (20, 20) lies inside the check box, so hovering there raises
                         ' the tooltip.
                         MoveMouse(s.chkUSB.PointToScreen(New Point(20, 20)))
                         Assert.True(WaitFor(Function() tipShown))
                         s.cmdSettingExit.PerformClick()
                     End Sub)
    End Sub

    <Fact>
    Sub SaveWritesTheUsbKeyOrWarnsWithoutADrive()
        ' USB unlock is on with no saved drive. The key file gets old content so the test can show
        ' that it is overwritten.
        Saved("Italiano", "", True)
        Dim drive As String = NewDrive()
        Dim key As String = drive & "screenunlocker.nlk"
        IO.File.WriteAllText(key, "vecchia:chiave")
        OpenSettings(Sub(s)
                         ' Add returns the new item's index, so the temp folder becomes the
                         ' selected drive; "Fatto" is the title of the success box.
                         s.cmbUSB.SelectedIndex = s.cmbUSB.Items.Add(drive)
                         Assert.Equal("Fatto", ClickClosingBox(s.cmdSettingSave))
                     End Sub)
        ' The key holds "user:password", the exact text that the lock screen's timer compares.
        Assert.Equal("anna:pw", IO.File.ReadAllText(key))
        IO.File.Delete(key)
        ' In a new dialog where no drive has been selected, Save warns and writes no key file.
        OpenSettings(Sub(s) Assert.Equal("Attenzione", ClickClosingBox(s.cmdSettingSave)))
        Assert.False(IO.File.Exists(key))
    End Sub

    <Fact>
    Sub SavedLanguageSwitchesEveryWindow()
        Saved("Italiano")
        ' Runs twice, English and then Italian, so the switch is checked in both directions.
        For Each lingua As String In {"Inglese", "Italiano"}
            OpenSettings(Sub(s)
                             s.cmbLingua.Text = lingua
                             s.cmdSettingSave.PerformClick()
                             Dim italiano As Boolean = lingua = "Italiano"
                             ' Saving relabels the other windows at once, including the lock
                             ' screen, which was never shown.
                             Assert.Equal(If(italiano, "Blocca", "Lock"), forms.frmMain.cmdBlocca.Text)
                             Assert.Equal(If(italiano, "Sblocca", "Unlock"), forms.frmBlack.cmdSblocca.Text)
                             Assert.Equal(If(italiano, "Lingua:", "Language:"), s.lblLingua.Text)
                             Assert.Equal(If(italiano, "Indietro", "Back"), s.cmdSettingExit.Text)
                         End Sub)
        Next
    End Sub

    ''' <summary>Locks from the main window, as the user does.</summary>
    Private Sub Lock(inside As Action(Of frmBlack))
        forms.frmMain.Show()
        ' The lock screen is modal, so it must close inside the callback for Modal to return.
        Modal(AddressOf forms.frmMain.cmdBlocca.PerformClick, Sub() inside(forms.frmBlack))
    End Sub

    <Fact>
    Sub LockShowsTheMessageFullScreen()
        Saved("Italiano")
        ' Set directly, because the lock screen copies this field into its label each time it
        ' becomes visible.
        Messaggio = "Torno subito"
        Lock(Sub(b)
                 Assert.Equal(Screen.PrimaryScreen.Bounds.Size, b.Size)
                 Assert.Equal(FormBorderStyle.None, b.FormBorderStyle)
                 Assert.Equal(Color.Black, b.BackColor)
                 Assert.Equal("Torno subito", b.lblMessaggio.Text)
                 b.txtUser.Text = "anna"
                 b.txtPass.Text = "pw"
                 ' The right login closes the lock screen and ends the modal loop.
                 b.cmdSblocca.PerformClick()
             End Sub)
    End Sub

    <Fact>
    Sub WrongPasswordWarnsAndStaysRightOneUnlocks()
        Saved("Inglese")
        Lock(Sub(b)
                 b.txtUser.Text = "anna"
                 b.txtPass.Text = "sbagliata"
                 ' A wrong password brings an English warning box, and the lock screen stays up
                 ' behind it.
                 Assert.Equal("Attention", ClickClosingBox(b.cmdSblocca))
                 Assert.True(b.Visible)
                 b.txtPass.Text = "pw"
                 b.cmdSblocca.PerformClick()
                 Assert.False(b.Visible)
             End Sub)
    End Sub

    <Fact>
    Sub RightUsbKeyUnlocksByItself()
        Dim drive As String = NewDrive()
        ' A saved drive with unlock on makes the timer run while the screen is locked.
        Saved("Italiano", drive, True)
        Lock(Sub(b)
                 IO.File.WriteAllText(drive & "screenunlocker.nlk", "anna:altra")
                 ' A key with the wrong password must leave the screen locked for the whole 2.5
                 ' seconds.
                 Assert.False(WaitFor(Function() Not b.Visible, 2.5))
                 IO.File.WriteAllText(drive & "screenunlocker.nlk", "anna:pw")
                 ' With the matching key, the timer closes the screen without any click.
                 Assert.True(WaitFor(Function() Not b.Visible))
             End Sub)
    End Sub
End Class
