''' <summary>
''' A lock screen that closes when the typed user and password equal the saved ones, or, with USB
''' unlock on, when a timer finds a key file on the saved drive whose whole text is "user:password".
''' Each time it becomes visible it shows the shared message, clears both boxes and runs the timer
''' only while visible and UnlockUSB is set. A wrong login shows a warning in the saved language.
''' </summary>
Public Class frmBlack

    Private Sub frmBlack_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        lblMessaggio.Text = Messaggio
        txtUser.Text = ""
        txtPass.Text = ""
        tmrUSB.Enabled = Me.Visible And My.Settings.UnlockUSB
    End Sub

    Private Sub cmdSblocca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSblocca.Click
        If txtUser.Text = My.Settings.Utente And txtPass.Text = My.Settings.Password Then
            Me.Close()
        Else
            MsgBox(Traduci(My.Settings.Lingua, "Utente o password errati.", "Wrong user or password."), MsgBoxStyle.Exclamation, Traduci(My.Settings.Lingua, "Attenzione", "Attention"))
        End If
    End Sub

    'sblocco con la chiave USB scritta da frmSettings
    Private Sub tmrUSB_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrUSB.Tick
        Dim NomeFile As String = My.Settings.USB & "screenunlocker.nlk"
        If My.Computer.FileSystem.FileExists(NomeFile) AndAlso My.Computer.FileSystem.ReadAllText(NomeFile) = My.Settings.Utente & ":" & My.Settings.Password Then
            Me.Close()
        End If
    End Sub

End Class
