<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBlack
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblMessaggio = New System.Windows.Forms.Label()
        Me.lblUtente = New System.Windows.Forms.Label()
        Me.txtUser = New System.Windows.Forms.TextBox()
        Me.lblPass = New System.Windows.Forms.Label()
        Me.txtPass = New System.Windows.Forms.TextBox()
        Me.cmdSblocca = New ButtonX.ButtonX()
        Me.tmrUSB = New System.Windows.Forms.Timer()
        Me.SuspendLayout()
        '
        'lblMessaggio
        '
        Me.lblMessaggio.AutoSize = True
        Me.lblMessaggio.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!)
        Me.lblMessaggio.ForeColor = System.Drawing.Color.White
        Me.lblMessaggio.Location = New System.Drawing.Point(100, 100)
        Me.lblMessaggio.Name = "lblMessaggio"
        '
        'lblUtente
        '
        Me.lblUtente.AutoSize = True
        Me.lblUtente.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.lblUtente.ForeColor = System.Drawing.Color.White
        Me.lblUtente.Location = New System.Drawing.Point(100, 200)
        Me.lblUtente.Name = "lblUtente"
        Me.lblUtente.Text = "Utente:"
        '
        'txtUser
        '
        Me.txtUser.Location = New System.Drawing.Point(220, 200)
        Me.txtUser.MaxLength = 15
        Me.txtUser.Name = "txtUser"
        Me.txtUser.Size = New System.Drawing.Size(134, 22)
        Me.txtUser.TabIndex = 0
        '
        'lblPass
        '
        Me.lblPass.AutoSize = True
        Me.lblPass.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.lblPass.ForeColor = System.Drawing.Color.White
        Me.lblPass.Location = New System.Drawing.Point(100, 235)
        Me.lblPass.Name = "lblPass"
        Me.lblPass.Text = "Password:"
        '
        'txtPass
        '
        Me.txtPass.Location = New System.Drawing.Point(220, 235)
        Me.txtPass.MaxLength = 15
        Me.txtPass.Name = "txtPass"
        Me.txtPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPass.Size = New System.Drawing.Size(134, 22)
        Me.txtPass.TabIndex = 1
        '
        'cmdSblocca
        '
        Me.cmdSblocca.Location = New System.Drawing.Point(220, 280)
        Me.cmdSblocca.Name = "cmdSblocca"
        Me.cmdSblocca.Size = New System.Drawing.Size(134, 50)
        Me.cmdSblocca.TabIndex = 2
        Me.cmdSblocca.Text = "Sblocca"
        '
        'tmrUSB
        '
        Me.tmrUSB.Interval = 1000
        '
        'frmBlack
        '
        Me.AcceptButton = Me.cmdSblocca
        Me.BackColor = System.Drawing.Color.Black
        Me.Controls.Add(Me.lblMessaggio)
        Me.Controls.Add(Me.lblUtente)
        Me.Controls.Add(Me.txtUser)
        Me.Controls.Add(Me.lblPass)
        Me.Controls.Add(Me.txtPass)
        Me.Controls.Add(Me.cmdSblocca)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmBlack"
        Me.ShowInTaskbar = False
        Me.TopMost = True
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblMessaggio As System.Windows.Forms.Label
    Friend WithEvents lblUtente As System.Windows.Forms.Label
    Friend WithEvents txtUser As System.Windows.Forms.TextBox
    Friend WithEvents lblPass As System.Windows.Forms.Label
    Friend WithEvents txtPass As System.Windows.Forms.TextBox
    Friend WithEvents cmdSblocca As ButtonX.ButtonX
    Friend WithEvents tmrUSB As System.Windows.Forms.Timer
End Class
