<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGlavna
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGlavna))
        Me.Windows8Theme1 = New Telerik.WinControls.Themes.Windows8Theme()
        Me.MeniGore = New System.Windows.Forms.MenuStrip()
        Me.MGInfinity = New System.Windows.Forms.ToolStripMenuItem()
        Me.MGKlienti = New System.Windows.Forms.ToolStripMenuItem()
        Me.MGKartoteka = New System.Windows.Forms.ToolStripMenuItem()
        Me.MGKlientiPregled = New System.Windows.Forms.ToolStripMenuItem()
        Me.MGKlientiIstorija = New System.Windows.Forms.ToolStripMenuItem()
        Me.MGNaplata = New System.Windows.Forms.ToolStripMenuItem()
        Me.MGFakturiranje = New System.Windows.Forms.ToolStripMenuItem()
        Me.MGFakturiranjePregled = New System.Windows.Forms.ToolStripMenuItem()
        Me.MGJavuvanja = New System.Windows.Forms.ToolStripMenuItem()
        Me.MGVnesJavuvanja = New System.Windows.Forms.ToolStripMenuItem()
        Me.MGpregledJavuvanja = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MGInfoProzor = New System.Windows.Forms.ToolStripMenuItem()
        Me.MGSifrarnici = New System.Windows.Forms.ToolStripMenuItem()
        Me.AccountManagersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ОператориToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.MGSifrarniciMesta = New System.Windows.Forms.ToolStripMenuItem()
        Me.MGSifrarniciDrzavi = New System.Windows.Forms.ToolStripMenuItem()
        Me.MGSifrarniciRegioni = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.MGSifrarniciBanki = New System.Windows.Forms.ToolStripMenuItem()
        Me.MGPodesuvanja = New System.Windows.Forms.ToolStripMenuItem()
        Me.MGIzlez = New System.Windows.Forms.ToolStripMenuItem()
        Me.meniDole = New System.Windows.Forms.StatusStrip()
        Me.MDVerzija = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MDKorisnik = New System.Windows.Forms.ToolStripDropDownButton()
        Me.KorisnickiPanelToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PromenaNaKorisnikToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.ZakluciProgramToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripDropDownButton3 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.MDVreme = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Vreme = New System.Windows.Forms.Timer(Me.components)
        Me.Ikonce = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.MeniGore.SuspendLayout()
        Me.meniDole.SuspendLayout()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MeniGore
        '
        Me.MeniGore.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MGInfinity, Me.MGSifrarnici, Me.MGPodesuvanja, Me.MGIzlez})
        Me.MeniGore.Location = New System.Drawing.Point(0, 0)
        Me.MeniGore.Name = "MeniGore"
        Me.MeniGore.Size = New System.Drawing.Size(1080, 24)
        Me.MeniGore.TabIndex = 1
        Me.MeniGore.Text = "WelnoZo "
        '
        'MGInfinity
        '
        Me.MGInfinity.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MGKlienti, Me.MGNaplata, Me.MGJavuvanja, Me.ToolStripSeparator1, Me.MGInfoProzor})
        Me.MGInfinity.Name = "MGInfinity"
        Me.MGInfinity.Size = New System.Drawing.Size(87, 20)
        Me.MGInfinity.Text = "&1. WelnoZo"
        '
        'MGKlienti
        '
        Me.MGKlienti.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MGKartoteka, Me.MGKlientiPregled, Me.MGKlientiIstorija})
        Me.MGKlienti.Name = "MGKlienti"
        Me.MGKlienti.Size = New System.Drawing.Size(170, 22)
        Me.MGKlienti.Text = "1. Клиенти"
        '
        'MGKartoteka
        '
        Me.MGKartoteka.Name = "MGKartoteka"
        Me.MGKartoteka.Size = New System.Drawing.Size(129, 22)
        Me.MGKartoteka.Text = "Картотека"
        '
        'MGKlientiPregled
        '
        Me.MGKlientiPregled.Name = "MGKlientiPregled"
        Me.MGKlientiPregled.Size = New System.Drawing.Size(129, 22)
        Me.MGKlientiPregled.Text = "Прегледи"
        '
        'MGKlientiIstorija
        '
        Me.MGKlientiIstorija.Name = "MGKlientiIstorija"
        Me.MGKlientiIstorija.Size = New System.Drawing.Size(129, 22)
        Me.MGKlientiIstorija.Text = "Историја"
        '
        'MGNaplata
        '
        Me.MGNaplata.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MGFakturiranje, Me.MGFakturiranjePregled})
        Me.MGNaplata.Name = "MGNaplata"
        Me.MGNaplata.Size = New System.Drawing.Size(170, 22)
        Me.MGNaplata.Text = "2. Наплата/Billing"
        '
        'MGFakturiranje
        '
        Me.MGFakturiranje.Name = "MGFakturiranje"
        Me.MGFakturiranje.Size = New System.Drawing.Size(149, 22)
        Me.MGFakturiranje.Text = "Фактурирање"
        '
        'MGFakturiranjePregled
        '
        Me.MGFakturiranjePregled.Name = "MGFakturiranjePregled"
        Me.MGFakturiranjePregled.Size = New System.Drawing.Size(149, 22)
        Me.MGFakturiranjePregled.Text = "Прегледи"
        '
        'MGJavuvanja
        '
        Me.MGJavuvanja.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MGVnesJavuvanja, Me.MGpregledJavuvanja})
        Me.MGJavuvanja.Name = "MGJavuvanja"
        Me.MGJavuvanja.Size = New System.Drawing.Size(170, 22)
        Me.MGJavuvanja.Text = "3.Јавувања"
        '
        'MGVnesJavuvanja
        '
        Me.MGVnesJavuvanja.Name = "MGVnesJavuvanja"
        Me.MGVnesJavuvanja.Size = New System.Drawing.Size(168, 22)
        Me.MGVnesJavuvanja.Text = "Внес на јавувања"
        '
        'MGpregledJavuvanja
        '
        Me.MGpregledJavuvanja.Name = "MGpregledJavuvanja"
        Me.MGpregledJavuvanja.Size = New System.Drawing.Size(168, 22)
        Me.MGpregledJavuvanja.Text = "Прегледи"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(167, 6)
        '
        'MGInfoProzor
        '
        Me.MGInfoProzor.Name = "MGInfoProzor"
        Me.MGInfoProzor.Size = New System.Drawing.Size(170, 22)
        Me.MGInfoProzor.Text = "Инфо Прозор"
        '
        'MGSifrarnici
        '
        Me.MGSifrarnici.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AccountManagersToolStripMenuItem, Me.ToolStripSeparator3, Me.ОператориToolStripMenuItem, Me.ToolStripSeparator4, Me.MGSifrarniciMesta, Me.MGSifrarniciDrzavi, Me.MGSifrarniciRegioni, Me.ToolStripSeparator2, Me.MGSifrarniciBanki})
        Me.MGSifrarnici.Name = "MGSifrarnici"
        Me.MGSifrarnici.Size = New System.Drawing.Size(106, 20)
        Me.MGSifrarnici.Text = "&2. Шифрарници"
        '
        'AccountManagersToolStripMenuItem
        '
        Me.AccountManagersToolStripMenuItem.Name = "AccountManagersToolStripMenuItem"
        Me.AccountManagersToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.AccountManagersToolStripMenuItem.Text = "Account Managers"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(171, 6)
        '
        'ОператориToolStripMenuItem
        '
        Me.ОператориToolStripMenuItem.Name = "ОператориToolStripMenuItem"
        Me.ОператориToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.ОператориToolStripMenuItem.Text = "Тел. Оператори"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(171, 6)
        '
        'MGSifrarniciMesta
        '
        Me.MGSifrarniciMesta.Name = "MGSifrarniciMesta"
        Me.MGSifrarniciMesta.Size = New System.Drawing.Size(174, 22)
        Me.MGSifrarniciMesta.Text = "Места"
        '
        'MGSifrarniciDrzavi
        '
        Me.MGSifrarniciDrzavi.Name = "MGSifrarniciDrzavi"
        Me.MGSifrarniciDrzavi.Size = New System.Drawing.Size(174, 22)
        Me.MGSifrarniciDrzavi.Text = "Држави"
        '
        'MGSifrarniciRegioni
        '
        Me.MGSifrarniciRegioni.Name = "MGSifrarniciRegioni"
        Me.MGSifrarniciRegioni.Size = New System.Drawing.Size(174, 22)
        Me.MGSifrarniciRegioni.Text = "Региони"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(171, 6)
        '
        'MGSifrarniciBanki
        '
        Me.MGSifrarniciBanki.Name = "MGSifrarniciBanki"
        Me.MGSifrarniciBanki.Size = New System.Drawing.Size(174, 22)
        Me.MGSifrarniciBanki.Text = "Банки"
        '
        'MGPodesuvanja
        '
        Me.MGPodesuvanja.Name = "MGPodesuvanja"
        Me.MGPodesuvanja.Size = New System.Drawing.Size(96, 20)
        Me.MGPodesuvanja.Text = "&9.Подесувања"
        '
        'MGIzlez
        '
        Me.MGIzlez.Name = "MGIzlez"
        Me.MGIzlez.Size = New System.Drawing.Size(63, 20)
        Me.MGIzlez.Text = "0. Излез"
        '
        'meniDole
        '
        Me.meniDole.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MDVerzija, Me.ToolStripStatusLabel1, Me.MDKorisnik, Me.ToolStripDropDownButton3, Me.MDVreme})
        Me.meniDole.Location = New System.Drawing.Point(0, 576)
        Me.meniDole.Name = "meniDole"
        Me.meniDole.Size = New System.Drawing.Size(1080, 23)
        Me.meniDole.TabIndex = 3
        '
        'MDVerzija
        '
        Me.MDVerzija.Name = "MDVerzija"
        Me.MDVerzija.Size = New System.Drawing.Size(59, 18)
        Me.MDVerzija.Text = "MDVerzija"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.AutoSize = False
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(868, 18)
        Me.ToolStripStatusLabel1.Spring = True
        '
        'MDKorisnik
        '
        Me.MDKorisnik.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.MDKorisnik.AutoSize = False
        Me.MDKorisnik.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KorisnickiPanelToolStripMenuItem1, Me.PromenaNaKorisnikToolStripMenuItem, Me.ToolStripSeparator16, Me.ZakluciProgramToolStripMenuItem1})
        Me.MDKorisnik.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MDKorisnik.Name = "MDKorisnik"
        Me.MDKorisnik.Size = New System.Drawing.Size(138, 21)
        Me.MDKorisnik.Text = "Корисник"
        '
        'KorisnickiPanelToolStripMenuItem1
        '
        Me.KorisnickiPanelToolStripMenuItem1.Name = "KorisnickiPanelToolStripMenuItem1"
        Me.KorisnickiPanelToolStripMenuItem1.Size = New System.Drawing.Size(197, 22)
        Me.KorisnickiPanelToolStripMenuItem1.Text = "Кориснички панел"
        '
        'PromenaNaKorisnikToolStripMenuItem
        '
        Me.PromenaNaKorisnikToolStripMenuItem.Name = "PromenaNaKorisnikToolStripMenuItem"
        Me.PromenaNaKorisnikToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.PromenaNaKorisnikToolStripMenuItem.Text = "Промена на корисник"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(194, 6)
        '
        'ZakluciProgramToolStripMenuItem1
        '
        Me.ZakluciProgramToolStripMenuItem1.Name = "ZakluciProgramToolStripMenuItem1"
        Me.ZakluciProgramToolStripMenuItem1.Size = New System.Drawing.Size(197, 22)
        Me.ZakluciProgramToolStripMenuItem1.Text = "Заклучи програм"
        '
        'ToolStripDropDownButton3
        '
        Me.ToolStripDropDownButton3.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripDropDownButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton3.Name = "ToolStripDropDownButton3"
        Me.ToolStripDropDownButton3.Size = New System.Drawing.Size(88, 19)
        Me.ToolStripDropDownButton3.Text = "Подесувања"
        '
        'MDVreme
        '
        Me.MDVreme.Name = "MDVreme"
        Me.MDVreme.Size = New System.Drawing.Size(120, 15)
        Me.MDVreme.Text = "ToolStripStatusLabel2"
        Me.MDVreme.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Ikonce
        '
        Me.Ikonce.Icon = CType(resources.GetObject("Ikonce.Icon"), System.Drawing.Icon)
        Me.Ikonce.Text = "NotifyIcon1"
        Me.Ikonce.Visible = True
        '
        'frmGlavna
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1080, 599)
        Me.Controls.Add(Me.meniDole)
        Me.Controls.Add(Me.MeniGore)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "frmGlavna"
        Me.RootElement.ApplyShapeToControl = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "WelnoZo"
        Me.ThemeName = "Windows8"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MeniGore.ResumeLayout(False)
        Me.MeniGore.PerformLayout()
        Me.meniDole.ResumeLayout(False)
        Me.meniDole.PerformLayout()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Windows8Theme1 As Telerik.WinControls.Themes.Windows8Theme
    Friend WithEvents MeniGore As System.Windows.Forms.MenuStrip
    Friend WithEvents MGInfinity As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MGSifrarnici As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MGIzlez As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MGKlienti As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MGKartoteka As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MGKlientiPregled As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MGKlientiIstorija As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MGNaplata As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MGFakturiranje As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MGFakturiranjePregled As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MGJavuvanja As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MGVnesJavuvanja As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MGpregledJavuvanja As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MGInfoProzor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AccountManagersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ОператориToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MGSifrarniciMesta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MGSifrarniciDrzavi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MGSifrarniciBanki As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents meniDole As System.Windows.Forms.StatusStrip
    Friend WithEvents MDVerzija As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MDKorisnik As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents KorisnickiPanelToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PromenaNaKorisnikToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ZakluciProgramToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripDropDownButton3 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents MDVreme As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Vreme As System.Windows.Forms.Timer
    Friend WithEvents Ikonce As System.Windows.Forms.NotifyIcon
    Friend WithEvents MGPodesuvanja As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MGSifrarniciRegioni As System.Windows.Forms.ToolStripMenuItem
End Class
