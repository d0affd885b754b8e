<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIzborGodina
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
        Me.lblGodina = New System.Windows.Forms.Label()
        Me.cmbGodina = New System.Windows.Forms.ComboBox()
        Me.btnVlez = New Telerik.WinControls.UI.RadButton()
        CType(Me.btnVlez, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblGodina
        '
        Me.lblGodina.Location = New System.Drawing.Point(6, 12)
        Me.lblGodina.Name = "lblGodina"
        Me.lblGodina.Size = New System.Drawing.Size(86, 21)
        Me.lblGodina.TabIndex = 0
        Me.lblGodina.Text = "Година"
        Me.lblGodina.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbGodina
        '
        Me.cmbGodina.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGodina.Location = New System.Drawing.Point(97, 12)
        Me.cmbGodina.Name = "cmbGodina"
        Me.cmbGodina.Size = New System.Drawing.Size(164, 21)
        Me.cmbGodina.TabIndex = 1
        '
        'btnVlez
        '
        Me.btnVlez.Image = Global.WelnoZo.My.Resources.Resources.Ok_Zeleno_32
        Me.btnVlez.Location = New System.Drawing.Point(6, 42)
        Me.btnVlez.Name = "btnVlez"
        Me.btnVlez.Size = New System.Drawing.Size(255, 49)
        Me.btnVlez.TabIndex = 2
        Me.btnVlez.Text = "&Во ред"
        Me.btnVlez.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnVlez.ThemeName = "Windows8"
        '
        'frmIzborGodina
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(270, 97)
        Me.Controls.Add(Me.btnVlez)
        Me.Controls.Add(Me.cmbGodina)
        Me.Controls.Add(Me.lblGodina)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmIzborGodina"
        Me.RootElement.ApplyShapeToControl = True
        Me.ShowIcon = False
        Me.Text = "Година за работа"
        Me.ThemeName = "Windows8"
        CType(Me.btnVlez, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblGodina As System.Windows.Forms.Label
    Friend WithEvents cmbGodina As System.Windows.Forms.ComboBox
    Friend WithEvents btnVlez As Telerik.WinControls.UI.RadButton
End Class
