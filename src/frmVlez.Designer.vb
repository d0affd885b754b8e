<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVlez
    Inherits Telerik.WinControls.UI.RadForm

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbPamtiKorisnik = New System.Windows.Forms.CheckBox()
        Me.txtKorisnikLozinka = New System.Windows.Forms.TextBox()
        Me.txtKorisnikID = New System.Windows.Forms.TextBox()
        Me.lblLozinka = New System.Windows.Forms.Label()
        Me.lblId = New System.Windows.Forms.Label()
        Me.btnIzlez = New Telerik.WinControls.UI.RadButton()
        Me.btnVlez = New Telerik.WinControls.UI.RadButton()
        CType(Me.btnIzlez, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnVlez, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(275, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(16, 13)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "O"
        '
        'cbPamtiKorisnik
        '
        Me.cbPamtiKorisnik.AutoSize = True
        Me.cbPamtiKorisnik.Location = New System.Drawing.Point(97, 65)
        Me.cbPamtiKorisnik.Name = "cbPamtiKorisnik"
        Me.cbPamtiKorisnik.Size = New System.Drawing.Size(126, 17)
        Me.cbPamtiKorisnik.TabIndex = 17
        Me.cbPamtiKorisnik.Text = "З&апамти корисник"
        Me.cbPamtiKorisnik.UseVisualStyleBackColor = True
        '
        'txtKorisnikLozinka
        '
        Me.txtKorisnikLozinka.Location = New System.Drawing.Point(97, 39)
        Me.txtKorisnikLozinka.Name = "txtKorisnikLozinka"
        Me.txtKorisnikLozinka.Size = New System.Drawing.Size(164, 20)
        Me.txtKorisnikLozinka.TabIndex = 15
        Me.txtKorisnikLozinka.UseSystemPasswordChar = True
        '
        'txtKorisnikID
        '
        Me.txtKorisnikID.Location = New System.Drawing.Point(97, 12)
        Me.txtKorisnikID.Name = "txtKorisnikID"
        Me.txtKorisnikID.Size = New System.Drawing.Size(164, 20)
        Me.txtKorisnikID.TabIndex = 13
        '
        'lblLozinka
        '
        Me.lblLozinka.Location = New System.Drawing.Point(5, 39)
        Me.lblLozinka.Name = "lblLozinka"
        Me.lblLozinka.Size = New System.Drawing.Size(86, 20)
        Me.lblLozinka.TabIndex = 16
        Me.lblLozinka.Text = "лозинка"
        Me.lblLozinka.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblId
        '
        Me.lblId.Location = New System.Drawing.Point(6, 12)
        Me.lblId.Name = "lblId"
        Me.lblId.Size = New System.Drawing.Size(86, 20)
        Me.lblId.TabIndex = 14
        Me.lblId.Text = "Корисник ID"
        Me.lblId.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnIzlez
        '
        Me.btnIzlez.Image = Global.WelnoZo.My.Resources.Resources.Cancel_Crveno_32
        Me.btnIzlez.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnIzlez.Location = New System.Drawing.Point(159, 88)
        Me.btnIzlez.Name = "btnIzlez"
        Me.btnIzlez.Size = New System.Drawing.Size(143, 49)
        Me.btnIzlez.TabIndex = 20
        Me.btnIzlez.Text = "&Излез"
        Me.btnIzlez.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnIzlez.ThemeName = "Windows8"
        '
        'btnVlez
        '
        Me.btnVlez.Image = Global.WelnoZo.My.Resources.Resources.Ok_Zeleno_32
        Me.btnVlez.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnVlez.Location = New System.Drawing.Point(6, 88)
        Me.btnVlez.Name = "btnVlez"
        Me.btnVlez.Size = New System.Drawing.Size(147, 49)
        Me.btnVlez.TabIndex = 19
        Me.btnVlez.Text = "&Влез"
        Me.btnVlez.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnVlez.ThemeName = "Windows8"
        '
        'frmVlez
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(306, 141)
        Me.Controls.Add(Me.btnIzlez)
        Me.Controls.Add(Me.btnVlez)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cbPamtiKorisnik)
        Me.Controls.Add(Me.txtKorisnikLozinka)
        Me.Controls.Add(Me.txtKorisnikID)
        Me.Controls.Add(Me.lblLozinka)
        Me.Controls.Add(Me.lblId)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmVlez"
        Me.RootElement.ApplyShapeToControl = True
        Me.RootElement.MaxSize = New System.Drawing.Size(0, 0)
        Me.ShowIcon = False
        Me.Text = "Влез во програм"
        Me.ThemeName = "Windows8"
        CType(Me.btnIzlez, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnVlez, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents cbPamtiKorisnik As CheckBox
    Friend WithEvents txtKorisnikLozinka As TextBox
    Friend WithEvents txtKorisnikID As TextBox
    Friend WithEvents lblLozinka As Label
    Friend WithEvents lblId As Label
    Friend WithEvents btnIzlez As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnVlez As Telerik.WinControls.UI.RadButton
End Class
