<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKlienti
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKlienti))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cmbBaraj = New System.Windows.Forms.ComboBox()
        Me.txtBaraj = New System.Windows.Forms.TextBox()
        Me.btnPromeni = New Telerik.WinControls.UI.RadButton()
        Me.btnIzlezi = New Telerik.WinControls.UI.RadButton()
        Me.btnNov = New Telerik.WinControls.UI.RadButton()
        Me.btnBrisi = New Telerik.WinControls.UI.RadButton()
        Me.btnBaraj = New Telerik.WinControls.UI.RadButton()
        Me.btnPrikazi = New Telerik.WinControls.UI.RadButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmbPregled1 = New System.Windows.Forms.ComboBox()
        Me.cmbPregled = New System.Windows.Forms.ComboBox()
        Me.cmbStatus = New System.Windows.Forms.ComboBox()
        Me.cmbPodredi = New System.Windows.Forms.ComboBox()
        Me.rbDESC = New System.Windows.Forms.RadioButton()
        Me.rbASC = New System.Windows.Forms.RadioButton()
        Me.bnGrid = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.bnGridPositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.DataPregled = New Microsoft.VisualBasic.PowerPacks.DataRepeater()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.txtStatus = New System.Windows.Forms.Label()
        Me.txtData = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.txtAccManager = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtKontaktTel = New System.Windows.Forms.Label()
        Me.txtEmail = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtTel1 = New System.Windows.Forms.Label()
        Me.txtKontaktLice = New System.Windows.Forms.Label()
        Me.txtPostBroj = New System.Windows.Forms.Label()
        Me.txtDrzava = New System.Windows.Forms.Label()
        Me.txtMesto = New System.Windows.Forms.Label()
        Me.txtAdresa = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtImePrezime = New System.Windows.Forms.Label()
        Me.txtDosie = New System.Windows.Forms.Label()
        Me.txtKluc = New System.Windows.Forms.Label()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.btnPromeni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnIzlezi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnNov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnBrisi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnBaraj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnPrikazi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.bnGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bnGrid.SuspendLayout()
        Me.DataPregled.ItemTemplate.SuspendLayout()
        Me.DataPregled.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnPromeni)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnIzlezi)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnNov)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnBrisi)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnBaraj)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btnPrikazi)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.bnGrid)
        Me.SplitContainer1.Panel2.Controls.Add(Me.DataPregled)
        Me.SplitContainer1.Size = New System.Drawing.Size(992, 423)
        Me.SplitContainer1.SplitterDistance = 74
        Me.SplitContainer1.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cmbBaraj)
        Me.GroupBox2.Controls.Add(Me.txtBaraj)
        Me.GroupBox2.Location = New System.Drawing.Point(477, 1)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(149, 65)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        '
        'cmbBaraj
        '
        Me.cmbBaraj.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBaraj.FormattingEnabled = True
        Me.cmbBaraj.Location = New System.Drawing.Point(6, 15)
        Me.cmbBaraj.Name = "cmbBaraj"
        Me.cmbBaraj.Size = New System.Drawing.Size(137, 21)
        Me.cmbBaraj.TabIndex = 1
        '
        'txtBaraj
        '
        Me.txtBaraj.Location = New System.Drawing.Point(6, 39)
        Me.txtBaraj.Name = "txtBaraj"
        Me.txtBaraj.Size = New System.Drawing.Size(137, 20)
        Me.txtBaraj.TabIndex = 0
        '
        'btnPromeni
        '
        Me.btnPromeni.Image = My.Resources.Resources.Promeni_Plavo_32
        Me.btnPromeni.ImageAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.btnPromeni.Location = New System.Drawing.Point(754, 6)
        Me.btnPromeni.Name = "btnPromeni"
        Me.btnPromeni.Size = New System.Drawing.Size(60, 60)
        Me.btnPromeni.TabIndex = 9
        Me.btnPromeni.Text = "Промени"
        Me.btnPromeni.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnPromeni.ThemeName = "Windows8"
        '
        'btnIzlezi
        '
        Me.btnIzlezi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnIzlezi.Image = My.Resources.Resources.Cancel_Crveno_32
        Me.btnIzlezi.ImageAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.btnIzlezi.Location = New System.Drawing.Point(923, 6)
        Me.btnIzlezi.Name = "btnIzlezi"
        Me.btnIzlezi.Size = New System.Drawing.Size(60, 60)
        Me.btnIzlezi.TabIndex = 10
        Me.btnIzlezi.Text = "Излези"
        Me.btnIzlezi.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnIzlezi.ThemeName = "Windows8"
        '
        'btnNov
        '
        Me.btnNov.Image = My.Resources.Resources.Add_Property_32
        Me.btnNov.ImageAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.btnNov.Location = New System.Drawing.Point(693, 6)
        Me.btnNov.Name = "btnNov"
        Me.btnNov.Size = New System.Drawing.Size(60, 60)
        Me.btnNov.TabIndex = 7
        Me.btnNov.Text = "Нов"
        Me.btnNov.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnNov.ThemeName = "Windows8"
        '
        'btnBrisi
        '
        Me.btnBrisi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBrisi.Enabled = False
        Me.btnBrisi.Image = My.Resources.Resources.Trash_32
        Me.btnBrisi.ImageAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.btnBrisi.Location = New System.Drawing.Point(862, 6)
        Me.btnBrisi.Name = "btnBrisi"
        Me.btnBrisi.Size = New System.Drawing.Size(60, 60)
        Me.btnBrisi.TabIndex = 11
        Me.btnBrisi.Text = "Бриши"
        Me.btnBrisi.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnBrisi.ThemeName = "Windows8"
        '
        'btnBaraj
        '
        Me.btnBaraj.Image = My.Resources.Resources.Search_Property_32
        Me.btnBaraj.ImageAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.btnBaraj.Location = New System.Drawing.Point(632, 6)
        Me.btnBaraj.Name = "btnBaraj"
        Me.btnBaraj.Size = New System.Drawing.Size(60, 60)
        Me.btnBaraj.TabIndex = 8
        Me.btnBaraj.Text = "Барај"
        Me.btnBaraj.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnBaraj.ThemeName = "Windows8"
        '
        'btnPrikazi
        '
        Me.btnPrikazi.Image = My.Resources.Resources.Circled_Down_2_32
        Me.btnPrikazi.ImageAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.btnPrikazi.Location = New System.Drawing.Point(339, 6)
        Me.btnPrikazi.Name = "btnPrikazi"
        Me.btnPrikazi.Size = New System.Drawing.Size(132, 60)
        Me.btnPrikazi.TabIndex = 3
        Me.btnPrikazi.Text = "Прикажи"
        Me.btnPrikazi.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnPrikazi.ThemeName = "Windows8"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmbPregled1)
        Me.GroupBox1.Controls.Add(Me.cmbPregled)
        Me.GroupBox1.Controls.Add(Me.cmbStatus)
        Me.GroupBox1.Controls.Add(Me.cmbPodredi)
        Me.GroupBox1.Controls.Add(Me.rbDESC)
        Me.GroupBox1.Controls.Add(Me.rbASC)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(330, 65)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'cmbPregled1
        '
        Me.cmbPregled1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPregled1.FormattingEnabled = True
        Me.cmbPregled1.Location = New System.Drawing.Point(6, 38)
        Me.cmbPregled1.Name = "cmbPregled1"
        Me.cmbPregled1.Size = New System.Drawing.Size(106, 21)
        Me.cmbPregled1.TabIndex = 10
        '
        'cmbPregled
        '
        Me.cmbPregled.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPregled.FormattingEnabled = True
        Me.cmbPregled.Location = New System.Drawing.Point(6, 15)
        Me.cmbPregled.Name = "cmbPregled"
        Me.cmbPregled.Size = New System.Drawing.Size(183, 21)
        Me.cmbPregled.TabIndex = 9
        '
        'cmbStatus
        '
        Me.cmbStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStatus.FormattingEnabled = True
        Me.cmbStatus.Location = New System.Drawing.Point(118, 38)
        Me.cmbStatus.Name = "cmbStatus"
        Me.cmbStatus.Size = New System.Drawing.Size(71, 21)
        Me.cmbStatus.TabIndex = 5
        '
        'cmbPodredi
        '
        Me.cmbPodredi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPodredi.FormattingEnabled = True
        Me.cmbPodredi.Location = New System.Drawing.Point(195, 15)
        Me.cmbPodredi.Name = "cmbPodredi"
        Me.cmbPodredi.Size = New System.Drawing.Size(129, 21)
        Me.cmbPodredi.TabIndex = 6
        '
        'rbDESC
        '
        Me.rbDESC.AutoSize = True
        Me.rbDESC.Location = New System.Drawing.Point(269, 42)
        Me.rbDESC.Name = "rbDESC"
        Me.rbDESC.Size = New System.Drawing.Size(55, 17)
        Me.rbDESC.TabIndex = 8
        Me.rbDESC.Text = "Ш->А"
        Me.rbDESC.UseVisualStyleBackColor = True
        '
        'rbASC
        '
        Me.rbASC.AutoSize = True
        Me.rbASC.Location = New System.Drawing.Point(208, 43)
        Me.rbASC.Name = "rbASC"
        Me.rbASC.Size = New System.Drawing.Size(55, 17)
        Me.rbASC.TabIndex = 7
        Me.rbASC.Text = "А->Ш"
        Me.rbASC.UseVisualStyleBackColor = True
        '
        'bnGrid
        '
        Me.bnGrid.AddNewItem = Nothing
        Me.bnGrid.CountItem = Me.BindingNavigatorCountItem
        Me.bnGrid.DeleteItem = Nothing
        Me.bnGrid.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.bnGrid.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.bnGridPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2})
        Me.bnGrid.Location = New System.Drawing.Point(0, 320)
        Me.bnGrid.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.bnGrid.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.bnGrid.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.bnGrid.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.bnGrid.Name = "bnGrid"
        Me.bnGrid.PositionItem = Me.bnGridPositionItem
        Me.bnGrid.Size = New System.Drawing.Size(992, 25)
        Me.bnGrid.TabIndex = 26
        Me.bnGrid.Text = "BindingNavigator1"
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(35, 22)
        Me.BindingNavigatorCountItem.Text = "of {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "Total number of items"
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem.Text = "Move first"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousItem.Text = "Move previous"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'bnGridPositionItem
        '
        Me.bnGridPositionItem.AccessibleName = "Position"
        Me.bnGridPositionItem.AutoSize = False
        Me.bnGridPositionItem.Name = "bnGridPositionItem"
        Me.bnGridPositionItem.Size = New System.Drawing.Size(50, 23)
        Me.bnGridPositionItem.Text = "0"
        Me.bnGridPositionItem.ToolTipText = "Current position"
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem.Text = "Move next"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastItem.Text = "Move last"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'DataPregled
        '
        Me.DataPregled.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'DataPregled.ItemTemplate
        '
        Me.DataPregled.ItemTemplate.Controls.Add(Me.GroupBox5)
        Me.DataPregled.ItemTemplate.Controls.Add(Me.txtData)
        Me.DataPregled.ItemTemplate.Controls.Add(Me.Label5)
        Me.DataPregled.ItemTemplate.Controls.Add(Me.GroupBox4)
        Me.DataPregled.ItemTemplate.Controls.Add(Me.Label7)
        Me.DataPregled.ItemTemplate.Controls.Add(Me.txtKontaktTel)
        Me.DataPregled.ItemTemplate.Controls.Add(Me.txtEmail)
        Me.DataPregled.ItemTemplate.Controls.Add(Me.Label10)
        Me.DataPregled.ItemTemplate.Controls.Add(Me.Label9)
        Me.DataPregled.ItemTemplate.Controls.Add(Me.txtTel1)
        Me.DataPregled.ItemTemplate.Controls.Add(Me.txtKontaktLice)
        Me.DataPregled.ItemTemplate.Controls.Add(Me.txtPostBroj)
        Me.DataPregled.ItemTemplate.Controls.Add(Me.txtDrzava)
        Me.DataPregled.ItemTemplate.Controls.Add(Me.txtMesto)
        Me.DataPregled.ItemTemplate.Controls.Add(Me.txtAdresa)
        Me.DataPregled.ItemTemplate.Controls.Add(Me.GroupBox3)
        Me.DataPregled.ItemTemplate.Controls.Add(Me.Label6)
        Me.DataPregled.ItemTemplate.Controls.Add(Me.Label4)
        Me.DataPregled.ItemTemplate.Controls.Add(Me.Label3)
        Me.DataPregled.ItemTemplate.Controls.Add(Me.Label2)
        Me.DataPregled.ItemTemplate.Controls.Add(Me.Label1)
        Me.DataPregled.ItemTemplate.Controls.Add(Me.txtImePrezime)
        Me.DataPregled.ItemTemplate.Controls.Add(Me.txtDosie)
        Me.DataPregled.ItemTemplate.Controls.Add(Me.txtKluc)
        Me.DataPregled.ItemTemplate.Size = New System.Drawing.Size(984, 127)
        Me.DataPregled.Location = New System.Drawing.Point(0, 0)
        Me.DataPregled.Name = "DataPregled"
        Me.DataPregled.Size = New System.Drawing.Size(992, 345)
        Me.DataPregled.TabIndex = 0
        Me.DataPregled.Text = "DataRepeater1"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.txtStatus)
        Me.GroupBox5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(762, 74)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(202, 41)
        Me.GroupBox5.TabIndex = 23
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "статус"
        '
        'txtStatus
        '
        Me.txtStatus.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStatus.Location = New System.Drawing.Point(6, 15)
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.Size = New System.Drawing.Size(188, 22)
        Me.txtStatus.TabIndex = 22
        Me.txtStatus.Text = "lblKontaktLice"
        Me.txtStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtData
        '
        Me.txtData.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtData.Location = New System.Drawing.Point(95, 92)
        Me.txtData.Name = "txtData"
        Me.txtData.Size = New System.Drawing.Size(106, 22)
        Me.txtData.TabIndex = 23
        Me.txtData.Text = "Label1"
        Me.txtData.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(26, 92)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(63, 22)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "Дaтa внес"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtAccManager)
        Me.GroupBox4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(7, 48)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(202, 41)
        Me.GroupBox4.TabIndex = 11
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Acc. manager"
        '
        'txtAccManager
        '
        Me.txtAccManager.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccManager.Location = New System.Drawing.Point(6, 15)
        Me.txtAccManager.Name = "txtAccManager"
        Me.txtAccManager.Size = New System.Drawing.Size(188, 22)
        Me.txtAccManager.TabIndex = 22
        Me.txtAccManager.Text = "lblKontaktLice"
        Me.txtAccManager.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(519, 93)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(47, 22)
        Me.Label7.TabIndex = 21
        Me.Label7.Text = "тел."
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtKontaktTel
        '
        Me.txtKontaktTel.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKontaktTel.Location = New System.Drawing.Point(572, 93)
        Me.txtKontaktTel.Name = "txtKontaktTel"
        Me.txtKontaktTel.Size = New System.Drawing.Size(178, 22)
        Me.txtKontaktTel.TabIndex = 20
        Me.txtKontaktTel.Text = "Label1"
        Me.txtKontaktTel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEmail
        '
        Me.txtEmail.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.Location = New System.Drawing.Point(572, 71)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(178, 22)
        Me.txtEmail.TabIndex = 19
        Me.txtEmail.Text = "Label1"
        Me.txtEmail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(500, 71)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(66, 22)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "e-mail"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(215, 71)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(95, 22)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "тел."
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTel1
        '
        Me.txtTel1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTel1.Location = New System.Drawing.Point(316, 71)
        Me.txtTel1.Name = "txtTel1"
        Me.txtTel1.Size = New System.Drawing.Size(178, 22)
        Me.txtTel1.TabIndex = 16
        Me.txtTel1.Text = "Label1"
        Me.txtTel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtKontaktLice
        '
        Me.txtKontaktLice.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKontaktLice.Location = New System.Drawing.Point(316, 93)
        Me.txtKontaktLice.Name = "txtKontaktLice"
        Me.txtKontaktLice.Size = New System.Drawing.Size(178, 22)
        Me.txtKontaktLice.TabIndex = 15
        Me.txtKontaktLice.Text = "lblKontaktLice"
        Me.txtKontaktLice.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPostBroj
        '
        Me.txtPostBroj.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPostBroj.Location = New System.Drawing.Point(316, 45)
        Me.txtPostBroj.Name = "txtPostBroj"
        Me.txtPostBroj.Size = New System.Drawing.Size(53, 22)
        Me.txtPostBroj.TabIndex = 14
        Me.txtPostBroj.Text = "Label1"
        Me.txtPostBroj.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDrzava
        '
        Me.txtDrzava.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDrzava.Location = New System.Drawing.Point(572, 45)
        Me.txtDrzava.Name = "txtDrzava"
        Me.txtDrzava.Size = New System.Drawing.Size(164, 22)
        Me.txtDrzava.TabIndex = 13
        Me.txtDrzava.Text = "Label1"
        Me.txtDrzava.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMesto
        '
        Me.txtMesto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMesto.Location = New System.Drawing.Point(375, 45)
        Me.txtMesto.Name = "txtMesto"
        Me.txtMesto.Size = New System.Drawing.Size(191, 22)
        Me.txtMesto.TabIndex = 12
        Me.txtMesto.Text = "Label1"
        Me.txtMesto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAdresa
        '
        Me.txtAdresa.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAdresa.Location = New System.Drawing.Point(316, 23)
        Me.txtAdresa.Name = "txtAdresa"
        Me.txtAdresa.Size = New System.Drawing.Size(522, 22)
        Me.txtAdresa.TabIndex = 11
        Me.txtAdresa.Text = "Label1"
        Me.txtAdresa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox3
        '
        Me.GroupBox3.Location = New System.Drawing.Point(7, 114)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(956, 10)
        Me.GroupBox3.TabIndex = 10
        Me.GroupBox3.TabStop = False
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(215, 93)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(95, 22)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Контакт лице"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(212, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(98, 22)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Адреса"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(212, 1)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(101, 22)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Име на клиент"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 22)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Архивски бр."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 22)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Реден број"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtImePrezime
        '
        Me.txtImePrezime.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImePrezime.Location = New System.Drawing.Point(319, 1)
        Me.txtImePrezime.Name = "txtImePrezime"
        Me.txtImePrezime.Size = New System.Drawing.Size(519, 22)
        Me.txtImePrezime.TabIndex = 2
        Me.txtImePrezime.Text = "Label1"
        Me.txtImePrezime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDosie
        '
        Me.txtDosie.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDosie.Location = New System.Drawing.Point(95, 23)
        Me.txtDosie.Name = "txtDosie"
        Me.txtDosie.Size = New System.Drawing.Size(106, 22)
        Me.txtDosie.TabIndex = 1
        Me.txtDosie.Text = "Label1"
        Me.txtDosie.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtKluc
        '
        Me.txtKluc.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKluc.Location = New System.Drawing.Point(95, 1)
        Me.txtKluc.Name = "txtKluc"
        Me.txtKluc.Size = New System.Drawing.Size(106, 22)
        Me.txtKluc.TabIndex = 0
        Me.txtKluc.Text = "Label1"
        Me.txtKluc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmKlienti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(992, 423)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frmKlienti"
        Me.RootElement.ApplyShapeToControl = True
        Me.ShowIcon = False
        Me.Text = "Клиенти"
        Me.ThemeName = "Windows8"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.btnPromeni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnIzlezi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnNov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnBrisi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnBaraj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnPrikazi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.bnGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bnGrid.ResumeLayout(False)
        Me.bnGrid.PerformLayout()
        Me.DataPregled.ItemTemplate.ResumeLayout(False)
        Me.DataPregled.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents cmbPregled As ComboBox
    Friend WithEvents cmbStatus As ComboBox
    Friend WithEvents cmbPodredi As ComboBox
    Friend WithEvents rbDESC As RadioButton
    Friend WithEvents rbASC As RadioButton
    Friend WithEvents btnPrikazi As Telerik.WinControls.UI.RadButton
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents cmbBaraj As ComboBox
    Friend WithEvents txtBaraj As TextBox
    Friend WithEvents btnPromeni As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnIzlezi As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnNov As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnBrisi As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnBaraj As Telerik.WinControls.UI.RadButton
    Friend WithEvents DataPregled As Microsoft.VisualBasic.PowerPacks.DataRepeater
    Friend WithEvents bnGrid As BindingNavigator
    Friend WithEvents BindingNavigatorCountItem As ToolStripLabel
    Friend WithEvents BindingNavigatorMoveFirstItem As ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As ToolStripSeparator
    Friend WithEvents bnGridPositionItem As ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As ToolStripSeparator
    Friend WithEvents txtImePrezime As Label
    Friend WithEvents txtDosie As Label
    Friend WithEvents txtKluc As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents cmbPregled1 As ComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents txtDrzava As Label
    Friend WithEvents txtMesto As Label
    Friend WithEvents txtAdresa As Label
    Friend WithEvents txtPostBroj As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents txtKontaktTel As Label
    Friend WithEvents txtEmail As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents txtTel1 As Label
    Friend WithEvents txtKontaktLice As Label
    Friend WithEvents txtAccManager As Label
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents txtData As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents txtStatus As Label
End Class
