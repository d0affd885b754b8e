<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPrikazSifrarnik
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
        Me.Windows8Theme1 = New Telerik.WinControls.Themes.Windows8Theme()
        Me.RadButton1 = New Telerik.WinControls.UI.RadButton()
        Me.RadButton2 = New Telerik.WinControls.UI.RadButton()
        Me.gridBaza = New System.Windows.Forms.DataGridView()
        Me.txtPrebaraj = New System.Windows.Forms.TextBox()
        CType(Me.RadButton1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadButton2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridBaza, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RadButton1
        '
        Me.RadButton1.Location = New System.Drawing.Point(2, 323)
        Me.RadButton1.Name = "RadButton1"
        Me.RadButton1.Size = New System.Drawing.Size(240, 34)
        Me.RadButton1.TabIndex = 0
        Me.RadButton1.Text = "Одбери"
        Me.RadButton1.ThemeName = "Windows8"
        '
        'RadButton2
        '
        Me.RadButton2.Location = New System.Drawing.Point(244, 323)
        Me.RadButton2.Name = "RadButton2"
        Me.RadButton2.Size = New System.Drawing.Size(240, 34)
        Me.RadButton2.TabIndex = 1
        Me.RadButton2.Text = "Откажи"
        Me.RadButton2.ThemeName = "Windows8"
        '
        'gridBaza
        '
        Me.gridBaza.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridBaza.Location = New System.Drawing.Point(2, 26)
        Me.gridBaza.Name = "gridBaza"
        Me.gridBaza.Size = New System.Drawing.Size(482, 295)
        Me.gridBaza.TabIndex = 2
        '
        'txtPrebaraj
        '
        Me.txtPrebaraj.Location = New System.Drawing.Point(2, 3)
        Me.txtPrebaraj.Name = "txtPrebaraj"
        Me.txtPrebaraj.Size = New System.Drawing.Size(482, 20)
        Me.txtPrebaraj.TabIndex = 3
        '
        'FrmPrikazSifrarnik
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(486, 360)
        Me.Controls.Add(Me.txtPrebaraj)
        Me.Controls.Add(Me.gridBaza)
        Me.Controls.Add(Me.RadButton2)
        Me.Controls.Add(Me.RadButton1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmPrikazSifrarnik"
        Me.RootElement.ApplyShapeToControl = True
        Me.ShowIcon = False
        Me.Text = "Шифрарник"
        Me.ThemeName = "Windows8"
        CType(Me.RadButton1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadButton2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridBaza, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Windows8Theme1 As Telerik.WinControls.Themes.Windows8Theme
    Friend WithEvents RadButton1 As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadButton2 As Telerik.WinControls.UI.RadButton
    Friend WithEvents gridBaza As System.Windows.Forms.DataGridView
    Friend WithEvents txtPrebaraj As System.Windows.Forms.TextBox
End Class
