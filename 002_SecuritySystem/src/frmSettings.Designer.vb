<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSettings
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSettings))
        Me.lblLingua = New System.Windows.Forms.Label()
        Me.cmbLingua = New System.Windows.Forms.ComboBox()
        Me.lblUtente = New System.Windows.Forms.Label()
        Me.txtUser = New System.Windows.Forms.TextBox()
        Me.txtPass = New System.Windows.Forms.TextBox()
        Me.lblPass = New System.Windows.Forms.Label()
        Me.txtCPass = New System.Windows.Forms.TextBox()
        Me.lblCPass = New System.Windows.Forms.Label()
        Me.cmdSettingSave = New ButtonX.ButtonX()
        Me.txtMess = New System.Windows.Forms.TextBox()
        Me.lblMess = New System.Windows.Forms.Label()
        Me.cmdSettingExit = New ButtonX.ButtonX()
        Me.lblChar = New System.Windows.Forms.Label()
        Me.chkUSB = New System.Windows.Forms.CheckBox()
        Me.cmbUSB = New System.Windows.Forms.ComboBox()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'lblLingua
        '
        Me.lblLingua.AutoSize = True
        Me.lblLingua.BackColor = System.Drawing.Color.Transparent
        Me.lblLingua.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLingua.ForeColor = System.Drawing.Color.White
        Me.lblLingua.Location = New System.Drawing.Point(80, 114)
        Me.lblLingua.Name = "lblLingua"
        Me.lblLingua.Size = New System.Drawing.Size(61, 20)
        Me.lblLingua.TabIndex = 0
        Me.lblLingua.Text = "Lingua:"
        '
        'cmbLingua
        '
        Me.cmbLingua.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmbLingua.FormattingEnabled = True
        Me.cmbLingua.Items.AddRange(New Object() {"Inglese", "Italiano"})
        Me.cmbLingua.Location = New System.Drawing.Point(235, 114)
        Me.cmbLingua.Name = "cmbLingua"
        Me.cmbLingua.Size = New System.Drawing.Size(134, 21)
        Me.cmbLingua.Sorted = True
        Me.cmbLingua.TabIndex = 1
        '
        'lblUtente
        '
        Me.lblUtente.AutoSize = True
        Me.lblUtente.BackColor = System.Drawing.Color.Transparent
        Me.lblUtente.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUtente.ForeColor = System.Drawing.Color.White
        Me.lblUtente.Location = New System.Drawing.Point(80, 143)
        Me.lblUtente.Name = "lblUtente"
        Me.lblUtente.Size = New System.Drawing.Size(62, 20)
        Me.lblUtente.TabIndex = 2
        Me.lblUtente.Text = "Utente:"
        '
        'txtUser
        '
        Me.txtUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUser.Location = New System.Drawing.Point(235, 141)
        Me.txtUser.MaxLength = 15
        Me.txtUser.Name = "txtUser"
        Me.txtUser.Size = New System.Drawing.Size(134, 22)
        Me.txtUser.TabIndex = 3
        Me.txtUser.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPass
        '
        Me.txtPass.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPass.Location = New System.Drawing.Point(235, 169)
        Me.txtPass.MaxLength = 15
        Me.txtPass.Name = "txtPass"
        Me.txtPass.Size = New System.Drawing.Size(134, 22)
        Me.txtPass.TabIndex = 5
        Me.txtPass.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPass
        '
        Me.lblPass.AutoSize = True
        Me.lblPass.BackColor = System.Drawing.Color.Transparent
        Me.lblPass.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPass.ForeColor = System.Drawing.Color.White
        Me.lblPass.Location = New System.Drawing.Point(80, 171)
        Me.lblPass.Name = "lblPass"
        Me.lblPass.Size = New System.Drawing.Size(82, 20)
        Me.lblPass.TabIndex = 4
        Me.lblPass.Text = "Password:"
        '
        'txtCPass
        '
        Me.txtCPass.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCPass.Location = New System.Drawing.Point(235, 197)
        Me.txtCPass.MaxLength = 15
        Me.txtCPass.Name = "txtCPass"
        Me.txtCPass.Size = New System.Drawing.Size(134, 22)
        Me.txtCPass.TabIndex = 7
        Me.txtCPass.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCPass
        '
        Me.lblCPass.AutoSize = True
        Me.lblCPass.BackColor = System.Drawing.Color.Transparent
        Me.lblCPass.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCPass.ForeColor = System.Drawing.Color.White
        Me.lblCPass.Location = New System.Drawing.Point(80, 199)
        Me.lblCPass.Name = "lblCPass"
        Me.lblCPass.Size = New System.Drawing.Size(149, 20)
        Me.lblCPass.TabIndex = 6
        Me.lblCPass.Text = "Controllo Password:"
        '
        'cmdSettingSave
        '
        Me.cmdSettingSave.BackColor = System.Drawing.Color.Transparent
        Me.cmdSettingSave.BackgroundImage = CType(resources.GetObject("cmdSettingSave.BackgroundImage"), System.Drawing.Image)
        Me.cmdSettingSave.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdSettingSave.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.cmdSettingSave.FlatAppearance.BorderSize = 0
        Me.cmdSettingSave.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.cmdSettingSave.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.cmdSettingSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSettingSave.Font = New System.Drawing.Font("Tahoma", 9.01!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSettingSave.ForeColor = System.Drawing.Color.White
        Me.cmdSettingSave.Location = New System.Drawing.Point(84, 343)
        Me.cmdSettingSave.Name = "cmdSettingSave"
        Me.cmdSettingSave.Size = New System.Drawing.Size(143, 50)
        Me.cmdSettingSave.TabIndex = 8
        Me.cmdSettingSave.Text = "Salva"
        Me.cmdSettingSave.UseVisualStyleBackColor = False
        '
        'txtMess
        '
        Me.txtMess.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMess.Location = New System.Drawing.Point(176, 225)
        Me.txtMess.MaxLength = 255
        Me.txtMess.Name = "txtMess"
        Me.txtMess.Size = New System.Drawing.Size(193, 22)
        Me.txtMess.TabIndex = 10
        '
        'lblMess
        '
        Me.lblMess.AutoSize = True
        Me.lblMess.BackColor = System.Drawing.Color.Transparent
        Me.lblMess.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMess.ForeColor = System.Drawing.Color.White
        Me.lblMess.Location = New System.Drawing.Point(80, 225)
        Me.lblMess.Name = "lblMess"
        Me.lblMess.Size = New System.Drawing.Size(90, 20)
        Me.lblMess.TabIndex = 9
        Me.lblMess.Text = "Messaggio:"
        '
        'cmdSettingExit
        '
        Me.cmdSettingExit.BackColor = System.Drawing.Color.Transparent
        Me.cmdSettingExit.BackgroundImage = CType(resources.GetObject("cmdSettingExit.BackgroundImage"), System.Drawing.Image)
        Me.cmdSettingExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdSettingExit.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.cmdSettingExit.FlatAppearance.BorderSize = 0
        Me.cmdSettingExit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.cmdSettingExit.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.cmdSettingExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSettingExit.Font = New System.Drawing.Font("Tahoma", 9.01!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSettingExit.ForeColor = System.Drawing.Color.White
        Me.cmdSettingExit.Location = New System.Drawing.Point(244, 343)
        Me.cmdSettingExit.Name = "cmdSettingExit"
        Me.cmdSettingExit.Size = New System.Drawing.Size(125, 50)
        Me.cmdSettingExit.TabIndex = 11
        Me.cmdSettingExit.Text = "Indietro"
        Me.cmdSettingExit.UseVisualStyleBackColor = False
        '
        'lblChar
        '
        Me.lblChar.AutoSize = True
        Me.lblChar.BackColor = System.Drawing.Color.Transparent
        Me.lblChar.ForeColor = System.Drawing.Color.White
        Me.lblChar.Location = New System.Drawing.Point(344, 250)
        Me.lblChar.Name = "lblChar"
        Me.lblChar.Size = New System.Drawing.Size(25, 13)
        Me.lblChar.TabIndex = 12
        Me.lblChar.Text = "255"
        '
        'chkUSB
        '
        Me.chkUSB.AutoSize = True
        Me.chkUSB.BackColor = System.Drawing.Color.Transparent
        Me.chkUSB.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUSB.ForeColor = System.Drawing.Color.White
        Me.chkUSB.Location = New System.Drawing.Point(143, 276)
        Me.chkUSB.Name = "chkUSB"
        Me.chkUSB.Size = New System.Drawing.Size(87, 40)
        Me.chkUSB.TabIndex = 13
        Me.chkUSB.Text = "Sblocco" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "con USB"
        Me.chkUSB.UseVisualStyleBackColor = False
        '
        'cmbUSB
        '
        Me.cmbUSB.Enabled = False
        Me.cmbUSB.FormattingEnabled = True
        Me.cmbUSB.Location = New System.Drawing.Point(235, 287)
        Me.cmbUSB.Name = "cmbUSB"
        Me.cmbUSB.Size = New System.Drawing.Size(92, 21)
        Me.cmbUSB.TabIndex = 14
        '
        'ToolTip
        '
        Me.ToolTip.AutoPopDelay = 5000
        Me.ToolTip.InitialDelay = 500
        Me.ToolTip.ReshowDelay = 10
        Me.ToolTip.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip.ToolTipTitle = "Sblocco con USB"
        '
        'frmSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Yellow
        Me.BackgroundImage = Global.Security_System.My.Resources.Resources.setting
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(449, 448)
        Me.Controls.Add(Me.cmbUSB)
        Me.Controls.Add(Me.chkUSB)
        Me.Controls.Add(Me.lblChar)
        Me.Controls.Add(Me.cmdSettingExit)
        Me.Controls.Add(Me.txtMess)
        Me.Controls.Add(Me.lblMess)
        Me.Controls.Add(Me.cmdSettingSave)
        Me.Controls.Add(Me.txtCPass)
        Me.Controls.Add(Me.lblCPass)
        Me.Controls.Add(Me.txtPass)
        Me.Controls.Add(Me.lblPass)
        Me.Controls.Add(Me.txtUser)
        Me.Controls.Add(Me.lblUtente)
        Me.Controls.Add(Me.cmbLingua)
        Me.Controls.Add(Me.lblLingua)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmSettings"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TransparencyKey = System.Drawing.Color.Yellow
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblLingua As System.Windows.Forms.Label
    Friend WithEvents cmbLingua As System.Windows.Forms.ComboBox
    Friend WithEvents lblUtente As System.Windows.Forms.Label
    Friend WithEvents txtUser As System.Windows.Forms.TextBox
    Friend WithEvents txtPass As System.Windows.Forms.TextBox
    Friend WithEvents lblPass As System.Windows.Forms.Label
    Friend WithEvents txtCPass As System.Windows.Forms.TextBox
    Friend WithEvents lblCPass As System.Windows.Forms.Label
    Friend WithEvents cmdSettingSave As ButtonX.ButtonX
    Friend WithEvents txtMess As System.Windows.Forms.TextBox
    Friend WithEvents lblMess As System.Windows.Forms.Label
    Friend WithEvents cmdSettingExit As ButtonX.ButtonX
    Friend WithEvents lblChar As System.Windows.Forms.Label
    Friend WithEvents chkUSB As System.Windows.Forms.CheckBox
    Friend WithEvents cmbUSB As System.Windows.Forms.ComboBox
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
End Class
