<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGiris
    Inherits System.Windows.Forms.Form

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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CBoxKulTipi = New System.Windows.Forms.ComboBox()
        Me.TxtKulAdı = New System.Windows.Forms.TextBox()
        Me.TxtParola = New System.Windows.Forms.TextBox()
        Me.BtnGiris = New System.Windows.Forms.Button()
        Me.Btniptal = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Text = "Kullanıcı Tipi"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 42)
        Me.Label2.Text = "Kullanıcı Adı"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 69)
        Me.Label3.Text = "Parola"
        '
        'CBoxKulTipi
        '
        Me.CBoxKulTipi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBoxKulTipi.Items.AddRange(New Object() {"Genel", "AltKullanıcı"})
        Me.CBoxKulTipi.Location = New System.Drawing.Point(110, 12)
        Me.CBoxKulTipi.Name = "CBoxKulTipi"
        Me.CBoxKulTipi.Size = New System.Drawing.Size(180, 21)
        Me.CBoxKulTipi.TabIndex = 0
        '
        'TxtKulAdı
        '
        Me.TxtKulAdı.Location = New System.Drawing.Point(110, 39)
        Me.TxtKulAdı.Name = "TxtKulAdı"
        Me.TxtKulAdı.Size = New System.Drawing.Size(180, 20)
        Me.TxtKulAdı.TabIndex = 1
        '
        'TxtParola
        '
        Me.TxtParola.Location = New System.Drawing.Point(110, 66)
        Me.TxtParola.Name = "TxtParola"
        Me.TxtParola.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtParola.Size = New System.Drawing.Size(180, 20)
        Me.TxtParola.TabIndex = 2
        '
        'BtnGiris
        '
        Me.BtnGiris.Location = New System.Drawing.Point(110, 98)
        Me.BtnGiris.Name = "BtnGiris"
        Me.BtnGiris.Size = New System.Drawing.Size(85, 27)
        Me.BtnGiris.TabIndex = 3
        Me.BtnGiris.Text = "GİRİŞ"
        '
        'Btniptal
        '
        Me.Btniptal.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Btniptal.Location = New System.Drawing.Point(205, 98)
        Me.Btniptal.Name = "Btniptal"
        Me.Btniptal.Size = New System.Drawing.Size(85, 27)
        Me.Btniptal.TabIndex = 4
        Me.Btniptal.Text = "İPTAL"
        '
        'FrmGiris
        '
        Me.AcceptButton = Me.BtnGiris
        Me.CancelButton = Me.Btniptal
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(305, 137)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CBoxKulTipi)
        Me.Controls.Add(Me.TxtKulAdı)
        Me.Controls.Add(Me.TxtParola)
        Me.Controls.Add(Me.BtnGiris)
        Me.Controls.Add(Me.Btniptal)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FrmGiris"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GİRİŞ"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CBoxKulTipi As System.Windows.Forms.ComboBox
    Friend WithEvents TxtKulAdı As System.Windows.Forms.TextBox
    Friend WithEvents TxtParola As System.Windows.Forms.TextBox
    Friend WithEvents BtnGiris As System.Windows.Forms.Button
    Friend WithEvents Btniptal As System.Windows.Forms.Button
End Class
