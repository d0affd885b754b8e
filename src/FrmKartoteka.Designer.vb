<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmKartoteka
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim TableViewDefinition1 As Telerik.WinControls.UI.TableViewDefinition = New Telerik.WinControls.UI.TableViewDefinition()
        Dim TableViewDefinition2 As Telerik.WinControls.UI.TableViewDefinition = New Telerik.WinControls.UI.TableViewDefinition()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmKartoteka))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.txtEmailLice = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.btnWeb = New System.Windows.Forms.Button()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtFax = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtLiceTel = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtKontaktLice = New System.Windows.Forms.TextBox()
        Me.txtDirektor = New System.Windows.Forms.TextBox()
        Me.txtWeb = New System.Windows.Forms.TextBox()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.txtTelefon1 = New System.Windows.Forms.TextBox()
        Me.txtTelefon = New System.Windows.Forms.TextBox()
        Me.txtPostBroj = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtDrzava = New System.Windows.Forms.TextBox()
        Me.cmbMesto = New Telerik.WinControls.UI.RadMultiColumnComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtAdresa = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.cmbTip = New System.Windows.Forms.ComboBox()
        Me.cmbAccManager = New Telerik.WinControls.UI.RadMultiColumnComboBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtPrezime = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbFaza = New System.Windows.Forms.ComboBox()
        Me.txtImeKlient = New System.Windows.Forms.TextBox()
        Me.txtKluc = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.RadButton4 = New Telerik.WinControls.UI.RadButton()
        Me.RadButton3 = New Telerik.WinControls.UI.RadButton()
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.txtArchNo = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.txtFolder = New System.Windows.Forms.TextBox()
        Me.txtLatinSurname = New System.Windows.Forms.TextBox()
        Me.txtLatinName = New System.Windows.Forms.TextBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.txtDataOperator = New System.Windows.Forms.DateTimePicker()
        Me.cmbOperator = New System.Windows.Forms.ComboBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.txtRegBroj = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.cmbBanka2 = New System.Windows.Forms.ComboBox()
        Me.cmbBanka1 = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtZiro2 = New System.Windows.Forms.TextBox()
        Me.txtZiro1 = New System.Windows.Forms.TextBox()
        Me.txtEDB = New System.Windows.Forms.TextBox()
        Me.txtNaziv = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.DateTimePicker5 = New System.Windows.Forms.DateTimePicker()
        Me.RadButton13 = New Telerik.WinControls.UI.RadButton()
        Me.RadButton16 = New Telerik.WinControls.UI.RadButton()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.RadButton7 = New Telerik.WinControls.UI.RadButton()
        Me.ComboBox8 = New System.Windows.Forms.ComboBox()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.ComboBox9 = New System.Windows.Forms.ComboBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.RadButton8 = New Telerik.WinControls.UI.RadButton()
        Me.RadButton9 = New Telerik.WinControls.UI.RadButton()
        Me.RadButton10 = New Telerik.WinControls.UI.RadButton()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.DateTimePicker3 = New System.Windows.Forms.DateTimePicker()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.ComboBox7 = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.RadButton6 = New Telerik.WinControls.UI.RadButton()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.RadButton5 = New Telerik.WinControls.UI.RadButton()
        Me.RadButton2 = New Telerik.WinControls.UI.RadButton()
        Me.RadButton1 = New Telerik.WinControls.UI.RadButton()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.txtDataDogovor = New System.Windows.Forms.DateTimePicker()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.RadButton17 = New Telerik.WinControls.UI.RadButton()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.RadButton11 = New Telerik.WinControls.UI.RadButton()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.RadButton15 = New Telerik.WinControls.UI.RadButton()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.cmbStatus = New System.Windows.Forms.ComboBox()
        Me.cbPasiven = New System.Windows.Forms.CheckBox()
        Me.txtdataVnes = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnBaraj = New Telerik.WinControls.UI.RadButton()
        Me.btnPromeni = New Telerik.WinControls.UI.RadButton()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.cmbMesto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMesto.EditorControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMesto.EditorControl.MasterTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.cmbAccManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbAccManager.EditorControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbAccManager.EditorControl.MasterTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me.RadButton4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadButton3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        CType(Me.RadButton13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadButton16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        CType(Me.RadButton7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadButton8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadButton9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadButton10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.RadButton6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadButton5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadButton2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadButton1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        CType(Me.RadButton17, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox12.SuspendLayout()
        CType(Me.RadButton11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadButton15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnBaraj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnPromeni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'SplitContainer1
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        'SplitContainer1.Panel1
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
        'SplitContainer1.Panel2
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnBaraj)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnPromeni)
        Me.SplitContainer1.Size = New System.Drawing.Size(822, 623)
        Me.SplitContainer1.SplitterDistance = 750
        Me.SplitContainer1.TabIndex = 0
        Me.SplitContainer1.TabStop = False
        'SplitContainer2
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer2.IsSplitterFixed = True
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        'SplitContainer2.Panel1
        Me.SplitContainer2.Panel1.Controls.Add(Me.GroupBox4)
        Me.SplitContainer2.Panel1.Controls.Add(Me.GroupBox2)
        Me.SplitContainer2.Panel1.Controls.Add(Me.GroupBox1)
        'SplitContainer2.Panel2
        Me.SplitContainer2.Panel2.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer2.Size = New System.Drawing.Size(750, 623)
        Me.SplitContainer2.SplitterDistance = 267
        Me.SplitContainer2.TabIndex = 0
        'GroupBox4
        Me.GroupBox4.Controls.Add(Me.PictureBox1)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 2)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(88, 81)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        'PictureBox1
        Me.PictureBox1.Image = My.Resources.Resources.Business_Contact_64
        Me.PictureBox1.Location = New System.Drawing.Point(12, 11)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        'GroupBox2
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.Label56)
        Me.GroupBox2.Controls.Add(Me.txtEmailLice)
        Me.GroupBox2.Controls.Add(Me.Label55)
        Me.GroupBox2.Controls.Add(Me.btnWeb)
        Me.GroupBox2.Controls.Add(Me.Label31)
        Me.GroupBox2.Controls.Add(Me.Label28)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.txtFax)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.txtLiceTel)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.txtKontaktLice)
        Me.GroupBox2.Controls.Add(Me.txtDirektor)
        Me.GroupBox2.Controls.Add(Me.txtWeb)
        Me.GroupBox2.Controls.Add(Me.txtEmail)
        Me.GroupBox2.Controls.Add(Me.txtTelefon1)
        Me.GroupBox2.Controls.Add(Me.txtTelefon)
        Me.GroupBox2.Controls.Add(Me.txtPostBroj)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.txtDrzava)
        Me.GroupBox2.Controls.Add(Me.cmbMesto)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.txtAdresa)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 106)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(731, 157)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Адреса"
        'Label56
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(482, 131)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(34, 13)
        Me.Label56.TabIndex = 32
        Me.Label56.Text = "Email"
        'txtEmailLice
        Me.txtEmailLice.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmailLice.Location = New System.Drawing.Point(522, 128)
        Me.txtEmailLice.Name = "txtEmailLice"
        Me.txtEmailLice.Size = New System.Drawing.Size(202, 22)
        Me.txtEmailLice.TabIndex = 10
        'Label55
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(564, 105)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(34, 13)
        Me.Label55.TabIndex = 30
        Me.Label55.Text = "Моб."
        'btnWeb
        Me.btnWeb.Location = New System.Drawing.Point(485, 77)
        Me.btnWeb.Name = "btnWeb"
        Me.btnWeb.Size = New System.Drawing.Size(22, 22)
        Me.btnWeb.TabIndex = 29
        Me.btnWeb.TabStop = False
        Me.btnWeb.UseVisualStyleBackColor = True
        'Label31
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(27, 105)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(34, 13)
        Me.Label31.TabIndex = 28
        Me.Label31.Text = "Факс."
        'Label28
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(520, 82)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(78, 13)
        Me.Label28.TabIndex = 27
        Me.Label28.Text = "Контакт лице"
        'Label24
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(538, 58)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(60, 13)
        Me.Label24.TabIndex = 26
        Me.Label24.Text = "Директор"
        'Label23
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(674, 11)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(55, 13)
        Me.Label23.TabIndex = 25
        Me.Label23.Text = "Пост. бр."
        'txtFax
        Me.txtFax.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFax.Location = New System.Drawing.Point(67, 102)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(125, 22)
        Me.txtFax.TabIndex = 4
        'Label22
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(25, 82)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(36, 13)
        Me.Label22.TabIndex = 23
        Me.Label22.Text = "Тел. 2"
        'Label18
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(34, 58)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(27, 13)
        Me.Label18.TabIndex = 22
        Me.Label18.Text = "Тел."
        'txtLiceTel
        Me.txtLiceTel.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLiceTel.Location = New System.Drawing.Point(604, 100)
        Me.txtLiceTel.Name = "txtLiceTel"
        Me.txtLiceTel.Size = New System.Drawing.Size(120, 22)
        Me.txtLiceTel.TabIndex = 9
        'Label17
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(213, 81)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(60, 13)
        Me.Label17.TabIndex = 20
        Me.Label17.Text = "Web page"
        'Label16
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(239, 58)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(34, 13)
        Me.Label16.TabIndex = 19
        Me.Label16.Text = "Email"
        'txtKontaktLice
        Me.txtKontaktLice.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKontaktLice.Location = New System.Drawing.Point(604, 77)
        Me.txtKontaktLice.Name = "txtKontaktLice"
        Me.txtKontaktLice.Size = New System.Drawing.Size(120, 22)
        Me.txtKontaktLice.TabIndex = 8
        'txtDirektor
        Me.txtDirektor.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDirektor.Location = New System.Drawing.Point(604, 54)
        Me.txtDirektor.Name = "txtDirektor"
        Me.txtDirektor.Size = New System.Drawing.Size(120, 22)
        Me.txtDirektor.TabIndex = 7
        'txtWeb
        Me.txtWeb.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWeb.Location = New System.Drawing.Point(279, 77)
        Me.txtWeb.Name = "txtWeb"
        Me.txtWeb.Size = New System.Drawing.Size(203, 22)
        Me.txtWeb.TabIndex = 6
        'txtEmail
        Me.txtEmail.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.Location = New System.Drawing.Point(279, 54)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(228, 22)
        Me.txtEmail.TabIndex = 5
        'txtTelefon1
        Me.txtTelefon1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefon1.Location = New System.Drawing.Point(67, 78)
        Me.txtTelefon1.Name = "txtTelefon1"
        Me.txtTelefon1.Size = New System.Drawing.Size(125, 22)
        Me.txtTelefon1.TabIndex = 3
        'txtTelefon
        Me.txtTelefon.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefon.Location = New System.Drawing.Point(67, 55)
        Me.txtTelefon.Name = "txtTelefon"
        Me.txtTelefon.Size = New System.Drawing.Size(125, 22)
        Me.txtTelefon.TabIndex = 2
        'txtPostBroj
        Me.txtPostBroj.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPostBroj.Location = New System.Drawing.Point(671, 27)
        Me.txtPostBroj.Name = "txtPostBroj"
        Me.txtPostBroj.ReadOnly = True
        Me.txtPostBroj.Size = New System.Drawing.Size(53, 22)
        Me.txtPostBroj.TabIndex = 12
        Me.txtPostBroj.TabStop = False
        'Label9
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(616, 12)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(49, 13)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "Држава"
        'Label7
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(310, 12)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 13)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Место"
        'txtDrzava
        Me.txtDrzava.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDrzava.Location = New System.Drawing.Point(514, 27)
        Me.txtDrzava.Name = "txtDrzava"
        Me.txtDrzava.ReadOnly = True
        Me.txtDrzava.Size = New System.Drawing.Size(151, 22)
        Me.txtDrzava.TabIndex = 8
        Me.txtDrzava.TabStop = False
        'cmbMesto
        Me.cmbMesto.AutoSize = True
        Me.cmbMesto.EditorControl.BackColor = System.Drawing.SystemColors.Window
        Me.cmbMesto.EditorControl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMesto.EditorControl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbMesto.EditorControl.Location = New System.Drawing.Point(0, 0)
        Me.cmbMesto.EditorControl.MasterTemplate.AllowAddNewRow = False
        Me.cmbMesto.EditorControl.MasterTemplate.AllowCellContextMenu = False
        Me.cmbMesto.EditorControl.MasterTemplate.AllowColumnChooser = False
        Me.cmbMesto.EditorControl.MasterTemplate.EnableGrouping = False
        Me.cmbMesto.EditorControl.MasterTemplate.ShowFilteringRow = False
        Me.cmbMesto.EditorControl.MasterTemplate.ViewDefinition = TableViewDefinition1
        Me.cmbMesto.EditorControl.Name = "NestedRadGridView"
        Me.cmbMesto.EditorControl.ReadOnly = True
        Me.cmbMesto.EditorControl.ShowGroupPanel = False
        Me.cmbMesto.EditorControl.Size = New System.Drawing.Size(240, 150)
        Me.cmbMesto.EditorControl.TabIndex = 0
        Me.cmbMesto.Location = New System.Drawing.Point(308, 29)
        Me.cmbMesto.Name = "cmbMesto"
        Me.cmbMesto.Size = New System.Drawing.Size(199, 19)
        Me.cmbMesto.TabIndex = 1
        Me.cmbMesto.TabStop = False
        Me.cmbMesto.ThemeName = "Windows8"
        'Label5
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(9, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(76, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Улица и број"
        'txtAdresa
        Me.txtAdresa.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAdresa.Location = New System.Drawing.Point(12, 27)
        Me.txtAdresa.Name = "txtAdresa"
        Me.txtAdresa.Size = New System.Drawing.Size(290, 22)
        Me.txtAdresa.TabIndex = 0
        'GroupBox1
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.cmbTip)
        Me.GroupBox1.Controls.Add(Me.cmbAccManager)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.txtPrezime)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.cmbFaza)
        Me.GroupBox1.Controls.Add(Me.txtImeKlient)
        Me.GroupBox1.Controls.Add(Me.txtKluc)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(108, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(631, 100)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        'Label25
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(214, 75)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(27, 17)
        Me.Label25.TabIndex = 19
        Me.Label25.Text = "тип"
        'cmbTip
        Me.cmbTip.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTip.FormattingEnabled = True
        Me.cmbTip.Location = New System.Drawing.Point(247, 73)
        Me.cmbTip.Name = "cmbTip"
        Me.cmbTip.Size = New System.Drawing.Size(103, 21)
        Me.cmbTip.TabIndex = 4
        'cmbAccManager
        Me.cmbAccManager.AutoSize = True
        Me.cmbAccManager.EditorControl.BackColor = System.Drawing.SystemColors.Window
        Me.cmbAccManager.EditorControl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAccManager.EditorControl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbAccManager.EditorControl.Location = New System.Drawing.Point(0, 0)
        Me.cmbAccManager.EditorControl.MasterTemplate.AllowAddNewRow = False
        Me.cmbAccManager.EditorControl.MasterTemplate.AllowCellContextMenu = False
        Me.cmbAccManager.EditorControl.MasterTemplate.AllowColumnChooser = False
        Me.cmbAccManager.EditorControl.MasterTemplate.EnableGrouping = False
        Me.cmbAccManager.EditorControl.MasterTemplate.ShowFilteringRow = False
        Me.cmbAccManager.EditorControl.MasterTemplate.ViewDefinition = TableViewDefinition2
        Me.cmbAccManager.EditorControl.Name = "NestedRadGridView"
        Me.cmbAccManager.EditorControl.ReadOnly = True
        Me.cmbAccManager.EditorControl.ShowGroupPanel = False
        Me.cmbAccManager.EditorControl.Size = New System.Drawing.Size(240, 150)
        Me.cmbAccManager.EditorControl.TabIndex = 0
        Me.cmbAccManager.Location = New System.Drawing.Point(473, 75)
        Me.cmbAccManager.Name = "cmbAccManager"
        Me.cmbAccManager.Size = New System.Drawing.Size(152, 19)
        Me.cmbAccManager.TabIndex = 5
        Me.cmbAccManager.TabStop = False
        Me.cmbAccManager.ThemeName = "Windows8"
        'Label26
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(356, 75)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(111, 17)
        Me.Label26.TabIndex = 16
        Me.Label26.Text = "Account Manager"
        'txtPrezime
        Me.txtPrezime.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrezime.Location = New System.Drawing.Point(208, 49)
        Me.txtPrezime.Name = "txtPrezime"
        Me.txtPrezime.Size = New System.Drawing.Size(417, 22)
        Me.txtPrezime.TabIndex = 2
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 60)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(81, 34)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "моментална" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " фаза"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(210, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(95, 17)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Име на клиент"
        'cmbFaza
        Me.cmbFaza.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFaza.FormattingEnabled = True
        Me.cmbFaza.Location = New System.Drawing.Point(89, 73)
        Me.cmbFaza.Name = "cmbFaza"
        Me.cmbFaza.Size = New System.Drawing.Size(112, 21)
        Me.cmbFaza.TabIndex = 3
        'txtImeKlient
        Me.txtImeKlient.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImeKlient.Location = New System.Drawing.Point(208, 25)
        Me.txtImeKlient.Name = "txtImeKlient"
        Me.txtImeKlient.Size = New System.Drawing.Size(417, 23)
        Me.txtImeKlient.TabIndex = 1
        'txtKluc
        Me.txtKluc.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKluc.Location = New System.Drawing.Point(89, 26)
        Me.txtKluc.Name = "txtKluc"
        Me.txtKluc.Size = New System.Drawing.Size(112, 27)
        Me.txtKluc.TabIndex = 0
        Me.txtKluc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(72, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(129, 17)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "ID реден број во PC"
        'SplitContainer3
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer3.IsSplitterFixed = True
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        'SplitContainer3.Panel1
        Me.SplitContainer3.Panel1.Controls.Add(Me.RadButton4)
        Me.SplitContainer3.Panel1.Controls.Add(Me.RadButton3)
        'SplitContainer3.Panel2
        Me.SplitContainer3.Panel2.Controls.Add(Me.SplitContainer4)
        Me.SplitContainer3.Size = New System.Drawing.Size(750, 352)
        Me.SplitContainer3.SplitterDistance = 71
        Me.SplitContainer3.TabIndex = 0
        Me.SplitContainer3.TabStop = False
        'RadButton4
        Me.RadButton4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadButton4.Image = My.Resources.Resources.New_Post_32
        Me.RadButton4.ImageAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.RadButton4.Location = New System.Drawing.Point(6, 285)
        Me.RadButton4.Name = "RadButton4"
        Me.RadButton4.Size = New System.Drawing.Size(61, 60)
        Me.RadButton4.TabIndex = 6
        Me.RadButton4.TabStop = False
        Me.RadButton4.Text = "Email"
        Me.RadButton4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.RadButton4.ThemeName = "Windows8"
        'RadButton3
        Me.RadButton3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadButton3.Image = My.Resources.Resources.Documents_Folder_32
        Me.RadButton3.ImageAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.RadButton3.Location = New System.Drawing.Point(6, 3)
        Me.RadButton3.Name = "RadButton3"
        Me.RadButton3.Size = New System.Drawing.Size(61, 60)
        Me.RadButton3.TabIndex = 5
        Me.RadButton3.TabStop = False
        Me.RadButton3.Text = "Folder "
        Me.RadButton3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.RadButton3.ThemeName = "Windows8"
        'SplitContainer4
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer4.IsSplitterFixed = True
        Me.SplitContainer4.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer4.Name = "SplitContainer4"
        Me.SplitContainer4.Orientation = System.Windows.Forms.Orientation.Horizontal
        'SplitContainer4.Panel1
        Me.SplitContainer4.Panel1.Controls.Add(Me.TabControl1)
        'SplitContainer4.Panel2
        Me.SplitContainer4.Panel2.Controls.Add(Me.Label57)
        Me.SplitContainer4.Panel2.Controls.Add(Me.Label58)
        Me.SplitContainer4.Panel2.Controls.Add(Me.Label54)
        Me.SplitContainer4.Panel2.Controls.Add(Me.cmbStatus)
        Me.SplitContainer4.Panel2.Controls.Add(Me.cbPasiven)
        Me.SplitContainer4.Panel2.Controls.Add(Me.txtdataVnes)
        Me.SplitContainer4.Panel2.Controls.Add(Me.Label3)
        Me.SplitContainer4.Size = New System.Drawing.Size(675, 352)
        Me.SplitContainer4.SplitterDistance = 310
        Me.SplitContainer4.TabIndex = 0
        'TabControl1
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.ImageList = Me.ImageList1
        Me.TabControl1.Location = New System.Drawing.Point(3, 3)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(665, 304)
        Me.TabControl1.TabIndex = 0
        'TabPage1
        Me.TabPage1.Controls.Add(Me.GroupBox14)
        Me.TabPage1.Controls.Add(Me.GroupBox9)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.ImageIndex = 0
        Me.TabPage1.Location = New System.Drawing.Point(4, 23)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(657, 277)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Lead"
        'GroupBox14
        Me.GroupBox14.Controls.Add(Me.Label64)
        Me.GroupBox14.Controls.Add(Me.txtArchNo)
        Me.GroupBox14.Controls.Add(Me.Label51)
        Me.GroupBox14.Controls.Add(Me.Label50)
        Me.GroupBox14.Controls.Add(Me.txtFolder)
        Me.GroupBox14.Controls.Add(Me.txtLatinSurname)
        Me.GroupBox14.Controls.Add(Me.txtLatinName)
        Me.GroupBox14.Location = New System.Drawing.Point(6, 157)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(645, 115)
        Me.GroupBox14.TabIndex = 2
        Me.GroupBox14.TabStop = False
        'Label64
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(47, 60)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(59, 17)
        Me.Label64.TabIndex = 21
        Me.Label64.Text = "Arch No."
        'txtArchNo
        Me.txtArchNo.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtArchNo.Location = New System.Drawing.Point(109, 60)
        Me.txtArchNo.Name = "txtArchNo"
        Me.txtArchNo.Size = New System.Drawing.Size(113, 22)
        Me.txtArchNo.TabIndex = 20
        Me.txtArchNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label51
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(61, 84)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(43, 17)
        Me.Label51.TabIndex = 19
        Me.Label51.Text = "folder"
        'Label50
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(47, 15)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(57, 17)
        Me.Label50.TabIndex = 18
        Me.Label50.Text = "Ime latin"
        'txtFolder
        Me.txtFolder.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFolder.Location = New System.Drawing.Point(109, 84)
        Me.txtFolder.Name = "txtFolder"
        Me.txtFolder.ReadOnly = True
        Me.txtFolder.Size = New System.Drawing.Size(530, 22)
        Me.txtFolder.TabIndex = 17
        Me.txtFolder.TabStop = False
        'txtLatinSurname
        Me.txtLatinSurname.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLatinSurname.Location = New System.Drawing.Point(109, 36)
        Me.txtLatinSurname.Name = "txtLatinSurname"
        Me.txtLatinSurname.Size = New System.Drawing.Size(452, 22)
        Me.txtLatinSurname.TabIndex = 1
        'txtLatinName
        Me.txtLatinName.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLatinName.Location = New System.Drawing.Point(109, 12)
        Me.txtLatinName.Name = "txtLatinName"
        Me.txtLatinName.Size = New System.Drawing.Size(452, 23)
        Me.txtLatinName.TabIndex = 0
        'GroupBox9
        Me.GroupBox9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox9.Controls.Add(Me.Label45)
        Me.GroupBox9.Controls.Add(Me.Label44)
        Me.GroupBox9.Controls.Add(Me.txtDataOperator)
        Me.GroupBox9.Controls.Add(Me.cmbOperator)
        Me.GroupBox9.Location = New System.Drawing.Point(6, 117)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(645, 37)
        Me.GroupBox9.TabIndex = 1
        Me.GroupBox9.TabStop = False
        'Label45
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(385, 8)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(68, 26)
        Me.Label45.TabIndex = 27
        Me.Label45.Text = "Со валиден" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "договор до"
        'Label44
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(42, 16)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(61, 13)
        Me.Label44.TabIndex = 26
        Me.Label44.Text = "Оператор"
        'txtDataOperator
        Me.txtDataOperator.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtDataOperator.Location = New System.Drawing.Point(459, 12)
        Me.txtDataOperator.Name = "txtDataOperator"
        Me.txtDataOperator.Size = New System.Drawing.Size(77, 22)
        Me.txtDataOperator.TabIndex = 1
        'cmbOperator
        Me.cmbOperator.FormattingEnabled = True
        Me.cmbOperator.Location = New System.Drawing.Point(109, 13)
        Me.cmbOperator.Name = "cmbOperator"
        Me.cmbOperator.Size = New System.Drawing.Size(205, 21)
        Me.cmbOperator.TabIndex = 0
        'GroupBox3
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.Label49)
        Me.GroupBox3.Controls.Add(Me.Label48)
        Me.GroupBox3.Controls.Add(Me.Label43)
        Me.GroupBox3.Controls.Add(Me.txtRegBroj)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.cmbBanka2)
        Me.GroupBox3.Controls.Add(Me.cmbBanka1)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.txtZiro2)
        Me.GroupBox3.Controls.Add(Me.txtZiro1)
        Me.GroupBox3.Controls.Add(Me.txtEDB)
        Me.GroupBox3.Controls.Add(Me.txtNaziv)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(645, 116)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Дополнително инфо"
        'Label49
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(-1, 94)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(104, 13)
        Me.Label49.TabIndex = 27
        Me.Label49.Text = "транс-ска/жиро  2"
        'Label48
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(278, 94)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(47, 13)
        Me.Label48.TabIndex = 26
        Me.Label48.Text = "Банка 2"
        'Label43
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(287, 71)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(38, 13)
        Me.Label43.TabIndex = 25
        Me.Label43.Text = "Банка"
        'txtRegBroj
        Me.txtRegBroj.Location = New System.Drawing.Point(331, 43)
        Me.txtRegBroj.Name = "txtRegBroj"
        Me.txtRegBroj.Size = New System.Drawing.Size(162, 22)
        Me.txtRegBroj.TabIndex = 2
        'Label21
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(272, 46)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(53, 13)
        Me.Label21.TabIndex = 23
        Me.Label21.Text = "Рег. Број"
        'Label20
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(-1, 68)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(104, 13)
        Me.Label20.TabIndex = 22
        Me.Label20.Text = "транс-ска/жиро 1 "
        'cmbBanka2
        Me.cmbBanka2.FormattingEnabled = True
        Me.cmbBanka2.Location = New System.Drawing.Point(331, 91)
        Me.cmbBanka2.Name = "cmbBanka2"
        Me.cmbBanka2.Size = New System.Drawing.Size(205, 21)
        Me.cmbBanka2.TabIndex = 6
        'cmbBanka1
        Me.cmbBanka1.FormattingEnabled = True
        Me.cmbBanka1.Location = New System.Drawing.Point(331, 68)
        Me.cmbBanka1.Name = "cmbBanka1"
        Me.cmbBanka1.Size = New System.Drawing.Size(205, 21)
        Me.cmbBanka1.TabIndex = 5
        'Label15
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(42, 46)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(61, 13)
        Me.Label15.TabIndex = 13
        Me.Label15.Text = "ЕДБ /ЕМБГ"
        'Label6
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label6.Location = New System.Drawing.Point(17, 13)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(86, 26)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Целосен назив" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " на клиент"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'txtZiro2
        Me.txtZiro2.Location = New System.Drawing.Point(109, 90)
        Me.txtZiro2.Name = "txtZiro2"
        Me.txtZiro2.Size = New System.Drawing.Size(162, 22)
        Me.txtZiro2.TabIndex = 4
        'txtZiro1
        Me.txtZiro1.Location = New System.Drawing.Point(109, 67)
        Me.txtZiro1.Name = "txtZiro1"
        Me.txtZiro1.Size = New System.Drawing.Size(162, 22)
        Me.txtZiro1.TabIndex = 3
        'txtEDB
        Me.txtEDB.Location = New System.Drawing.Point(109, 43)
        Me.txtEDB.Name = "txtEDB"
        Me.txtEDB.Size = New System.Drawing.Size(162, 22)
        Me.txtEDB.TabIndex = 1
        'txtNaziv
        Me.txtNaziv.Location = New System.Drawing.Point(109, 17)
        Me.txtNaziv.Name = "txtNaziv"
        Me.txtNaziv.Size = New System.Drawing.Size(486, 22)
        Me.txtNaziv.TabIndex = 0
        'TabPage2
        Me.TabPage2.Controls.Add(Me.GroupBox11)
        Me.TabPage2.Controls.Add(Me.GroupBox10)
        Me.TabPage2.ImageIndex = 1
        Me.TabPage2.Location = New System.Drawing.Point(4, 23)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(657, 277)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Prospect"
        'GroupBox11
        Me.GroupBox11.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox11.Location = New System.Drawing.Point(6, 168)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(619, 97)
        Me.GroupBox11.TabIndex = 6
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Преглед на состаноци"
        'GroupBox10
        Me.GroupBox10.Controls.Add(Me.CheckBox3)
        Me.GroupBox10.Controls.Add(Me.Label47)
        Me.GroupBox10.Controls.Add(Me.TextBox23)
        Me.GroupBox10.Controls.Add(Me.CheckBox2)
        Me.GroupBox10.Controls.Add(Me.TextBox21)
        Me.GroupBox10.Controls.Add(Me.Label46)
        Me.GroupBox10.Controls.Add(Me.DateTimePicker5)
        Me.GroupBox10.Controls.Add(Me.RadButton13)
        Me.GroupBox10.Controls.Add(Me.RadButton16)
        Me.GroupBox10.Controls.Add(Me.Label53)
        Me.GroupBox10.Controls.Add(Me.DateTimePicker2)
        Me.GroupBox10.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(617, 156)
        Me.GroupBox10.TabIndex = 5
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Состаноци"
        'CheckBox3
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(177, 136)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(218, 17)
        Me.CheckBox3.TabIndex = 18
        Me.CheckBox3.Text = "потребен е дополнителен состанок"
        Me.CheckBox3.UseVisualStyleBackColor = True
        'Label47
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(261, 16)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(55, 13)
        Me.Label47.TabIndex = 17
        Me.Label47.Text = "локација"
        'TextBox23
        Me.TextBox23.Location = New System.Drawing.Point(230, 32)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(256, 20)
        Me.TextBox23.TabIndex = 16
        Me.TextBox23.Text = "во нивните простории"
        'CheckBox2
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(7, 136)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(167, 17)
        Me.CheckBox2.TabIndex = 15
        Me.CheckBox2.Text = "јави интерес за соработка"
        Me.CheckBox2.UseVisualStyleBackColor = True
        'TextBox21
        Me.TextBox21.Location = New System.Drawing.Point(4, 58)
        Me.TextBox21.Multiline = True
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(483, 72)
        Me.TextBox21.TabIndex = 14
        'Label46
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(178, 14)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(40, 13)
        Me.Label46.TabIndex = 13
        Me.Label46.Text = "време"
        'DateTimePicker5
        Me.DateTimePicker5.CalendarFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker5.CustomFormat = "HH:mm"
        Me.DateTimePicker5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker5.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker5.Location = New System.Drawing.Point(175, 30)
        Me.DateTimePicker5.Name = "DateTimePicker5"
        Me.DateTimePicker5.ShowUpDown = True
        Me.DateTimePicker5.Size = New System.Drawing.Size(49, 22)
        Me.DateTimePicker5.TabIndex = 12
        Me.DateTimePicker5.Value = New Date(2015, 11, 5, 14, 0, 0, 0)
        'RadButton13
        Me.RadButton13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadButton13.Image = My.Resources.Resources.Trash_32
        Me.RadButton13.ImageAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.RadButton13.Location = New System.Drawing.Point(557, 12)
        Me.RadButton13.Name = "RadButton13"
        Me.RadButton13.Size = New System.Drawing.Size(58, 134)
        Me.RadButton13.TabIndex = 6
        Me.RadButton13.Text = "Бриши" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Состанок" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadButton13.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.RadButton13.TextWrap = True
        Me.RadButton13.ThemeName = "Windows8"
        'RadButton16
        Me.RadButton16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadButton16.Image = My.Resources.Resources.Add_File_32
        Me.RadButton16.ImageAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.RadButton16.Location = New System.Drawing.Point(493, 12)
        Me.RadButton16.Name = "RadButton16"
        Me.RadButton16.Size = New System.Drawing.Size(58, 134)
        Me.RadButton16.TabIndex = 5
        Me.RadButton16.Text = " Нов" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Состанок"
        Me.RadButton16.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.RadButton16.TextWrap = True
        Me.RadButton16.ThemeName = "Windows8"
        'Label53
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(11, 14)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(30, 13)
        Me.Label53.TabIndex = 11
        Me.Label53.Text = "дата"
        'DateTimePicker2
        Me.DateTimePicker2.CalendarFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker2.CustomFormat = "dd-MM-yyyy"
        Me.DateTimePicker2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker2.Location = New System.Drawing.Point(5, 30)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(164, 22)
        Me.DateTimePicker2.TabIndex = 8
        Me.DateTimePicker2.Value = New Date(2015, 11, 2, 14, 13, 0, 0)
        'TabPage3
        Me.TabPage3.Controls.Add(Me.GroupBox8)
        Me.TabPage3.Controls.Add(Me.GroupBox7)
        Me.TabPage3.ImageIndex = 2
        Me.TabPage3.Location = New System.Drawing.Point(4, 23)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(657, 277)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Candidate"
        'GroupBox8
        Me.GroupBox8.Controls.Add(Me.TextBox8)
        Me.GroupBox8.Controls.Add(Me.Label12)
        Me.GroupBox8.Controls.Add(Me.ComboBox6)
        Me.GroupBox8.Controls.Add(Me.Label14)
        Me.GroupBox8.Controls.Add(Me.TextBox17)
        Me.GroupBox8.Controls.Add(Me.Label30)
        Me.GroupBox8.Controls.Add(Me.Label36)
        Me.GroupBox8.Controls.Add(Me.Label37)
        Me.GroupBox8.Controls.Add(Me.RadButton7)
        Me.GroupBox8.Controls.Add(Me.ComboBox8)
        Me.GroupBox8.Controls.Add(Me.TextBox18)
        Me.GroupBox8.Controls.Add(Me.TextBox19)
        Me.GroupBox8.Controls.Add(Me.TextBox20)
        Me.GroupBox8.Controls.Add(Me.Label38)
        Me.GroupBox8.Controls.Add(Me.ComboBox9)
        Me.GroupBox8.Controls.Add(Me.Label39)
        Me.GroupBox8.Controls.Add(Me.RadButton8)
        Me.GroupBox8.Controls.Add(Me.RadButton9)
        Me.GroupBox8.Controls.Add(Me.RadButton10)
        Me.GroupBox8.Controls.Add(Me.Label41)
        Me.GroupBox8.Controls.Add(Me.Label42)
        Me.GroupBox8.Controls.Add(Me.DateTimePicker3)
        Me.GroupBox8.Controls.Add(Me.TextBox22)
        Me.GroupBox8.Location = New System.Drawing.Point(5, 3)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(645, 156)
        Me.GroupBox8.TabIndex = 4
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Актуелна понуда"
        'TextBox8
        Me.TextBox8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox8.Location = New System.Drawing.Point(317, 124)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(86, 22)
        Me.TextBox8.TabIndex = 32
        Me.TextBox8.Text = "61.400,00"
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label12
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(192, 129)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(73, 13)
        Me.Label12.TabIndex = 31
        Me.Label12.Text = "тарифа ДДВ"
        'ComboBox6
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Items.AddRange(New Object() {"18"})
        Me.ComboBox6.Location = New System.Drawing.Point(270, 125)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(41, 21)
        Me.ComboBox6.TabIndex = 30
        Me.ComboBox6.Text = "18"
        'Label14
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(8, 83)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(97, 13)
        Me.Label14.TabIndex = 20
        Me.Label14.Text = "број на лиценци"
        'TextBox17
        Me.TextBox17.Location = New System.Drawing.Point(111, 79)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(39, 20)
        Me.TextBox17.TabIndex = 21
        Me.TextBox17.Text = "10"
        Me.TextBox17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label30
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(371, 83)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(30, 13)
        Me.Label30.TabIndex = 29
        Me.Label30.Text = "курс"
        'Label36
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(274, 83)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(30, 13)
        Me.Label36.TabIndex = 28
        Me.Label36.Text = "курс"
        'Label37
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(214, 83)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(41, 13)
        Me.Label37.TabIndex = 27
        Me.Label37.Text = "валута"
        'RadButton7
        Me.RadButton7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadButton7.Image = My.Resources.Resources.Trash_32
        Me.RadButton7.ImageAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.RadButton7.Location = New System.Drawing.Point(582, 12)
        Me.RadButton7.Name = "RadButton7"
        Me.RadButton7.Size = New System.Drawing.Size(58, 134)
        Me.RadButton7.TabIndex = 6
        Me.RadButton7.Text = "Бриши"
        Me.RadButton7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.RadButton7.TextWrap = True
        Me.RadButton7.ThemeName = "Windows8"
        'ComboBox8
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Location = New System.Drawing.Point(214, 99)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(51, 21)
        Me.ComboBox8.TabIndex = 26
        Me.ComboBox8.Text = "EUR"
        'TextBox18
        Me.TextBox18.Location = New System.Drawing.Point(270, 99)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(41, 20)
        Me.TextBox18.TabIndex = 25
        Me.TextBox18.Text = "61,40"
        Me.TextBox18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBox19
        Me.TextBox19.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox19.Location = New System.Drawing.Point(317, 99)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(86, 22)
        Me.TextBox19.TabIndex = 24
        Me.TextBox19.Text = "61.400,00"
        Me.TextBox19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBox20
        Me.TextBox20.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox20.Location = New System.Drawing.Point(111, 100)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(74, 22)
        Me.TextBox20.TabIndex = 23
        Me.TextBox20.Text = "1.000,00"
        Me.TextBox20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label38
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(49, 103)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(56, 13)
        Me.Label38.TabIndex = 22
        Me.Label38.Text = "вредност" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        'ComboBox9
        Me.ComboBox9.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox9.FormattingEnabled = True
        Me.ComboBox9.Location = New System.Drawing.Point(111, 56)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(292, 21)
        Me.ComboBox9.TabIndex = 19
        Me.ComboBox9.Text = "Основен договор"
        'Label39
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(15, 60)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(90, 13)
        Me.Label39.TabIndex = 18
        Me.Label39.Text = "Тип на договор"
        'RadButton8
        Me.RadButton8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadButton8.Image = My.Resources.Resources.Send_File_32
        Me.RadButton8.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadButton8.Location = New System.Drawing.Point(470, 81)
        Me.RadButton8.Name = "RadButton8"
        Me.RadButton8.Size = New System.Drawing.Size(111, 65)
        Me.RadButton8.TabIndex = 7
        Me.RadButton8.Text = "Email"
        Me.RadButton8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.RadButton8.TextWrap = True
        Me.RadButton8.ThemeName = "Windows8"
        'RadButton9
        Me.RadButton9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadButton9.Image = My.Resources.Resources.Print_32
        Me.RadButton9.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadButton9.Location = New System.Drawing.Point(470, 12)
        Me.RadButton9.Name = "RadButton9"
        Me.RadButton9.Size = New System.Drawing.Size(111, 65)
        Me.RadButton9.TabIndex = 6
        Me.RadButton9.Text = "Печати"
        Me.RadButton9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.RadButton9.TextWrap = True
        Me.RadButton9.ThemeName = "Windows8"
        'RadButton10
        Me.RadButton10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadButton10.Image = My.Resources.Resources.Add_File_32
        Me.RadButton10.ImageAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.RadButton10.Location = New System.Drawing.Point(409, 12)
        Me.RadButton10.Name = "RadButton10"
        Me.RadButton10.Size = New System.Drawing.Size(58, 134)
        Me.RadButton10.TabIndex = 5
        Me.RadButton10.Text = " Новa" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Понуда" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadButton10.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.RadButton10.TextWrap = True
        Me.RadButton10.ThemeName = "Windows8"
        'Label41
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(119, 14)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(70, 13)
        Me.Label41.TabIndex = 11
        Me.Label41.Text = "Договор од"
        'Label42
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(26, 14)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(73, 13)
        Me.Label42.TabIndex = 10
        Me.Label42.Text = "Понуда број"
        'DateTimePicker3
        Me.DateTimePicker3.CalendarFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker3.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker3.Location = New System.Drawing.Point(111, 30)
        Me.DateTimePicker3.Name = "DateTimePicker3"
        Me.DateTimePicker3.Size = New System.Drawing.Size(77, 22)
        Me.DateTimePicker3.TabIndex = 8
        Me.DateTimePicker3.Value = New Date(2015, 11, 4, 13, 52, 0, 0)
        'TextBox22
        Me.TextBox22.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox22.Location = New System.Drawing.Point(6, 30)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(101, 23)
        Me.TextBox22.TabIndex = 7
        Me.TextBox22.Text = "00001/15"
        'GroupBox7
        Me.GroupBox7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox7.Location = New System.Drawing.Point(3, 163)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(648, 97)
        Me.GroupBox7.TabIndex = 3
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Преглед на понуди"
        'TabPage4
        Me.TabPage4.Controls.Add(Me.GroupBox6)
        Me.TabPage4.Controls.Add(Me.GroupBox5)
        Me.TabPage4.ImageIndex = 3
        Me.TabPage4.Location = New System.Drawing.Point(4, 23)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(657, 277)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Client"
        'GroupBox6
        Me.GroupBox6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox6.Location = New System.Drawing.Point(5, 168)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(645, 102)
        Me.GroupBox6.TabIndex = 1
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Преглед на претходни договори"
        'GroupBox5
        Me.GroupBox5.Controls.Add(Me.Label40)
        Me.GroupBox5.Controls.Add(Me.TextBox16)
        Me.GroupBox5.Controls.Add(Me.Label35)
        Me.GroupBox5.Controls.Add(Me.ComboBox7)
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.TextBox9)
        Me.GroupBox5.Controls.Add(Me.Label34)
        Me.GroupBox5.Controls.Add(Me.Label33)
        Me.GroupBox5.Controls.Add(Me.Label32)
        Me.GroupBox5.Controls.Add(Me.RadButton6)
        Me.GroupBox5.Controls.Add(Me.ComboBox5)
        Me.GroupBox5.Controls.Add(Me.TextBox15)
        Me.GroupBox5.Controls.Add(Me.TextBox14)
        Me.GroupBox5.Controls.Add(Me.TextBox13)
        Me.GroupBox5.Controls.Add(Me.Label29)
        Me.GroupBox5.Controls.Add(Me.ComboBox1)
        Me.GroupBox5.Controls.Add(Me.Label19)
        Me.GroupBox5.Controls.Add(Me.TextBox2)
        Me.GroupBox5.Controls.Add(Me.RadButton5)
        Me.GroupBox5.Controls.Add(Me.RadButton2)
        Me.GroupBox5.Controls.Add(Me.RadButton1)
        Me.GroupBox5.Controls.Add(Me.Label11)
        Me.GroupBox5.Controls.Add(Me.Label10)
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Controls.Add(Me.DateTimePicker1)
        Me.GroupBox5.Controls.Add(Me.txtDataDogovor)
        Me.GroupBox5.Controls.Add(Me.TextBox10)
        Me.GroupBox5.Location = New System.Drawing.Point(5, 3)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(645, 156)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Постоечки Договор"
        'Label40
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(192, 6)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(46, 26)
        Me.Label40.TabIndex = 33
        Me.Label40.Text = "рок" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "месеци"
        'TextBox16
        Me.TextBox16.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox16.Location = New System.Drawing.Point(317, 124)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(86, 22)
        Me.TextBox16.TabIndex = 32
        Me.TextBox16.Text = "61.400,00"
        Me.TextBox16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label35
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(192, 129)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(73, 13)
        Me.Label35.TabIndex = 31
        Me.Label35.Text = "тарифа ДДВ"
        'ComboBox7
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Items.AddRange(New Object() {"18"})
        Me.ComboBox7.Location = New System.Drawing.Point(270, 125)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(41, 21)
        Me.ComboBox7.TabIndex = 30
        Me.ComboBox7.Text = "18"
        'Label13
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(8, 83)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(97, 13)
        Me.Label13.TabIndex = 20
        Me.Label13.Text = "број на лиценци"
        'TextBox9
        Me.TextBox9.Location = New System.Drawing.Point(111, 79)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(39, 20)
        Me.TextBox9.TabIndex = 21
        Me.TextBox9.Text = "10"
        Me.TextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label34
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(371, 83)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(30, 13)
        Me.Label34.TabIndex = 29
        Me.Label34.Text = "курс"
        'Label33
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(274, 83)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(30, 13)
        Me.Label33.TabIndex = 28
        Me.Label33.Text = "курс"
        'Label32
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(214, 83)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(41, 13)
        Me.Label32.TabIndex = 27
        Me.Label32.Text = "валута"
        'RadButton6
        Me.RadButton6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadButton6.Image = My.Resources.Resources.Trash_32
        Me.RadButton6.ImageAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.RadButton6.Location = New System.Drawing.Point(582, 12)
        Me.RadButton6.Name = "RadButton6"
        Me.RadButton6.Size = New System.Drawing.Size(58, 134)
        Me.RadButton6.TabIndex = 6
        Me.RadButton6.Text = "Бриши"
        Me.RadButton6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.RadButton6.TextWrap = True
        Me.RadButton6.ThemeName = "Windows8"
        'ComboBox5
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Location = New System.Drawing.Point(214, 99)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(51, 21)
        Me.ComboBox5.TabIndex = 26
        Me.ComboBox5.Text = "EUR"
        'TextBox15
        Me.TextBox15.Location = New System.Drawing.Point(270, 99)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(41, 20)
        Me.TextBox15.TabIndex = 25
        Me.TextBox15.Text = "61,4"
        Me.TextBox15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBox14
        Me.TextBox14.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox14.Location = New System.Drawing.Point(317, 99)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(86, 22)
        Me.TextBox14.TabIndex = 24
        Me.TextBox14.Text = "61.400,00"
        Me.TextBox14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'TextBox13
        Me.TextBox13.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox13.Location = New System.Drawing.Point(111, 100)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(74, 22)
        Me.TextBox13.TabIndex = 23
        Me.TextBox13.Text = "1.000,00"
        Me.TextBox13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Label29
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(49, 103)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(56, 13)
        Me.Label29.TabIndex = 22
        Me.Label29.Text = "вредност" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        'ComboBox1
        Me.ComboBox1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(111, 56)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(292, 21)
        Me.ComboBox1.TabIndex = 19
        Me.ComboBox1.Text = "Основен договор"
        'Label19
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(15, 59)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(90, 13)
        Me.Label19.TabIndex = 18
        Me.Label19.Text = "Тип на договор"
        'TextBox2
        Me.TextBox2.Location = New System.Drawing.Point(194, 32)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(39, 20)
        Me.TextBox2.TabIndex = 17
        Me.TextBox2.Text = "24"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'RadButton5
        Me.RadButton5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadButton5.Image = My.Resources.Resources.Send_File_32
        Me.RadButton5.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadButton5.Location = New System.Drawing.Point(470, 81)
        Me.RadButton5.Name = "RadButton5"
        Me.RadButton5.Size = New System.Drawing.Size(111, 65)
        Me.RadButton5.TabIndex = 7
        Me.RadButton5.Text = "Email"
        Me.RadButton5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.RadButton5.TextWrap = True
        Me.RadButton5.ThemeName = "Windows8"
        'RadButton2
        Me.RadButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadButton2.Image = My.Resources.Resources.Print_32
        Me.RadButton2.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadButton2.Location = New System.Drawing.Point(470, 12)
        Me.RadButton2.Name = "RadButton2"
        Me.RadButton2.Size = New System.Drawing.Size(111, 65)
        Me.RadButton2.TabIndex = 6
        Me.RadButton2.Text = "Печати"
        Me.RadButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.RadButton2.TextWrap = True
        Me.RadButton2.ThemeName = "Windows8"
        'RadButton1
        Me.RadButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadButton1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadButton1.Image = My.Resources.Resources.Add_File_32
        Me.RadButton1.ImageAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.RadButton1.Location = New System.Drawing.Point(409, 12)
        Me.RadButton1.Name = "RadButton1"
        Me.RadButton1.Size = New System.Drawing.Size(58, 134)
        Me.RadButton1.TabIndex = 5
        Me.RadButton1.Text = " Нов" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Договор" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.RadButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.RadButton1.TextWrap = True
        Me.RadButton1.ThemeName = "Windows8"
        'Label11
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(244, 14)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(83, 13)
        Me.Label11.TabIndex = 12
        Me.Label11.Text = "со важност до"
        'Label10
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(119, 14)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(70, 13)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "Договор од"
        'Label8
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(26, 14)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(81, 13)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "Договор број"
        'DateTimePicker1
        Me.DateTimePicker1.CalendarFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(239, 30)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(77, 22)
        Me.DateTimePicker1.TabIndex = 9
        Me.DateTimePicker1.Value = New Date(2017, 11, 5, 11, 38, 0, 0)
        'txtDataDogovor
        Me.txtDataDogovor.CalendarFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataDogovor.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataDogovor.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtDataDogovor.Location = New System.Drawing.Point(111, 30)
        Me.txtDataDogovor.Name = "txtDataDogovor"
        Me.txtDataDogovor.Size = New System.Drawing.Size(77, 22)
        Me.txtDataDogovor.TabIndex = 8
        'TextBox10
        Me.TextBox10.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox10.Location = New System.Drawing.Point(6, 30)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(101, 23)
        Me.TextBox10.TabIndex = 7
        Me.TextBox10.Text = "00001/15"
        'TabPage5
        Me.TabPage5.Controls.Add(Me.Label63)
        Me.TabPage5.Controls.Add(Me.TextBox7)
        Me.TabPage5.Controls.Add(Me.TextBox6)
        Me.TabPage5.Controls.Add(Me.Label62)
        Me.TabPage5.Controls.Add(Me.TextBox4)
        Me.TabPage5.Controls.Add(Me.Label60)
        Me.TabPage5.Controls.Add(Me.TextBox3)
        Me.TabPage5.Controls.Add(Me.Label59)
        Me.TabPage5.Controls.Add(Me.RadButton17)
        Me.TabPage5.Controls.Add(Me.GroupBox13)
        Me.TabPage5.Controls.Add(Me.GroupBox12)
        Me.TabPage5.ImageIndex = 4
        Me.TabPage5.Location = New System.Drawing.Point(4, 23)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(657, 277)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "PrePaid"
        'Label63
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(107, 250)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(126, 13)
        Me.Label63.TabIndex = 19
        Me.Label63.Text = "Број на претплатници"
        'TextBox7
        Me.TextBox7.Location = New System.Drawing.Point(239, 247)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.ReadOnly = True
        Me.TextBox7.Size = New System.Drawing.Size(90, 20)
        Me.TextBox7.TabIndex = 18
        'TextBox6
        Me.TextBox6.Location = New System.Drawing.Point(483, 247)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.ReadOnly = True
        Me.TextBox6.Size = New System.Drawing.Size(90, 20)
        Me.TextBox6.TabIndex = 17
        'Label62
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(336, 250)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(141, 13)
        Me.Label62.TabIndex = 16
        Me.Label62.Text = "Вкупно внесени импулси"
        'TextBox4
        Me.TextBox4.Location = New System.Drawing.Point(483, 222)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(90, 20)
        Me.TextBox4.TabIndex = 15
        'Label60
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(336, 225)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(141, 13)
        Me.Label60.TabIndex = 14
        Me.Label60.Text = "Вкупно внесени импулси"
        'TextBox3
        Me.TextBox3.Location = New System.Drawing.Point(239, 222)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(90, 20)
        Me.TextBox3.TabIndex = 13
        'Label59
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(32, 225)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(201, 13)
        Me.Label59.TabIndex = 13
        Me.Label59.Text = "Вкупен број на импулси по договор"
        'RadButton17
        Me.RadButton17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadButton17.Location = New System.Drawing.Point(579, 200)
        Me.RadButton17.Name = "RadButton17"
        Me.RadButton17.Size = New System.Drawing.Size(68, 67)
        Me.RadButton17.TabIndex = 9
        Me.RadButton17.Text = "прати до Billing"
        Me.RadButton17.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.RadButton17.TextWrap = True
        Me.RadButton17.ThemeName = "Windows8"
        'GroupBox13
        Me.GroupBox13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox13.Location = New System.Drawing.Point(3, 76)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(644, 118)
        Me.GroupBox13.TabIndex = 1
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Преглед на внесени импулси"
        'GroupBox12
        Me.GroupBox12.Controls.Add(Me.Label61)
        Me.GroupBox12.Controls.Add(Me.TextBox5)
        Me.GroupBox12.Controls.Add(Me.TextBox1)
        Me.GroupBox12.Controls.Add(Me.RadButton11)
        Me.GroupBox12.Controls.Add(Me.Label52)
        Me.GroupBox12.Controls.Add(Me.RadButton15)
        Me.GroupBox12.Location = New System.Drawing.Point(7, 6)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(640, 64)
        Me.GroupBox12.TabIndex = 0
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Внес на импулси"
        'Label61
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(341, 18)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(94, 13)
        Me.Label61.TabIndex = 14
        Me.Label61.Text = "Број на импулси"
        'TextBox5
        Me.TextBox5.Location = New System.Drawing.Point(344, 35)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(91, 20)
        Me.TextBox5.TabIndex = 13
        'TextBox1
        Me.TextBox1.Location = New System.Drawing.Point(6, 35)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(136, 20)
        Me.TextBox1.TabIndex = 12
        'RadButton11
        Me.RadButton11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadButton11.Location = New System.Drawing.Point(442, 12)
        Me.RadButton11.Name = "RadButton11"
        Me.RadButton11.Size = New System.Drawing.Size(128, 43)
        Me.RadButton11.TabIndex = 9
        Me.RadButton11.Text = "Внеси"
        Me.RadButton11.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.RadButton11.TextWrap = True
        Me.RadButton11.ThemeName = "Windows8"
        'Label52
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(16, 18)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(118, 13)
        Me.Label52.TabIndex = 11
        Me.Label52.Text = "Претплатнички број"
        'RadButton15
        Me.RadButton15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RadButton15.Location = New System.Drawing.Point(576, 12)
        Me.RadButton15.Name = "RadButton15"
        Me.RadButton15.Size = New System.Drawing.Size(58, 43)
        Me.RadButton15.TabIndex = 8
        Me.RadButton15.Text = "Бриши"
        Me.RadButton15.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.RadButton15.TextWrap = True
        Me.RadButton15.ThemeName = "Windows8"
        'ImageList1
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "About-16.png")
        Me.ImageList1.Images.SetKeyName(1, "Meeting-16.png")
        Me.ImageList1.Images.SetKeyName(2, "Survey-16 (1).png")
        Me.ImageList1.Images.SetKeyName(3, "Handshake-24.png")
        Me.ImageList1.Images.SetKeyName(4, "Buy-16.png")
        'Label57
        Me.Label57.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(281, 19)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(72, 13)
        Me.Label57.TabIndex = 6
        Me.Label57.Text = "01-01-2015"
        'Label58
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(265, 6)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(107, 13)
        Me.Label58.TabIndex = 5
        Me.Label58.Text = "дата на обработка"
        'Label54
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(97, 15)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(40, 13)
        Me.Label54.TabIndex = 4
        Me.Label54.Text = "Статус"
        'cmbStatus
        Me.cmbStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStatus.FormattingEnabled = True
        Me.cmbStatus.Items.AddRange(New Object() {"Необработен", "Обработен"})
        Me.cmbStatus.Location = New System.Drawing.Point(144, 10)
        Me.cmbStatus.Name = "cmbStatus"
        Me.cmbStatus.Size = New System.Drawing.Size(115, 21)
        Me.cmbStatus.TabIndex = 3
        'cbPasiven
        Me.cbPasiven.AutoSize = True
        Me.cbPasiven.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPasiven.Location = New System.Drawing.Point(583, 12)
        Me.cbPasiven.Name = "cbPasiven"
        Me.cbPasiven.Size = New System.Drawing.Size(76, 19)
        Me.cbPasiven.TabIndex = 2
        Me.cbPasiven.Text = "Пасивен"
        Me.cbPasiven.UseVisualStyleBackColor = True
        'txtdataVnes
        Me.txtdataVnes.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdataVnes.Location = New System.Drawing.Point(14, 19)
        Me.txtdataVnes.Name = "txtdataVnes"
        Me.txtdataVnes.Size = New System.Drawing.Size(72, 13)
        Me.txtdataVnes.TabIndex = 1
        Me.txtdataVnes.Text = "01-01-2015"
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(73, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "дата на внес"
        'btnBaraj
        Me.btnBaraj.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBaraj.Image = My.Resources.Resources.Cancel_Crveno_32
        Me.btnBaraj.ImageAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.btnBaraj.Location = New System.Drawing.Point(4, 557)
        Me.btnBaraj.Name = "btnBaraj"
        Me.btnBaraj.Size = New System.Drawing.Size(60, 60)
        Me.btnBaraj.TabIndex = 5
        Me.btnBaraj.TabStop = False
        Me.btnBaraj.Text = "Излези"
        Me.btnBaraj.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnBaraj.ThemeName = "Windows8"
        'btnPromeni
        Me.btnPromeni.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPromeni.Image = My.Resources.Resources.Save_Zeleno_32
        Me.btnPromeni.ImageAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.btnPromeni.Location = New System.Drawing.Point(3, 3)
        Me.btnPromeni.Name = "btnPromeni"
        Me.btnPromeni.Size = New System.Drawing.Size(60, 151)
        Me.btnPromeni.TabIndex = 4
        Me.btnPromeni.Text = "Внеси"
        Me.btnPromeni.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnPromeni.ThemeName = "Windows8"
        'FrmKartoteka
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(822, 623)
        Me.Controls.Add(Me.SplitContainer1)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(800, 653)
        Me.Name = "FrmKartoteka"
        Me.RootElement.ApplyShapeToControl = True
        Me.RootElement.MaxSize = New System.Drawing.Size(0, 0)
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Картотека на клиент"
        Me.ThemeName = "Windows8"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.cmbMesto.EditorControl.MasterTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMesto.EditorControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMesto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.cmbAccManager.EditorControl.MasterTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbAccManager.EditorControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbAccManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        CType(Me.RadButton4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadButton3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        Me.SplitContainer4.Panel2.PerformLayout()
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer4.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        CType(Me.RadButton13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadButton16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.RadButton7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadButton8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadButton9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadButton10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.RadButton6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadButton5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadButton2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadButton1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        CType(Me.RadButton17, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        CType(Me.RadButton11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadButton15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnBaraj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnPromeni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtDrzava As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents RadButton4 As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadButton3 As Telerik.WinControls.UI.RadButton
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtDataDogovor As System.Windows.Forms.DateTimePicker
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnBaraj As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnPromeni As Telerik.WinControls.UI.RadButton
End Class
