<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AnaFrm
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
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MenuKurum = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuFirma = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuMalzeme = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menuİhale = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuFatura = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menuİhtiyac = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSözlesme = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuDogrudanTemin = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuAraclar = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuTemizleme = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuYedekleme = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuGeriYükleme = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuKullanıcılar = New System.Windows.Forms.ToolStripMenuItem()
        Me.LBLdemo = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuKurum, Me.MenuFirma, Me.MenuMalzeme, Me.Menuİhale, Me.MenuFatura, Me.Menuİhtiyac, Me.MenuDogrudanTemin, Me.MenuSözlesme, Me.MenuAraclar})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(900, 24)
        '
        'Menu items
        '
        Me.MenuKurum.Text = "KURUM"
        Me.MenuFirma.Text = "FİRMALAR"
        Me.MenuMalzeme.Text = "MALZEMELER"
        Me.Menuİhale.Text = "İHALELER"
        Me.MenuFatura.Text = "FATURALAR"
        Me.Menuİhtiyac.Text = "İHTİYAÇ LİSTESİ"
        Me.MenuDogrudanTemin.Text = "DOĞRUDAN TEMİN"
        Me.MenuSözlesme.Text = "SÖZLEŞMELER"
        Me.MenuAraclar.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuTemizleme, Me.MenuYedekleme, Me.MenuGeriYükleme, Me.MenuKullanıcılar})
        Me.MenuAraclar.Text = "ARAÇLAR"
        Me.MenuTemizleme.Text = "VERİ TEMİZLEME"
        Me.MenuYedekleme.Text = "YEDEKLEME"
        Me.MenuGeriYükleme.Text = "GERİ YÜKLEME"
        Me.MenuKullanıcılar.Text = "KULLANICILAR"
        '
        'LBLdemo
        '
        Me.LBLdemo.AutoSize = True
        Me.LBLdemo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold)
        Me.LBLdemo.Location = New System.Drawing.Point(12, 40)
        Me.LBLdemo.Name = "LBLdemo"
        Me.LBLdemo.Size = New System.Drawing.Size(70, 24)
        '
        'AnaFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 500)
        Me.Controls.Add(Me.LBLdemo)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "AnaFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "İHALE TAKİP"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents MenuKurum As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuFirma As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuMalzeme As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menuİhale As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuFatura As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menuİhtiyac As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuDogrudanTemin As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSözlesme As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuAraclar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuTemizleme As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuYedekleme As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuGeriYükleme As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuKullanıcılar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LBLdemo As System.Windows.Forms.Label
End Class
