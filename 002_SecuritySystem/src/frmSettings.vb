''' <summary>
''' Edits the screen-lock settings in My.Settings and reports the outcome through DialogResult, so
''' the caller can show it modally. Each time the form becomes visible, the fields are reloaded from
''' settings and the list of removable drives is rebuilt. Save first validates the input and then
''' persists the settings. If USB unlock is checked, it next writes an unlock file to the chosen
''' drive. Finally it reapplies the saved language through three language routines.
''' </summary>
Public Class frmSettings

    Private Sub cmdSettingSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSettingSave.Click
        Try
            ' If validation fails, only a warning is shown, in the current language, and the
            ' dialog stays open.
            If ControlloVuoto() = True Then
                My.Settings.Lingua = cmbLingua.Text
                My.Settings.Utente = txtUser.Text
                My.Settings.Password = txtCPass.Text
                Messaggio = txtMess.Text

                'salvataggio USB
                My.Settings.USB = cmbUSB.Text
                If chkUSB.Checked = True Then
                    My.Settings.UnlockUSB = True
                Else
                    My.Settings.UnlockUSB = False
                End If
                'fine
                My.Settings.Save()

                'salvataggio USB
                If chkUSB.Checked = True Then
                    CreaUSB()
                End If

                ChageLanguageMain(My.Settings.Lingua)
                ChangeLanguageBlack(My.Settings.Lingua)
                ChangeLanguageSetting(My.Settings.Lingua)
                DialogResult = System.Windows.Forms.DialogResult.OK
            Else
                If My.Settings.Lingua = "Italiano" Then
                    MsgBox("Controlla i dati inseriti.", MsgBoxStyle.Exclamation, "Attenzione")
                Else
                    MsgBox("Please check information.", MsgBoxStyle.Exclamation, "Attention")
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "")
            ' Any exception, including one from the USB write, shows its full text and ends the
            ' dialog with Abort.
            DialogResult = System.Windows.Forms.DialogResult.Abort
        End Try
    End Sub

    Private Function ControlloVuoto() As Boolean
        ' Or evaluates both tests. For example, user "a" with passwords "x" and "y" returns False,
        ' while two empty passwords that match still pass.
        If txtUser.Text = "" Or txtPass.Text <> txtCPass.Text Then
            Return False
        Else
            Return True
        End If
    End Function

    Private Sub cmdSettingExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSettingExit.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub frmSettings_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        cmbLingua.Text = My.Settings.Lingua
        txtUser.Text = My.Settings.Utente
        ' Both password boxes get the stored value, so validation passes unless one of them is
        ' edited.
        txtCPass.Text = My.Settings.Password
        txtPass.Text = My.Settings.Password

        chkUSB.Checked = My.Settings.UnlockUSB
        cmbUSB.Text = My.Settings.USB
        AggiungiUSB()

        Me.Refresh()
    End Sub

    Private Sub txtMess_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMess.TextChanged
        ' With MaxLength 100 and 30 characters typed, the label shows 70.
        lblChar.Text = txtMess.MaxLength - Len(txtMess.Text)
    End Sub

    Private Sub chkUSB_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkUSB.MouseEnter
        ToolTip.Show("Se attivato consente di sbloccare lo schermo inserendo la chiavetta USB nella porta selezionata", chkUSB)
    End Sub

    Private Sub AggiungiUSB()
        cmbUSB.Items.Clear()
        Dim drives() As String
        Dim driveInfo As IO.DriveInfo
        Dim i As Integer
        drives = IO.Directory.GetLogicalDrives
        ' GetLogicalDrives returns root paths such as "E:\". When it returns an empty array,
        ' UBound is -1 and the loop does not run.
        For i = 0 To UBound(drives)
            driveInfo = New IO.DriveInfo(drives(i))
            If driveInfo.DriveType = IO.DriveType.Removable Then
                cmbUSB.Items.Add(drives(i))
            End If
        Next
    End Sub

    Private Sub chkUSB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUSB.CheckedChanged
        If chkUSB.Checked = True Then
            cmbUSB.Enabled = True
            AggiungiUSB()
        Else
            cmbUSB.Enabled = False
        End If
    End Sub

    Private Sub CreaUSB()
        ' Typed text without a list selection leaves SelectedIndex at -1. The settings have
        ' already been saved by this point.
        If cmbUSB.SelectedIndex = -1 Then
            MsgBox("Attenzione: selezionare una chiave USB e salvare nuovamente le impostazioni", MsgBoxStyle.Critical, "Attenzione")
            Exit Sub
        End If
        ' The drive root already ends with a backslash, so the file is created at the root of the
        ' drive.
        Dim NomeFile As String = cmbUSB.Items(cmbUSB.SelectedIndex) & "screenunlocker.nlk"
        If My.Computer.FileSystem.FileExists(NomeFile) Then
            My.Computer.FileSystem.DeleteFile(NomeFile)
        End If
        Using sw As New System.IO.StreamWriter(NomeFile, False)
            ' The file holds the user name and the txtPass text joined by a colon.
            sw.Write(txtUser.Text & ":" & txtPass.Text)
        End Using
        MsgBox("Sblocco USB creato correttamente", MsgBoxStyle.Information, "Fatto")
        cmbUSB.Text = ""
    End Sub

End Class
