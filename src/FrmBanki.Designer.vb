<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmBanki
    Inherits Telerik.WinControls.UI.RadForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmBanki))
        Dim TableViewDefinition1 As Telerik.WinControls.UI.TableViewDefinition = New Telerik.WinControls.UI.TableViewDefinition()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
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
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.txtBaraj = New System.Windows.Forms.TextBox()
        Me.gridBaza = New Telerik.WinControls.UI.RadGridView()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtLice = New System.Windows.Forms.TextBox()
        Me.txtDanBroj = New System.Windows.Forms.TextBox()
        Me.txtZiro = New System.Windows.Forms.TextBox()
        Me.txtOpis = New System.Windows.Forms.TextBox()
        Me.txtKluc = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnPecati = New Telerik.WinControls.UI.RadButton()
        Me.btnBrisi = New Telerik.WinControls.UI.RadButton()
        Me.btnPromeni = New Telerik.WinControls.UI.RadButton()
        Me.btnIzlezi = New Telerik.WinControls.UI.RadButton()
        Me.btnNov = New Telerik.WinControls.UI.RadButton()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.bnGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bnGrid.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridBaza, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridBaza.MasterTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnPecati, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnBrisi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnPromeni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnIzlezi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnNov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnPecati)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnBrisi)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnPromeni)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnIzlezi)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnNov)
        Me.SplitContainer1.Size = New System.Drawing.Size(724, 417)
        Me.SplitContainer1.SplitterDistance = 649
        Me.SplitContainer1.TabIndex = 0
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.bnGrid)
        Me.SplitContainer2.Panel1.Controls.Add(Me.PictureBox1)
        Me.SplitContainer2.Panel1.Controls.Add(Me.txtBaraj)
        Me.SplitContainer2.Panel1.Controls.Add(Me.gridBaza)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label3)
        Me.SplitContainer2.Panel2.Controls.Add(Me.txtLice)
        Me.SplitContainer2.Panel2.Controls.Add(Me.txtDanBroj)
        Me.SplitContainer2.Panel2.Controls.Add(Me.txtZiro)
        Me.SplitContainer2.Panel2.Controls.Add(Me.txtOpis)
        Me.SplitContainer2.Panel2.Controls.Add(Me.txtKluc)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label1)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label6)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label5)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Label2)
        Me.SplitContainer2.Size = New System.Drawing.Size(649, 417)
        Me.SplitContainer2.SplitterDistance = 335
        Me.SplitContainer2.TabIndex = 0
        '
        'bnGrid
        '
        Me.bnGrid.AddNewItem = Nothing
        Me.bnGrid.CountItem = Me.BindingNavigatorCountItem
        Me.bnGrid.DeleteItem = Nothing
        Me.bnGrid.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.bnGrid.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.bnGridPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2})
        Me.bnGrid.Location = New System.Drawing.Point(0, 392)
        Me.bnGrid.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.bnGrid.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.bnGrid.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.bnGrid.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.bnGrid.Name = "bnGrid"
        Me.bnGrid.PositionItem = Me.bnGridPositionItem
        Me.bnGrid.Size = New System.Drawing.Size(335, 25)
        Me.bnGrid.TabIndex = 1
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
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Search_32
        Me.PictureBox1.Location = New System.Drawing.Point(7, 6)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 31
        Me.PictureBox1.TabStop = False
        '
        'txtBaraj
        '
        Me.txtBaraj.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBaraj.Location = New System.Drawing.Point(25, 4)
        Me.txtBaraj.Name = "txtBaraj"
        Me.txtBaraj.Size = New System.Drawing.Size(307, 20)
        Me.txtBaraj.TabIndex = 7
        Me.txtBaraj.TabStop = False
        Me.txtBaraj.Text = "барај"
        '
        'gridBaza
        '
        Me.gridBaza.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gridBaza.Location = New System.Drawing.Point(0, 26)
        '
        '
        '
        Me.gridBaza.MasterTemplate.AllowAddNewRow = False
        Me.gridBaza.MasterTemplate.AllowDeleteRow = False
        Me.gridBaza.MasterTemplate.AllowDragToGroup = False
        Me.gridBaza.MasterTemplate.AllowEditRow = False
        Me.gridBaza.MasterTemplate.ShowGroupedColumns = True
        Me.gridBaza.MasterTemplate.ViewDefinition = TableViewDefinition1
        Me.gridBaza.Name = "gridBaza"
        Me.gridBaza.Size = New System.Drawing.Size(332, 363)
        Me.gridBaza.TabIndex = 0
        Me.gridBaza.TabStop = False
        Me.gridBaza.Text = "RadGridView1"
        Me.gridBaza.ThemeName = "Windows8"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(17, 120)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 20)
        Me.Label3.TabIndex = 29
        Me.Label3.Text = "Лице"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLice
        '
        Me.txtLice.Location = New System.Drawing.Point(80, 121)
        Me.txtLice.MaxLength = 50
        Me.txtLice.Name = "txtLice"
        Me.txtLice.Size = New System.Drawing.Size(137, 20)
        Me.txtLice.TabIndex = 4
        '
        'txtDanBroj
        '
        Me.txtDanBroj.Location = New System.Drawing.Point(80, 95)
        Me.txtDanBroj.MaxLength = 50
        Me.txtDanBroj.Name = "txtDanBroj"
        Me.txtDanBroj.Size = New System.Drawing.Size(137, 20)
        Me.txtDanBroj.TabIndex = 3
        '
        'txtZiro
        '
        Me.txtZiro.Location = New System.Drawing.Point(80, 68)
        Me.txtZiro.MaxLength = 50
        Me.txtZiro.Name = "txtZiro"
        Me.txtZiro.Size = New System.Drawing.Size(137, 20)
        Me.txtZiro.TabIndex = 2
        '
        'txtOpis
        '
        Me.txtOpis.Location = New System.Drawing.Point(80, 42)
        Me.txtOpis.MaxLength = 200
        Me.txtOpis.Name = "txtOpis"
        Me.txtOpis.Size = New System.Drawing.Size(216, 20)
        Me.txtOpis.TabIndex = 1
        '
        'txtKluc
        '
        Me.txtKluc.Location = New System.Drawing.Point(80, 17)
        Me.txtKluc.Name = "txtKluc"
        Me.txtKluc.Size = New System.Drawing.Size(57, 20)
        Me.txtKluc.TabIndex = 0
        Me.txtKluc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(17, 88)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 34)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "Даночен број"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(17, 67)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(57, 20)
        Me.Label6.TabIndex = 21
        Me.Label6.Text = "Жиро"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(17, 41)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(57, 20)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "Опис"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(17, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 20)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Шифра"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnPecati
        '
        Me.btnPecati.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPecati.Image = My.Resources.Resources.Print_32
        Me.btnPecati.ImageAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.btnPecati.Location = New System.Drawing.Point(4, 194)
        Me.btnPecati.Name = "btnPecati"
        Me.btnPecati.Size = New System.Drawing.Size(62, 62)
        Me.btnPecati.TabIndex = 9
        Me.btnPecati.TabStop = False
        Me.btnPecati.Text = "Печати"
        Me.btnPecati.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnPecati.ThemeName = "Windows8"
        '
        'btnBrisi
        '
        Me.btnBrisi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBrisi.Image = My.Resources.Resources.Trash_32
        Me.btnBrisi.ImageAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.btnBrisi.Location = New System.Drawing.Point(4, 130)
        Me.btnBrisi.Name = "btnBrisi"
        Me.btnBrisi.Size = New System.Drawing.Size(62, 62)
        Me.btnBrisi.TabIndex = 8
        Me.btnBrisi.TabStop = False
        Me.btnBrisi.Text = "Бриши"
        Me.btnBrisi.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnBrisi.ThemeName = "Windows8"
        '
        'btnPromeni
        '
        Me.btnPromeni.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPromeni.Image = My.Resources.Resources.Promeni_Plavo_32
        Me.btnPromeni.ImageAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.btnPromeni.Location = New System.Drawing.Point(4, 66)
        Me.btnPromeni.Name = "btnPromeni"
        Me.btnPromeni.Size = New System.Drawing.Size(62, 62)
        Me.btnPromeni.TabIndex = 7
        Me.btnPromeni.Text = "Промени"
        Me.btnPromeni.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnPromeni.ThemeName = "Windows8"
        '
        'btnIzlezi
        '
        Me.btnIzlezi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnIzlezi.Image = My.Resources.Resources.Cancel_Crveno_32
        Me.btnIzlezi.ImageAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.btnIzlezi.Location = New System.Drawing.Point(5, 352)
        Me.btnIzlezi.Name = "btnIzlezi"
        Me.btnIzlezi.Size = New System.Drawing.Size(62, 62)
        Me.btnIzlezi.TabIndex = 6
        Me.btnIzlezi.TabStop = False
        Me.btnIzlezi.Text = "Внеси"
        Me.btnIzlezi.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnIzlezi.ThemeName = "Windows8"
        '
        'btnNov
        '
        Me.btnNov.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNov.Image = My.Resources.Resources.Plus_Zeleno_32
        Me.btnNov.ImageAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.btnNov.Location = New System.Drawing.Point(4, 3)
        Me.btnNov.Name = "btnNov"
        Me.btnNov.Size = New System.Drawing.Size(62, 62)
        Me.btnNov.TabIndex = 0
        Me.btnNov.TabStop = False
        Me.btnNov.Text = "Нов"
        Me.btnNov.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnNov.ThemeName = "Windows8"
        '
        'FrmBanki
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(724, 417)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "FrmBanki"
        Me.RootElement.ApplyShapeToControl = True
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Банки"
        Me.ThemeName = "Windows8"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.Panel2.PerformLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.bnGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bnGrid.ResumeLayout(False)
        Me.bnGrid.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridBaza.MasterTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridBaza, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnPecati, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnBrisi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnPromeni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnIzlezi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnNov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents gridBaza As Telerik.WinControls.UI.RadGridView
    Friend WithEvents btnPromeni As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnIzlezi As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnNov As Telerik.WinControls.UI.RadButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtLice As System.Windows.Forms.TextBox
    Friend WithEvents txtDanBroj As System.Windows.Forms.TextBox
    Friend WithEvents txtZiro As System.Windows.Forms.TextBox
    Friend WithEvents txtOpis As System.Windows.Forms.TextBox
    Friend WithEvents txtKluc As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnPecati As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnBrisi As Telerik.WinControls.UI.RadButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtBaraj As System.Windows.Forms.TextBox
    Friend WithEvents bnGrid As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents bnGridPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
End Class
