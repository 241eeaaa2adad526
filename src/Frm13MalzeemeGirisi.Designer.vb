<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm13MalzeemeGirisi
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.TxtMalzemeBirimi = New System.Windows.Forms.TextBox()
        Me.TxtMalzemeAdi = New System.Windows.Forms.TextBox()
        Me.TxtMalzemeKodu = New System.Windows.Forms.TextBox()
        Me.TxtMalzemeCinsi = New System.Windows.Forms.TextBox()
        Me.GridMalzemeler = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.BtnYazdir = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.BtnMalKoduDegistir = New System.Windows.Forms.Button()
        Me.TxtKDVorani = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ListBoxCins = New System.Windows.Forms.ListBox()
        Me.BtnDegistir = New System.Windows.Forms.Button()
        Me.BtnCinsSil = New System.Windows.Forms.Button()
        Me.BtnEkle = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.LBLaçiklama = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CBoxCins = New System.Windows.Forms.ComboBox()
        Me.CBoxBirim = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtAd = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtKod = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.BtnSil = New System.Windows.Forms.Button()
        Me.BtnKaydet = New System.Windows.Forms.Button()
        Me.BtnYeni = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox6.SuspendLayout()
        CType(Me.GridMalzemeler, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.TxtMalzemeBirimi)
        Me.GroupBox6.Controls.Add(Me.TxtMalzemeAdi)
        Me.GroupBox6.Controls.Add(Me.TxtMalzemeKodu)
        Me.GroupBox6.Controls.Add(Me.TxtMalzemeCinsi)
        Me.GroupBox6.Controls.Add(Me.GridMalzemeler)
        Me.GroupBox6.Controls.Add(Me.GroupBox5)
        Me.GroupBox6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox6.Location = New System.Drawing.Point(424, 0)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(602, 450)
        Me.GroupBox6.TabIndex = 10
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "MALZEMELER"
        '
        'TxtMalzemeBirimi
        '
        Me.TxtMalzemeBirimi.BackColor = System.Drawing.Color.LightCyan
        Me.TxtMalzemeBirimi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtMalzemeBirimi.Location = New System.Drawing.Point(509, 134)
        Me.TxtMalzemeBirimi.Name = "TxtMalzemeBirimi"
        Me.TxtMalzemeBirimi.Size = New System.Drawing.Size(81, 21)
        Me.TxtMalzemeBirimi.TabIndex = 1
        '
        'TxtMalzemeAdi
        '
        Me.TxtMalzemeAdi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TxtMalzemeAdi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtMalzemeAdi.Location = New System.Drawing.Point(289, 134)
        Me.TxtMalzemeAdi.Name = "TxtMalzemeAdi"
        Me.TxtMalzemeAdi.Size = New System.Drawing.Size(199, 21)
        Me.TxtMalzemeAdi.TabIndex = 1
        '
        'TxtMalzemeKodu
        '
        Me.TxtMalzemeKodu.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TxtMalzemeKodu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtMalzemeKodu.Location = New System.Drawing.Point(57, 134)
        Me.TxtMalzemeKodu.Name = "TxtMalzemeKodu"
        Me.TxtMalzemeKodu.Size = New System.Drawing.Size(68, 21)
        Me.TxtMalzemeKodu.TabIndex = 1
        '
        'TxtMalzemeCinsi
        '
        Me.TxtMalzemeCinsi.BackColor = System.Drawing.Color.LightCyan
        Me.TxtMalzemeCinsi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtMalzemeCinsi.Location = New System.Drawing.Point(131, 134)
        Me.TxtMalzemeCinsi.Name = "TxtMalzemeCinsi"
        Me.TxtMalzemeCinsi.Size = New System.Drawing.Size(139, 21)
        Me.TxtMalzemeCinsi.TabIndex = 1
        '
        'GridMalzemeler
        '
        Me.GridMalzemeler.AllowUserToAddRows = False
        Me.GridMalzemeler.AllowUserToDeleteRows = False
        Me.GridMalzemeler.AllowUserToResizeColumns = False
        Me.GridMalzemeler.AllowUserToResizeRows = False
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridMalzemeler.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.GridMalzemeler.ColumnHeadersHeight = 55
        Me.GridMalzemeler.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GridMalzemeler.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column5, Me.Column3, Me.Column4, Me.Column6})
        Me.GridMalzemeler.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.GridMalzemeler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridMalzemeler.Location = New System.Drawing.Point(3, 69)
        Me.GridMalzemeler.MultiSelect = False
        Me.GridMalzemeler.Name = "GridMalzemeler"
        Me.GridMalzemeler.ReadOnly = True
        Me.GridMalzemeler.RowHeadersVisible = False
        Me.GridMalzemeler.RowHeadersWidth = 44
        Me.GridMalzemeler.RowTemplate.Height = 33
        Me.GridMalzemeler.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridMalzemeler.Size = New System.Drawing.Size(596, 378)
        Me.GridMalzemeler.TabIndex = 0
        '
        'Column1
        '
        Me.Column1.FillWeight = 22.0!
        Me.Column1.HeaderText = "SR"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'Column2
        '
        Me.Column2.FillWeight = 33.0!
        Me.Column2.HeaderText = "KODU"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'Column5
        '
        Me.Column5.FillWeight = 66.0!
        Me.Column5.HeaderText = "CİNSİ"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        '
        'Column3
        '
        Me.Column3.HeaderText = "MALZEME ADI"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        '
        'Column4
        '
        Me.Column4.FillWeight = 44.0!
        Me.Column4.HeaderText = "BİRİMİ"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        '
        'Column6
        '
        Me.Column6.FillWeight = 33.0!
        Me.Column6.HeaderText = "KDV ORANI (%)"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.BtnYazdir)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox5.Location = New System.Drawing.Point(3, 16)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(596, 53)
        Me.GroupBox5.TabIndex = 2
        Me.GroupBox5.TabStop = False
        '
        'BtnYazdir
        '
        Me.BtnYazdir.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnYazdir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnYazdir.Location = New System.Drawing.Point(347, 16)
        Me.BtnYazdir.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnYazdir.Name = "BtnYazdir"
        Me.BtnYazdir.Size = New System.Drawing.Size(246, 34)
        Me.BtnYazdir.TabIndex = 7
        Me.BtnYazdir.Text = "MALZEME LİSTESİ YAZDIR - PDF"
        Me.BtnYazdir.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(424, 450)
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.BtnMalKoduDegistir)
        Me.GroupBox3.Controls.Add(Me.TxtKDVorani)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.ListBoxCins)
        Me.GroupBox3.Controls.Add(Me.BtnDegistir)
        Me.GroupBox3.Controls.Add(Me.BtnCinsSil)
        Me.GroupBox3.Controls.Add(Me.BtnEkle)
        Me.GroupBox3.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.CBoxCins)
        Me.GroupBox3.Controls.Add(Me.CBoxBirim)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.TxtAd)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.TxtKod)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(3, 69)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(418, 378)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "MALZEME BİLGİLERİ"
        '
        'BtnMalKoduDegistir
        '
        Me.BtnMalKoduDegistir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnMalKoduDegistir.Location = New System.Drawing.Point(227, 32)
        Me.BtnMalKoduDegistir.Name = "BtnMalKoduDegistir"
        Me.BtnMalKoduDegistir.Size = New System.Drawing.Size(169, 24)
        Me.BtnMalKoduDegistir.TabIndex = 11
        Me.BtnMalKoduDegistir.Text = "Malzeme Kodunu Değiştir"
        Me.ToolTip1.SetToolTip(Me.BtnMalKoduDegistir, "DEĞİŞTİR")
        Me.BtnMalKoduDegistir.UseVisualStyleBackColor = True
        '
        'TxtKDVorani
        '
        Me.TxtKDVorani.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtKDVorani.BackColor = System.Drawing.Color.White
        Me.TxtKDVorani.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtKDVorani.Location = New System.Drawing.Point(120, 172)
        Me.TxtKDVorani.Name = "TxtKDVorani"
        Me.TxtKDVorani.Size = New System.Drawing.Size(63, 21)
        Me.TxtKDVorani.TabIndex = 10
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.Location = New System.Drawing.Point(15, 175)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(99, 15)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "KDV ORANI (%) :"
        '
        'ListBoxCins
        '
        Me.ListBoxCins.FormattingEnabled = True
        Me.ListBoxCins.ItemHeight = 15
        Me.ListBoxCins.Location = New System.Drawing.Point(75, 222)
        Me.ListBoxCins.Name = "ListBoxCins"
        Me.ListBoxCins.Size = New System.Drawing.Size(224, 79)
        Me.ListBoxCins.TabIndex = 8
        Me.ListBoxCins.Visible = False
        '
        'BtnDegistir
        '
        Me.BtnDegistir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnDegistir.Location = New System.Drawing.Point(305, 84)
        Me.BtnDegistir.Name = "BtnDegistir"
        Me.BtnDegistir.Size = New System.Drawing.Size(31, 24)
        Me.BtnDegistir.TabIndex = 7
        Me.BtnDegistir.Text = "<>"
        Me.ToolTip1.SetToolTip(Me.BtnDegistir, "DEĞİŞTİR")
        Me.BtnDegistir.UseVisualStyleBackColor = True
        '
        'BtnCinsSil
        '
        Me.BtnCinsSil.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnCinsSil.Location = New System.Drawing.Point(342, 83)
        Me.BtnCinsSil.Name = "BtnCinsSil"
        Me.BtnCinsSil.Size = New System.Drawing.Size(24, 24)
        Me.BtnCinsSil.TabIndex = 6
        Me.BtnCinsSil.Text = "-"
        Me.ToolTip1.SetToolTip(Me.BtnCinsSil, "SİL")
        Me.BtnCinsSil.UseVisualStyleBackColor = True
        '
        'BtnEkle
        '
        Me.BtnEkle.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnEkle.Location = New System.Drawing.Point(372, 83)
        Me.BtnEkle.Name = "BtnEkle"
        Me.BtnEkle.Size = New System.Drawing.Size(24, 24)
        Me.BtnEkle.TabIndex = 5
        Me.BtnEkle.Text = "+"
        Me.ToolTip1.SetToolTip(Me.BtnEkle, "EKLE ...")
        Me.BtnEkle.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.LBLaçiklama)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox4.Location = New System.Drawing.Point(3, 325)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(412, 50)
        Me.GroupBox4.TabIndex = 4
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "BİLGİ"
        '
        'LBLaçiklama
        '
        Me.LBLaçiklama.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LBLaçiklama.ForeColor = System.Drawing.Color.Blue
        Me.LBLaçiklama.Location = New System.Drawing.Point(3, 17)
        Me.LBLaçiklama.Name = "LBLaçiklama"
        Me.LBLaçiklama.Size = New System.Drawing.Size(406, 30)
        Me.LBLaçiklama.TabIndex = 0
        Me.LBLaçiklama.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label9.Location = New System.Drawing.Point(76, 56)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(321, 13)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "(Malzeme Kodu, yeni butonuna tıklandığında otomatik gelmektedir.)"
        '
        'CBoxCins
        '
        Me.CBoxCins.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CBoxCins.BackColor = System.Drawing.Color.White
        Me.CBoxCins.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBoxCins.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CBoxCins.FormattingEnabled = True
        Me.CBoxCins.Location = New System.Drawing.Point(75, 85)
        Me.CBoxCins.Name = "CBoxCins"
        Me.CBoxCins.Size = New System.Drawing.Size(224, 23)
        Me.CBoxCins.Sorted = True
        Me.CBoxCins.TabIndex = 2
        '
        'CBoxBirim
        '
        Me.CBoxBirim.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CBoxBirim.BackColor = System.Drawing.Color.White
        Me.CBoxBirim.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBoxBirim.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CBoxBirim.FormattingEnabled = True
        Me.CBoxBirim.Location = New System.Drawing.Point(75, 143)
        Me.CBoxBirim.Name = "CBoxBirim"
        Me.CBoxBirim.Size = New System.Drawing.Size(321, 23)
        Me.CBoxBirim.Sorted = True
        Me.CBoxBirim.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.Location = New System.Drawing.Point(15, 146)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(47, 15)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "BİRİMİ:"
        '
        'TxtAd
        '
        Me.TxtAd.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtAd.BackColor = System.Drawing.Color.White
        Me.TxtAd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtAd.Location = New System.Drawing.Point(75, 114)
        Me.TxtAd.Name = "TxtAd"
        Me.TxtAd.Size = New System.Drawing.Size(321, 21)
        Me.TxtAd.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.Location = New System.Drawing.Point(15, 117)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 15)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "ADI:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.Location = New System.Drawing.Point(15, 91)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 15)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "CİNSİ:"
        '
        'TxtKod
        '
        Me.TxtKod.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtKod.BackColor = System.Drawing.Color.White
        Me.TxtKod.Enabled = False
        Me.TxtKod.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtKod.Location = New System.Drawing.Point(75, 33)
        Me.TxtKod.Name = "TxtKod"
        Me.TxtKod.Size = New System.Drawing.Size(146, 21)
        Me.TxtKod.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.Location = New System.Drawing.Point(15, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "KODU :"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Button2)
        Me.GroupBox2.Controls.Add(Me.BtnSil)
        Me.GroupBox2.Controls.Add(Me.BtnKaydet)
        Me.GroupBox2.Controls.Add(Me.BtnYeni)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Location = New System.Drawing.Point(3, 16)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(418, 53)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'Button2
        '
        Me.Button2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button2.Location = New System.Drawing.Point(273, 16)
        Me.Button2.Margin = New System.Windows.Forms.Padding(2)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(90, 34)
        Me.Button2.TabIndex = 7
        Me.Button2.Text = "KAPAT"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'BtnSil
        '
        Me.BtnSil.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnSil.Enabled = False
        Me.BtnSil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnSil.Location = New System.Drawing.Point(183, 16)
        Me.BtnSil.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnSil.Name = "BtnSil"
        Me.BtnSil.Size = New System.Drawing.Size(90, 34)
        Me.BtnSil.TabIndex = 8
        Me.BtnSil.Text = "SİL"
        Me.BtnSil.UseVisualStyleBackColor = True
        '
        'BtnKaydet
        '
        Me.BtnKaydet.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnKaydet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnKaydet.Location = New System.Drawing.Point(93, 16)
        Me.BtnKaydet.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnKaydet.Name = "BtnKaydet"
        Me.BtnKaydet.Size = New System.Drawing.Size(90, 34)
        Me.BtnKaydet.TabIndex = 5
        Me.BtnKaydet.Text = "KAYDET"
        Me.BtnKaydet.UseVisualStyleBackColor = True
        '
        'BtnYeni
        '
        Me.BtnYeni.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnYeni.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnYeni.Location = New System.Drawing.Point(3, 16)
        Me.BtnYeni.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnYeni.Name = "BtnYeni"
        Me.BtnYeni.Size = New System.Drawing.Size(90, 34)
        Me.BtnYeni.TabIndex = 6
        Me.BtnYeni.Text = "YENİ"
        Me.BtnYeni.UseVisualStyleBackColor = True
        '
        'Frm13MalzeemeGirisi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Snow
        Me.ClientSize = New System.Drawing.Size(1026, 450)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MinimizeBox = False
        Me.Name = "Frm13MalzeemeGirisi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MALZEMELER"
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.GridMalzemeler, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GridMalzemeler As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents BtnSil As System.Windows.Forms.Button
    Friend WithEvents BtnKaydet As System.Windows.Forms.Button
    Friend WithEvents BtnYeni As System.Windows.Forms.Button
    Friend WithEvents CBoxCins As System.Windows.Forms.ComboBox
    Friend WithEvents CBoxBirim As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtAd As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtKod As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents LBLaçiklama As System.Windows.Forms.Label
    Friend WithEvents BtnEkle As System.Windows.Forms.Button
    Friend WithEvents BtnCinsSil As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents BtnDegistir As System.Windows.Forms.Button
    Friend WithEvents TxtMalzemeBirimi As System.Windows.Forms.TextBox
    Friend WithEvents TxtMalzemeAdi As System.Windows.Forms.TextBox
    Friend WithEvents TxtMalzemeKodu As System.Windows.Forms.TextBox
    Friend WithEvents TxtMalzemeCinsi As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnYazdir As System.Windows.Forms.Button
    Friend WithEvents ListBoxCins As System.Windows.Forms.ListBox
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TxtKDVorani As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents BtnMalKoduDegistir As System.Windows.Forms.Button
End Class
