''' <summary>
''' On load it applies the saved language to the main, lock and settings windows. Its two buttons
''' open the lock screen and the settings dialog modally through their default instances.
''' </summary>
Public Class frmMain

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ChageLanguageMain(My.Settings.Lingua)
        ChangeLanguageBlack(My.Settings.Lingua)
        ChangeLanguageSetting(My.Settings.Lingua)
    End Sub

    Private Sub cmdBlocca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBlocca.Click
        frmBlack.ShowDialog()
    End Sub

    Private Sub cmdImpostazioni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImpostazioni.Click
        frmSettings.ShowDialog()
    End Sub

End Class
