<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPromeniLozinka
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
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtStaraLozinka = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtPotvrda = New System.Windows.Forms.TextBox()
        Me.txtLozinka = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(19, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 13)
        Me.Label3.TabIndex = 20
        Me.Label3.Text = "Стара лозинка:"
        '
        'txtStaraLozinka
        '
        Me.txtStaraLozinka.Location = New System.Drawing.Point(110, 11)
        Me.txtStaraLozinka.Name = "txtStaraLozinka"
        Me.txtStaraLozinka.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtStaraLozinka.Size = New System.Drawing.Size(179, 20)
        Me.txtStaraLozinka.TabIndex = 19
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(28, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 26)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Потврдете ја" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " лозинката"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(19, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 13)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Нова лозинка:"
        '
        'txtPotvrda
        '
        Me.txtPotvrda.Location = New System.Drawing.Point(110, 63)
        Me.txtPotvrda.Name = "txtPotvrda"
        Me.txtPotvrda.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPotvrda.Size = New System.Drawing.Size(179, 20)
        Me.txtPotvrda.TabIndex = 16
        '
        'txtLozinka
        '
        Me.txtLozinka.Location = New System.Drawing.Point(110, 37)
        Me.txtLozinka.Name = "txtLozinka"
        Me.txtLozinka.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtLozinka.Size = New System.Drawing.Size(179, 20)
        Me.txtLozinka.TabIndex = 15
        '
        'Button1
        '
        Me.Button1.Image = My.Resources.Resources.EditProp_Zeleno_32
        Me.Button1.Location = New System.Drawing.Point(9, 89)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(280, 49)
        Me.Button1.TabIndex = 14
        Me.Button1.Text = "Промени"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button1.UseVisualStyleBackColor = True
        '
        'frmPromeniLozinka
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(298, 149)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtStaraLozinka)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtPotvrda)
        Me.Controls.Add(Me.txtLozinka)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "FrmPromeniLozinka"
        Me.RootElement.ApplyShapeToControl = True
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Промени лозинка"
        Me.ThemeName = "Windows8"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtStaraLozinka As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtPotvrda As System.Windows.Forms.TextBox
    Friend WithEvents txtLozinka As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
