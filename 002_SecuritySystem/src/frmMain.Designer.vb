<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmdBlocca = New ButtonX.ButtonX()
        Me.cmdImpostazioni = New ButtonX.ButtonX()
        Me.SuspendLayout()
        '
        'cmdBlocca
        '
        Me.cmdBlocca.Location = New System.Drawing.Point(20, 20)
        Me.cmdBlocca.Name = "cmdBlocca"
        Me.cmdBlocca.TabIndex = 0
        Me.cmdBlocca.Text = "Blocca"
        '
        'cmdImpostazioni
        '
        Me.cmdImpostazioni.Location = New System.Drawing.Point(20, 80)
        Me.cmdImpostazioni.Name = "cmdImpostazioni"
        Me.cmdImpostazioni.TabIndex = 1
        Me.cmdImpostazioni.Text = "Impostazioni"
        '
        'frmMain
        '
        Me.ClientSize = New System.Drawing.Size(240, 150)
        Me.Controls.Add(Me.cmdBlocca)
        Me.Controls.Add(Me.cmdImpostazioni)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Security System"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdBlocca As ButtonX.ButtonX
    Friend WithEvents cmdImpostazioni As ButtonX.ButtonX
End Class
