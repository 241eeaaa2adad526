<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm27AltKullanıcılar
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GBoxAltKullanıcı = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtPRL2 = New System.Windows.Forms.TextBox()
        Me.TxtPRL1 = New System.Windows.Forms.TextBox()
        Me.TxtAlt = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtGenelsifre = New System.Windows.Forms.TextBox()
        Me.GBoxAltKullanıcı.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GBoxAltKullanıcı
        '
        Me.GBoxAltKullanıcı.Controls.Add(Me.Label4)
        Me.GBoxAltKullanıcı.Controls.Add(Me.Label3)
        Me.GBoxAltKullanıcı.Controls.Add(Me.Label2)
        Me.GBoxAltKullanıcı.Controls.Add(Me.TxtPRL2)
        Me.GBoxAltKullanıcı.Controls.Add(Me.TxtPRL1)
        Me.GBoxAltKullanıcı.Controls.Add(Me.TxtAlt)
        Me.GBoxAltKullanıcı.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GBoxAltKullanıcı.Enabled = False
        Me.GBoxAltKullanıcı.Location = New System.Drawing.Point(0, 71)
        Me.GBoxAltKullanıcı.Name = "GBoxAltKullanıcı"
        Me.GBoxAltKullanıcı.Size = New System.Drawing.Size(377, 121)
        Me.GBoxAltKullanıcı.TabIndex = 7
        Me.GBoxAltKullanıcı.TabStop = False
        Me.GBoxAltKullanıcı.Text = "ALT KULLANICI"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(61, 85)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 13)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "PAROLA TEKRAR:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(61, 59)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "PAROLA:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(61, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(109, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "ALT KULLANICI ADI:"
        '
        'TxtPRL2
        '
        Me.TxtPRL2.Location = New System.Drawing.Point(176, 82)
        Me.TxtPRL2.Name = "TxtPRL2"
        Me.TxtPRL2.Size = New System.Drawing.Size(154, 20)
        Me.TxtPRL2.TabIndex = 3
        '
        'TxtPRL1
        '
        Me.TxtPRL1.Location = New System.Drawing.Point(176, 56)
        Me.TxtPRL1.Name = "TxtPRL1"
        Me.TxtPRL1.Size = New System.Drawing.Size(154, 20)
        Me.TxtPRL1.TabIndex = 2
        '
        'TxtAlt
        '
        Me.TxtAlt.Location = New System.Drawing.Point(176, 30)
        Me.TxtAlt.Name = "TxtAlt"
        Me.TxtAlt.Size = New System.Drawing.Size(154, 20)
        Me.TxtAlt.TabIndex = 1
        '
        'Button2
        '
        Me.Button2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Button2.Enabled = False
        Me.Button2.Location = New System.Drawing.Point(0, 192)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(377, 33)
        Me.Button2.TabIndex = 8
        Me.Button2.Text = "KAYDET"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Button1.Location = New System.Drawing.Point(0, 225)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(377, 33)
        Me.Button1.TabIndex = 9
        Me.Button1.Text = "KAPAT"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.TxtGenelsifre)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(377, 71)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "PAROLA"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(61, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(109, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "KULLANICI ŞİFRESİ:"
        '
        'TxtGenelsifre
        '
        Me.TxtGenelsifre.Location = New System.Drawing.Point(176, 30)
        Me.TxtGenelsifre.Name = "TxtGenelsifre"
        Me.TxtGenelsifre.PasswordChar = Global.Microsoft.VisualBasic.ChrW(88)
        Me.TxtGenelsifre.Size = New System.Drawing.Size(154, 20)
        Me.TxtGenelsifre.TabIndex = 0
        '
        'Frm27AltKullanıcılar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LemonChiffon
        Me.ClientSize = New System.Drawing.Size(377, 258)
        Me.Controls.Add(Me.GBoxAltKullanıcı)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm27AltKullanıcılar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ALT KULLANICI EKLE"
        Me.GBoxAltKullanıcı.ResumeLayout(False)
        Me.GBoxAltKullanıcı.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GBoxAltKullanıcı As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtPRL2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtPRL1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtAlt As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtGenelsifre As System.Windows.Forms.TextBox
End Class
