<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm15ihaleMalzemeleri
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.BtnYazdir = New System.Windows.Forms.Button()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.LBLihaleDurumu = New System.Windows.Forms.Label()
        Me.BtnSil = New System.Windows.Forms.Button()
        Me.BtnKaydet = New System.Windows.Forms.Button()
        Me.BtnKapat = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.LBLihaleNo = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.LBLaçıklama1 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TxtMalzemeAdi = New System.Windows.Forms.TextBox()
        Me.CBoxTümü = New System.Windows.Forms.CheckBox()
        Me.GridMalzemeler = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LBLtopTutar = New System.Windows.Forms.Label()
        Me.LBLtopKDV = New System.Windows.Forms.Label()
        Me.LBLgenToplam = New System.Windows.Forms.Label()
        Me.LBLaçıklama2 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.GridMalzemeler, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.BtnYazdir)
        Me.GroupBox1.Controls.Add(Me.GroupBox7)
        Me.GroupBox1.Controls.Add(Me.BtnSil)
        Me.GroupBox1.Controls.Add(Me.BtnKaydet)
        Me.GroupBox1.Controls.Add(Me.BtnKapat)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1040, 58)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'BtnYazdir
        '
        Me.BtnYazdir.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnYazdir.Location = New System.Drawing.Point(635, 16)
        Me.BtnYazdir.Name = "BtnYazdir"
        Me.BtnYazdir.Size = New System.Drawing.Size(102, 39)
        Me.BtnYazdir.TabIndex = 4
        Me.BtnYazdir.Text = "YAZDIR"
        Me.BtnYazdir.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.LBLihaleDurumu)
        Me.GroupBox7.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox7.Location = New System.Drawing.Point(264, 16)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(261, 39)
        Me.GroupBox7.TabIndex = 3
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "İHALE DURUMU"
        '
        'LBLihaleDurumu
        '
        Me.LBLihaleDurumu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LBLihaleDurumu.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LBLihaleDurumu.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LBLihaleDurumu.Location = New System.Drawing.Point(3, 16)
        Me.LBLihaleDurumu.Name = "LBLihaleDurumu"
        Me.LBLihaleDurumu.Size = New System.Drawing.Size(255, 20)
        Me.LBLihaleDurumu.TabIndex = 0
        Me.LBLihaleDurumu.Text = "..."
        Me.LBLihaleDurumu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BtnSil
        '
        Me.BtnSil.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSil.Location = New System.Drawing.Point(737, 16)
        Me.BtnSil.Name = "BtnSil"
        Me.BtnSil.Size = New System.Drawing.Size(102, 39)
        Me.BtnSil.TabIndex = 2
        Me.BtnSil.Text = "SİL"
        Me.BtnSil.UseVisualStyleBackColor = True
        '
        'BtnKaydet
        '
        Me.BtnKaydet.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnKaydet.Location = New System.Drawing.Point(839, 16)
        Me.BtnKaydet.Name = "BtnKaydet"
        Me.BtnKaydet.Size = New System.Drawing.Size(102, 39)
        Me.BtnKaydet.TabIndex = 0
        Me.BtnKaydet.Text = "KAYDET"
        Me.BtnKaydet.UseVisualStyleBackColor = True
        '
        'BtnKapat
        '
        Me.BtnKapat.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnKapat.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnKapat.Location = New System.Drawing.Point(941, 16)
        Me.BtnKapat.Name = "BtnKapat"
        Me.BtnKapat.Size = New System.Drawing.Size(96, 39)
        Me.BtnKapat.TabIndex = 0
        Me.BtnKapat.Text = "KAPAT"
        Me.BtnKapat.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.LBLihaleNo)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox4.Location = New System.Drawing.Point(3, 16)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(261, 39)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "İHALE KAYIT NO"
        '
        'LBLihaleNo
        '
        Me.LBLihaleNo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LBLihaleNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LBLihaleNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LBLihaleNo.Location = New System.Drawing.Point(3, 16)
        Me.LBLihaleNo.Name = "LBLihaleNo"
        Me.LBLihaleNo.Size = New System.Drawing.Size(255, 20)
        Me.LBLihaleNo.TabIndex = 0
        Me.LBLihaleNo.Text = "..."
        Me.LBLihaleNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.LBLaçıklama2)
        Me.GroupBox2.Controls.Add(Me.LBLaçıklama1)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox2.Location = New System.Drawing.Point(3, 16)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(519, 77)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "AÇIKLAMA"
        '
        'LBLaçıklama1
        '
        Me.LBLaçıklama1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LBLaçıklama1.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LBLaçıklama1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LBLaçıklama1.Location = New System.Drawing.Point(3, 16)
        Me.LBLaçıklama1.Name = "LBLaçıklama1"
        Me.LBLaçıklama1.Size = New System.Drawing.Size(513, 31)
        Me.LBLaçıklama1.TabIndex = 1
        Me.LBLaçıklama1.Text = "..."
        Me.LBLaçıklama1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.GroupBox3)
        Me.GroupBox6.Controls.Add(Me.GroupBox5)
        Me.GroupBox6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox6.Location = New System.Drawing.Point(0, 58)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(1040, 472)
        Me.GroupBox6.TabIndex = 11
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "MALZEMELER"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TxtMalzemeAdi)
        Me.GroupBox3.Controls.Add(Me.CBoxTümü)
        Me.GroupBox3.Controls.Add(Me.GridMalzemeler)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Location = New System.Drawing.Point(3, 112)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1034, 357)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Malzeme Giriş / Seçimi"
        '
        'TxtMalzemeAdi
        '
        Me.TxtMalzemeAdi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TxtMalzemeAdi.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtMalzemeAdi.Location = New System.Drawing.Point(238, 19)
        Me.TxtMalzemeAdi.Name = "TxtMalzemeAdi"
        Me.TxtMalzemeAdi.Size = New System.Drawing.Size(173, 23)
        Me.TxtMalzemeAdi.TabIndex = 15
        '
        'CBoxTümü
        '
        Me.CBoxTümü.BackColor = System.Drawing.Color.White
        Me.CBoxTümü.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CBoxTümü.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CBoxTümü.Location = New System.Drawing.Point(54, 35)
        Me.CBoxTümü.Name = "CBoxTümü"
        Me.CBoxTümü.Size = New System.Drawing.Size(44, 51)
        Me.CBoxTümü.TabIndex = 5
        Me.CBoxTümü.Text = "SEÇ"
        Me.CBoxTümü.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CBoxTümü.UseVisualStyleBackColor = False
        '
        'GridMalzemeler
        '
        Me.GridMalzemeler.AllowUserToAddRows = False
        Me.GridMalzemeler.AllowUserToDeleteRows = False
        Me.GridMalzemeler.AllowUserToResizeColumns = False
        Me.GridMalzemeler.AllowUserToResizeRows = False
        Me.GridMalzemeler.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridMalzemeler.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridMalzemeler.ColumnHeadersHeight = 80
        Me.GridMalzemeler.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GridMalzemeler.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column5, Me.Column11, Me.Column2, Me.Column3, Me.Column4, Me.Column6, Me.Column7, Me.Column8, Me.Column9, Me.Column10})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridMalzemeler.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridMalzemeler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridMalzemeler.Location = New System.Drawing.Point(3, 16)
        Me.GridMalzemeler.MultiSelect = False
        Me.GridMalzemeler.Name = "GridMalzemeler"
        Me.GridMalzemeler.RowHeadersVisible = False
        Me.GridMalzemeler.RowTemplate.Height = 33
        Me.GridMalzemeler.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.GridMalzemeler.Size = New System.Drawing.Size(1028, 338)
        Me.GridMalzemeler.TabIndex = 0
        '
        'Column1
        '
        Me.Column1.FillWeight = 22.0!
        Me.Column1.HeaderText = "SR"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'Column5
        '
        Me.Column5.FillWeight = 22.0!
        Me.Column5.HeaderText = "SEÇ"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        '
        'Column11
        '
        Me.Column11.FillWeight = 44.0!
        Me.Column11.HeaderText = "CİNSİ"
        Me.Column11.Name = "Column11"
        '
        'Column2
        '
        Me.Column2.FillWeight = 33.0!
        Me.Column2.HeaderText = "KODU"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'Column3
        '
        Me.Column3.HeaderText = "MALZEME ADI"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        '
        'Column4
        '
        DataGridViewCellStyle3.Format = "N0"
        DataGridViewCellStyle3.NullValue = "0"
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle3
        Me.Column4.FillWeight = 44.0!
        Me.Column4.HeaderText = "BİRİMİ"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        '
        'Column6
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.Khaki
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = "0"
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column6.FillWeight = 44.0!
        Me.Column6.HeaderText = "MİKTARI"
        Me.Column6.Name = "Column6"
        '
        'Column7
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.Khaki
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = "0"
        Me.Column7.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column7.FillWeight = 44.0!
        Me.Column7.HeaderText = "TEKLİF EDİLEN BİRİM FİYATI"
        Me.Column7.Name = "Column7"
        '
        'Column8
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = "0"
        Me.Column8.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column8.FillWeight = 44.0!
        Me.Column8.HeaderText = "TUTAR"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        '
        'Column9
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "N2"
        DataGridViewCellStyle7.NullValue = "0"
        Me.Column9.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column9.FillWeight = 33.0!
        Me.Column9.HeaderText = "KDV"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        '
        'Column10
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.Format = "N2"
        DataGridViewCellStyle8.NullValue = "0"
        Me.Column10.DefaultCellStyle = DataGridViewCellStyle8
        Me.Column10.FillWeight = 44.0!
        Me.Column10.HeaderText = "TOPLAM TUTAR (KDV DAHİL)"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.GroupBox2)
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Controls.Add(Me.Label3)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Controls.Add(Me.LBLtopTutar)
        Me.GroupBox5.Controls.Add(Me.LBLtopKDV)
        Me.GroupBox5.Controls.Add(Me.LBLgenToplam)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox5.Location = New System.Drawing.Point(3, 16)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(1034, 96)
        Me.GroupBox5.TabIndex = 3
        Me.GroupBox5.TabStop = False
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(686, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(190, 22)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "TOPLAM TUTAR :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(686, 41)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(190, 22)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "KDV TOPLAM :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(686, 66)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(190, 22)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "GENEL TOPLAM :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LBLtopTutar
        '
        Me.LBLtopTutar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LBLtopTutar.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LBLtopTutar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LBLtopTutar.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LBLtopTutar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LBLtopTutar.Location = New System.Drawing.Point(876, 16)
        Me.LBLtopTutar.Name = "LBLtopTutar"
        Me.LBLtopTutar.Size = New System.Drawing.Size(155, 22)
        Me.LBLtopTutar.TabIndex = 0
        Me.LBLtopTutar.Text = "0"
        Me.LBLtopTutar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LBLtopKDV
        '
        Me.LBLtopKDV.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LBLtopKDV.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LBLtopKDV.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LBLtopKDV.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LBLtopKDV.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LBLtopKDV.Location = New System.Drawing.Point(876, 41)
        Me.LBLtopKDV.Name = "LBLtopKDV"
        Me.LBLtopKDV.Size = New System.Drawing.Size(155, 22)
        Me.LBLtopKDV.TabIndex = 0
        Me.LBLtopKDV.Text = "0"
        Me.LBLtopKDV.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LBLgenToplam
        '
        Me.LBLgenToplam.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LBLgenToplam.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LBLgenToplam.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LBLgenToplam.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LBLgenToplam.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LBLgenToplam.Location = New System.Drawing.Point(876, 66)
        Me.LBLgenToplam.Name = "LBLgenToplam"
        Me.LBLgenToplam.Size = New System.Drawing.Size(155, 22)
        Me.LBLgenToplam.TabIndex = 0
        Me.LBLgenToplam.Text = "0"
        Me.LBLgenToplam.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LBLaçıklama2
        '
        Me.LBLaçıklama2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LBLaçıklama2.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LBLaçıklama2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LBLaçıklama2.Location = New System.Drawing.Point(3, 47)
        Me.LBLaçıklama2.Name = "LBLaçıklama2"
        Me.LBLaçıklama2.Size = New System.Drawing.Size(513, 27)
        Me.LBLaçıklama2.TabIndex = 2
        Me.LBLaçıklama2.Text = "..."
        Me.LBLaçıklama2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Frm15ihaleMalzemeleri
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LavenderBlush
        Me.ClientSize = New System.Drawing.Size(1040, 530)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MinimizeBox = False
        Me.Name = "Frm15ihaleMalzemeleri"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "İHALE MALZEMELERİ"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.GridMalzemeler, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents BtnKaydet As Button
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents GridMalzemeler As DataGridView
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents LBLihaleNo As Label
    Friend WithEvents LBLaçıklama1 As Label
    Friend WithEvents BtnKapat As Button
    Friend WithEvents BtnSil As Button
    Friend WithEvents CBoxTümü As CheckBox
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents Label2 As Label
    Friend WithEvents LBLgenToplam As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents LBLtopTutar As Label
    Friend WithEvents LBLtopKDV As Label
    Friend WithEvents TxtMalzemeAdi As TextBox
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Column5 As DataGridViewCheckBoxColumn
    Friend WithEvents Column11 As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents Column3 As DataGridViewTextBoxColumn
    Friend WithEvents Column4 As DataGridViewTextBoxColumn
    Friend WithEvents Column6 As DataGridViewTextBoxColumn
    Friend WithEvents Column7 As DataGridViewTextBoxColumn
    Friend WithEvents Column8 As DataGridViewTextBoxColumn
    Friend WithEvents Column9 As DataGridViewTextBoxColumn
    Friend WithEvents Column10 As DataGridViewTextBoxColumn
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents LBLihaleDurumu As Label
    Friend WithEvents BtnYazdir As Button
    Friend WithEvents LBLaçıklama2 As Label
End Class
