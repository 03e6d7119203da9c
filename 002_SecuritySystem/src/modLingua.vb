''' <summary>
''' Holds the message shown by the lock screen and chooses between Italian and English text. Traduci
''' returns the Italian string only when lang is exactly "Italiano", so any other value, including
''' an empty one, gives English. The three ChangeLanguage subs write captions straight onto the
''' default instances of frmMain, frmBlack and frmSettings, so they change whichever instances those
''' names refer to at the time of the call, shown or not.
''' </summary>
Module modLingua

    'messaggio mostrato dalla schermata di blocco
    Public Messaggio As String

    Public Function Traduci(ByVal lang As String, ByVal italiano As String, ByVal inglese As String) As String
        If lang = "Italiano" Then
            Return italiano
        Else
            Return inglese
        End If
    End Function

    Public Sub ChageLanguageMain(ByVal lang As String)
        frmMain.cmdBlocca.Text = Traduci(lang, "Blocca", "Lock")
        frmMain.cmdImpostazioni.Text = Traduci(lang, "Impostazioni", "Settings")
    End Sub

    Public Sub ChangeLanguageBlack(ByVal lang As String)
        frmBlack.lblUtente.Text = Traduci(lang, "Utente:", "User:")
        frmBlack.lblPass.Text = Traduci(lang, "Password:", "Password:")
        frmBlack.cmdSblocca.Text = Traduci(lang, "Sblocca", "Unlock")
    End Sub

    Public Sub ChangeLanguageSetting(ByVal lang As String)
        frmSettings.lblLingua.Text = Traduci(lang, "Lingua:", "Language:")
        frmSettings.lblUtente.Text = Traduci(lang, "Utente:", "User:")
        frmSettings.lblPass.Text = Traduci(lang, "Password:", "Password:")
        frmSettings.lblCPass.Text = Traduci(lang, "Controllo Password:", "Confirm Password:")
        frmSettings.lblMess.Text = Traduci(lang, "Messaggio:", "Message:")
        frmSettings.chkUSB.Text = Traduci(lang, "Sblocco" & vbCrLf & "con USB", "Unlock" & vbCrLf & "with USB")
        frmSettings.cmdSettingSave.Text = Traduci(lang, "Salva", "Save")
        frmSettings.cmdSettingExit.Text = Traduci(lang, "Indietro", "Back")
        frmSettings.ToolTip.ToolTipTitle = Traduci(lang, "Sblocco con USB", "USB unlock")
    End Sub
End Module
