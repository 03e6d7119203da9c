Public Class frmBlack

    Private Sub frmBlack_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        lblMessaggio.Text = Messaggio
    End Sub

End Class
