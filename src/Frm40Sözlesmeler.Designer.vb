Partial Class Frm40Sözlesmeler
    Inherits System.Windows.Forms.Form

    'NOT: Aşağıdaki yordam Windows Form Tasarımcısı için gereklidir.
    'Windows Form Tasarımcısı kullanılarak değiştirilebilir.  
    'Kod düzenleyicisini kullanarak değiştirmeyin.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle54 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle56 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle57 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle58 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle59 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle60 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle61 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle62 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle63 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle64 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle65 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle66 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle67 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle68 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle69 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle70 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle71 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle72 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle73 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        GroupBox1 = New System.Windows.Forms.GroupBox()
        GroupBox2 = New System.Windows.Forms.GroupBox()
        TabControl1 = New System.Windows.Forms.TabControl()
        TabPage5 = New System.Windows.Forms.TabPage()
        GroupBox7 = New System.Windows.Forms.GroupBox()
        GroupBox9 = New System.Windows.Forms.GroupBox()
        GridSözlesmeler = New System.Windows.Forms.DataGridView()
        DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        GroupBox16 = New System.Windows.Forms.GroupBox()
        BtnListeYazdır = New System.Windows.Forms.Button()
        TabPage1 = New System.Windows.Forms.TabPage()
        GroupBox10 = New System.Windows.Forms.GroupBox()
        GBoxBilgiler = New System.Windows.Forms.GroupBox()
        GroupBox17 = New System.Windows.Forms.GroupBox()
        txtSözNo = New System.Windows.Forms.TextBox()
        txtKonu = New System.Windows.Forms.TextBox()
        Label16 = New System.Windows.Forms.Label()
        Label22 = New System.Windows.Forms.Label()
        DTbasTarih = New System.Windows.Forms.DateTimePicker()
        Label23 = New System.Windows.Forms.Label()
        Label28 = New System.Windows.Forms.Label()
        Label19 = New System.Windows.Forms.Label()
        Label15 = New System.Windows.Forms.Label()
        Label17 = New System.Windows.Forms.Label()
        txtFazlaAlımOranı = New System.Windows.Forms.TextBox()
        txtSözlesmeTutari = New System.Windows.Forms.TextBox()
        DTbitTarih = New System.Windows.Forms.DateTimePicker()
        Label4 = New System.Windows.Forms.Label()
        Label1 = New System.Windows.Forms.Label()
        txtSüre = New System.Windows.Forms.TextBox()
        Label2 = New System.Windows.Forms.Label()
        Label3 = New System.Windows.Forms.Label()
        txtİhlKayıtNo = New System.Windows.Forms.TextBox()
        txtİsadi = New System.Windows.Forms.TextBox()
        txtSeriNo = New System.Windows.Forms.TextBox()
        GroupBox13 = New System.Windows.Forms.GroupBox()
        BtnİhaleBilgiGetir = New System.Windows.Forms.Button()
        Gridİhaleler = New System.Windows.Forms.DataGridView()
        Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        TxtihaleUsul = New System.Windows.Forms.ComboBox()
        Label18 = New System.Windows.Forms.Label()
        TabPage2 = New System.Windows.Forms.TabPage()
        GBoxTaraflar = New System.Windows.Forms.GroupBox()
        GroupBox5 = New System.Windows.Forms.GroupBox()
        txtYükleniciVergiNo = New System.Windows.Forms.TextBox()
        Label27 = New System.Windows.Forms.Label()
        txtYükleniciVergiDairesi = New System.Windows.Forms.TextBox()
        Label26 = New System.Windows.Forms.Label()
        txtYükleniciTel = New System.Windows.Forms.TextBox()
        Label14 = New System.Windows.Forms.Label()
        Label10 = New System.Windows.Forms.Label()
        txtYükleniciAdi = New System.Windows.Forms.ComboBox()
        txtYükleniciAdres = New System.Windows.Forms.TextBox()
        Label11 = New System.Windows.Forms.Label()
        Label13 = New System.Windows.Forms.Label()
        txtYükleniciİl = New System.Windows.Forms.TextBox()
        txtYükleniciİlce = New System.Windows.Forms.TextBox()
        Label12 = New System.Windows.Forms.Label()
        GroupBox4 = New System.Windows.Forms.GroupBox()
        txtİdareVergiNo = New System.Windows.Forms.TextBox()
        Label21 = New System.Windows.Forms.Label()
        txtİdareVergiDairesi = New System.Windows.Forms.TextBox()
        Label29 = New System.Windows.Forms.Label()
        txtTeslimSekli = New System.Windows.Forms.TextBox()
        Label25 = New System.Windows.Forms.Label()
        txtTeslimatAdresi = New System.Windows.Forms.TextBox()
        Label24 = New System.Windows.Forms.Label()
        txtİdareTel = New System.Windows.Forms.TextBox()
        Label9 = New System.Windows.Forms.Label()
        txtİdareAdres = New System.Windows.Forms.TextBox()
        Label8 = New System.Windows.Forms.Label()
        txtİdareİlce = New System.Windows.Forms.TextBox()
        Label7 = New System.Windows.Forms.Label()
        txtİdareil = New System.Windows.Forms.TextBox()
        Label6 = New System.Windows.Forms.Label()
        txtİdareAdi = New System.Windows.Forms.TextBox()
        Label5 = New System.Windows.Forms.Label()
        TabPage3 = New System.Windows.Forms.TabPage()
        GroupBox6 = New System.Windows.Forms.GroupBox()
        GroupBox11 = New System.Windows.Forms.GroupBox()
        TxtMalzemeAdi = New System.Windows.Forms.TextBox()
        CBoxMalzemeSeçTümü = New System.Windows.Forms.CheckBox()
        GridMalzemeler = New System.Windows.Forms.DataGridView()
        DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        GroupBox12 = New System.Windows.Forms.GroupBox()
        CBoxCins = New System.Windows.Forms.ComboBox()
        BtnSatirEkle = New System.Windows.Forms.Button()
        BtnSatirSil = New System.Windows.Forms.Button()
        Label20 = New System.Windows.Forms.Label()
        BtnGöster = New System.Windows.Forms.Button()
        Button1 = New System.Windows.Forms.Button()
        TabPage4 = New System.Windows.Forms.TabPage()
        GroupBox14 = New System.Windows.Forms.GroupBox()
        GridSözlesmeMetni = New System.Windows.Forms.DataGridView()
        Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        GroupBox15 = New System.Windows.Forms.GroupBox()
        BtnExcel = New System.Windows.Forms.Button()
        BtnSözYazdır = New System.Windows.Forms.Button()
        BtnSözlesmeGüncelle = New System.Windows.Forms.Button()
        BtnSözlesmeBilgiGetir = New System.Windows.Forms.Button()
        GroupBox8 = New System.Windows.Forms.GroupBox()
        BtnKapat = New System.Windows.Forms.Button()
        BtnSil = New System.Windows.Forms.Button()
        BtnKaydet = New System.Windows.Forms.Button()
        BtnYeni = New System.Windows.Forms.Button()
        ToolTip1 = New System.Windows.Forms.ToolTip(components)
        GroupBox1.SuspendLayout()
        GroupBox2.SuspendLayout()
        TabControl1.SuspendLayout()
        TabPage5.SuspendLayout()
        GroupBox7.SuspendLayout()
        GroupBox9.SuspendLayout()
        CType(GridSözlesmeler, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupBox16.SuspendLayout()
        TabPage1.SuspendLayout()
        GroupBox10.SuspendLayout()
        GBoxBilgiler.SuspendLayout()
        GroupBox17.SuspendLayout()
        GroupBox13.SuspendLayout()
        CType(Gridİhaleler, System.ComponentModel.ISupportInitialize).BeginInit()
        TabPage2.SuspendLayout()
        GBoxTaraflar.SuspendLayout()
        GroupBox5.SuspendLayout()
        GroupBox4.SuspendLayout()
        TabPage3.SuspendLayout()
        GroupBox6.SuspendLayout()
        GroupBox11.SuspendLayout()
        CType(GridMalzemeler, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupBox12.SuspendLayout()
        TabPage4.SuspendLayout()
        GroupBox14.SuspendLayout()
        CType(GridSözlesmeMetni, System.ComponentModel.ISupportInitialize).BeginInit()
        GroupBox15.SuspendLayout()
        GroupBox8.SuspendLayout()
        SuspendLayout()
        ' 
        ' GroupBox1
        ' 
        GroupBox1.Controls.Add(GroupBox2)
        GroupBox1.Dock = DockStyle.Fill
        GroupBox1.Location = New Point(0, 56)
        GroupBox1.Name = "GroupBox1"
        GroupBox1.Size = New Size(1004, 533)
        GroupBox1.TabIndex = 0
        GroupBox1.TabStop = False
        ' 
        ' GroupBox2
        ' 
        GroupBox2.Controls.Add(TabControl1)
        GroupBox2.Dock = DockStyle.Fill
        GroupBox2.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        GroupBox2.Location = New Point(3, 16)
        GroupBox2.Name = "GroupBox2"
        GroupBox2.Size = New Size(998, 514)
        GroupBox2.TabIndex = 0
        GroupBox2.TabStop = False
        GroupBox2.Text = "SÖZLEŞME"
        ' 
        ' TabControl1
        ' 
        TabControl1.Appearance = TabAppearance.FlatButtons
        TabControl1.Controls.Add(TabPage5)
        TabControl1.Controls.Add(TabPage1)
        TabControl1.Controls.Add(TabPage2)
        TabControl1.Controls.Add(TabPage3)
        TabControl1.Controls.Add(TabPage4)
        TabControl1.Dock = DockStyle.Fill
        TabControl1.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        TabControl1.HotTrack = True
        TabControl1.ItemSize = New Size(144, 26)
        TabControl1.Location = New Point(3, 16)
        TabControl1.Name = "TabControl1"
        TabControl1.SelectedIndex = 0
        TabControl1.Size = New Size(992, 495)
        TabControl1.TabIndex = 2
        ' 
        ' TabPage5
        ' 
        TabPage5.BackColor = Color.MistyRose
        TabPage5.Controls.Add(GroupBox7)
        TabPage5.Location = New Point(4, 30)
        TabPage5.Name = "TabPage5"
        TabPage5.Size = New Size(984, 461)
        TabPage5.TabIndex = 4
        TabPage5.Text = "  SÖZLEŞMELER  "
        ' 
        ' GroupBox7
        ' 
        GroupBox7.BackColor = Color.PaleGreen
        GroupBox7.Controls.Add(GroupBox9)
        GroupBox7.Dock = DockStyle.Fill
        GroupBox7.Location = New Point(0, 0)
        GroupBox7.Name = "GroupBox7"
        GroupBox7.Size = New Size(984, 461)
        GroupBox7.TabIndex = 1
        GroupBox7.TabStop = False
        ' 
        ' GroupBox9
        ' 
        GroupBox9.Controls.Add(GridSözlesmeler)
        GroupBox9.Controls.Add(GroupBox16)
        GroupBox9.Dock = DockStyle.Fill
        GroupBox9.Location = New Point(3, 16)
        GroupBox9.Name = "GroupBox9"
        GroupBox9.Size = New Size(978, 442)
        GroupBox9.TabIndex = 1
        GroupBox9.TabStop = False
        GroupBox9.Text = "KAYITLI SÖZLEŞMELER"
        ' 
        ' GridSözlesmeler
        ' 
        GridSözlesmeler.AllowUserToAddRows = False
        GridSözlesmeler.AllowUserToDeleteRows = False
        GridSözlesmeler.AllowUserToResizeColumns = False
        GridSözlesmeler.AllowUserToResizeRows = False
        GridSözlesmeler.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle53.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle53.BackColor = SystemColors.Control
        DataGridViewCellStyle53.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        DataGridViewCellStyle53.ForeColor = SystemColors.WindowText
        DataGridViewCellStyle53.SelectionBackColor = SystemColors.Highlight
        DataGridViewCellStyle53.SelectionForeColor = SystemColors.HighlightText
        DataGridViewCellStyle53.WrapMode = DataGridViewTriState.True
        GridSözlesmeler.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle53
        GridSözlesmeler.ColumnHeadersHeight = 55
        GridSözlesmeler.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        GridSözlesmeler.Columns.AddRange(New DataGridViewColumn() {DataGridViewTextBoxColumn1, Column7, Column11, DataGridViewTextBoxColumn2, Column9, Column10, Column8, DataGridViewTextBoxColumn5, DataGridViewTextBoxColumn3, Column6})
        DataGridViewCellStyle54.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle54.BackColor = SystemColors.Window
        DataGridViewCellStyle54.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        DataGridViewCellStyle54.ForeColor = SystemColors.ControlText
        DataGridViewCellStyle54.SelectionBackColor = SystemColors.Highlight
        DataGridViewCellStyle54.SelectionForeColor = SystemColors.HighlightText
        DataGridViewCellStyle54.WrapMode = DataGridViewTriState.False
        GridSözlesmeler.DefaultCellStyle = DataGridViewCellStyle54
        GridSözlesmeler.Dock = DockStyle.Fill
        GridSözlesmeler.Location = New Point(3, 66)
        GridSözlesmeler.MultiSelect = False
        GridSözlesmeler.Name = "GridSözlesmeler"
        GridSözlesmeler.ReadOnly = True
        DataGridViewCellStyle55.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle55.BackColor = SystemColors.Control
        DataGridViewCellStyle55.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        DataGridViewCellStyle55.ForeColor = SystemColors.WindowText
        DataGridViewCellStyle55.SelectionBackColor = SystemColors.Highlight
        DataGridViewCellStyle55.SelectionForeColor = SystemColors.HighlightText
        DataGridViewCellStyle55.WrapMode = DataGridViewTriState.True
        GridSözlesmeler.RowHeadersDefaultCellStyle = DataGridViewCellStyle55
        GridSözlesmeler.RowHeadersVisible = False
        DataGridViewCellStyle56.WrapMode = DataGridViewTriState.True
        GridSözlesmeler.RowsDefaultCellStyle = DataGridViewCellStyle56
        GridSözlesmeler.RowTemplate.Height = 33
        GridSözlesmeler.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        GridSözlesmeler.Size = New Size(972, 373)
        GridSözlesmeler.TabIndex = 1
        ' 
        ' DataGridViewTextBoxColumn1
        ' 
        DataGridViewTextBoxColumn1.FillWeight = 22F
        DataGridViewTextBoxColumn1.HeaderText = "SR"
        DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        DataGridViewTextBoxColumn1.ReadOnly = True
        ' 
        ' Column7
        ' 
        Column7.FillWeight = 55F
        Column7.HeaderText = "İHALE USULÜ"
        Column7.Name = "Column7"
        Column7.ReadOnly = True
        ' 
        ' Column11
        ' 
        Column11.FillWeight = 44F
        Column11.HeaderText = "SÖZLEŞME NO"
        Column11.Name = "Column11"
        Column11.ReadOnly = True
        ' 
        ' DataGridViewTextBoxColumn2
        ' 
        DataGridViewTextBoxColumn2.FillWeight = 55F
        DataGridViewTextBoxColumn2.HeaderText = "İHALE SERİ / KAYIT NO"
        DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        DataGridViewTextBoxColumn2.ReadOnly = True
        ' 
        ' Column9
        ' 
        DataGridViewCellStyle57.WrapMode = DataGridViewTriState.True
        Column9.DefaultCellStyle = DataGridViewCellStyle57
        Column9.FillWeight = 55F
        Column9.HeaderText = "İŞİN ADI"
        Column9.Name = "Column9"
        Column9.ReadOnly = True
        ' 
        ' Column10
        ' 
        DataGridViewCellStyle58.WrapMode = DataGridViewTriState.True
        Column10.DefaultCellStyle = DataGridViewCellStyle58
        Column10.FillWeight = 55F
        Column10.HeaderText = "SÖZLEŞME KONUSU"
        Column10.Name = "Column10"
        Column10.ReadOnly = True
        ' 
        ' Column8
        ' 
        Column8.FillWeight = 44F
        Column8.HeaderText = "BAŞLAMA TARİHİ"
        Column8.Name = "Column8"
        Column8.ReadOnly = True
        ' 
        ' DataGridViewTextBoxColumn5
        ' 
        DataGridViewTextBoxColumn5.FillWeight = 55F
        DataGridViewTextBoxColumn5.HeaderText = "BİTİŞ TARİHİ"
        DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        DataGridViewTextBoxColumn5.ReadOnly = True
        ' 
        ' DataGridViewTextBoxColumn3
        ' 
        DataGridViewCellStyle59.WrapMode = DataGridViewTriState.True
        DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle59
        DataGridViewTextBoxColumn3.FillWeight = 33F
        DataGridViewTextBoxColumn3.HeaderText = "SÜRESİ (GÜN)"
        DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        DataGridViewTextBoxColumn3.ReadOnly = True
        ' 
        ' Column6
        ' 
        DataGridViewCellStyle60.Font = New Font("Microsoft Sans Serif", 6.75F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        DataGridViewCellStyle60.WrapMode = DataGridViewTriState.True
        Column6.DefaultCellStyle = DataGridViewCellStyle60
        Column6.FillWeight = 77F
        Column6.HeaderText = "YÜKLENİCİ FİRMA"
        Column6.Name = "Column6"
        Column6.ReadOnly = True
        ' 
        ' GroupBox16
        ' 
        GroupBox16.Controls.Add(BtnListeYazdır)
        GroupBox16.Dock = DockStyle.Top
        GroupBox16.Location = New Point(3, 16)
        GroupBox16.Name = "GroupBox16"
        GroupBox16.Size = New Size(972, 50)
        GroupBox16.TabIndex = 16
        GroupBox16.TabStop = False
        ' 
        ' BtnListeYazdır
        ' 
        BtnListeYazdır.Dock = DockStyle.Left
        BtnListeYazdır.Location = New Point(3, 16)
        BtnListeYazdır.Name = "BtnListeYazdır"
        BtnListeYazdır.Size = New Size(203, 31)
        BtnListeYazdır.TabIndex = 5
        BtnListeYazdır.Text = "LİSTEYİ YAZDIR - PDF"
        BtnListeYazdır.UseVisualStyleBackColor = True
        ' 
        ' TabPage1
        ' 
        TabPage1.Controls.Add(GroupBox10)
        TabPage1.Location = New Point(4, 30)
        TabPage1.Name = "TabPage1"
        TabPage1.Padding = New Padding(3)
        TabPage1.Size = New Size(984, 461)
        TabPage1.TabIndex = 0
        TabPage1.Text = "  SÖZLEŞME BİLGİLERİ  "
        TabPage1.UseVisualStyleBackColor = True
        ' 
        ' GroupBox10
        ' 
        GroupBox10.BackColor = Color.LightCyan
        GroupBox10.Controls.Add(GBoxBilgiler)
        GroupBox10.Dock = DockStyle.Fill
        GroupBox10.Location = New Point(3, 3)
        GroupBox10.Name = "GroupBox10"
        GroupBox10.Size = New Size(978, 455)
        GroupBox10.TabIndex = 0
        GroupBox10.TabStop = False
        ' 
        ' GBoxBilgiler
        ' 
        GBoxBilgiler.Controls.Add(GroupBox17)
        GBoxBilgiler.Controls.Add(GroupBox13)
        GBoxBilgiler.Location = New Point(6, 19)
        GBoxBilgiler.Name = "GBoxBilgiler"
        GBoxBilgiler.Size = New Size(966, 421)
        GBoxBilgiler.TabIndex = 11
        GBoxBilgiler.TabStop = False
        ' 
        ' GroupBox17
        ' 
        GroupBox17.Controls.Add(txtSözNo)
        GroupBox17.Controls.Add(txtKonu)
        GroupBox17.Controls.Add(Label16)
        GroupBox17.Controls.Add(Label22)
        GroupBox17.Controls.Add(DTbasTarih)
        GroupBox17.Controls.Add(Label23)
        GroupBox17.Controls.Add(Label28)
        GroupBox17.Controls.Add(Label19)
        GroupBox17.Controls.Add(Label15)
        GroupBox17.Controls.Add(Label17)
        GroupBox17.Controls.Add(txtFazlaAlımOranı)
        GroupBox17.Controls.Add(txtSözlesmeTutari)
        GroupBox17.Controls.Add(DTbitTarih)
        GroupBox17.Controls.Add(Label4)
        GroupBox17.Controls.Add(Label1)
        GroupBox17.Controls.Add(txtSüre)
        GroupBox17.Controls.Add(Label2)
        GroupBox17.Controls.Add(Label3)
        GroupBox17.Controls.Add(txtİhlKayıtNo)
        GroupBox17.Controls.Add(txtİsadi)
        GroupBox17.Controls.Add(txtSeriNo)
        GroupBox17.Dock = DockStyle.Fill
        GroupBox17.Location = New Point(431, 16)
        GroupBox17.Name = "GroupBox17"
        GroupBox17.Size = New Size(532, 402)
        GroupBox17.TabIndex = 10
        GroupBox17.TabStop = False
        ' 
        ' txtSözNo
        ' 
        txtSözNo.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(128))
        txtSözNo.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        txtSözNo.Location = New Point(192, 20)
        txtSözNo.Name = "txtSözNo"
        txtSözNo.Size = New Size(225, 20)
        txtSözNo.TabIndex = 0
        ' 
        ' txtKonu
        ' 
        txtKonu.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        txtKonu.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(128))
        txtKonu.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        txtKonu.Location = New Point(192, 171)
        txtKonu.Multiline = True
        txtKonu.Name = "txtKonu"
        txtKonu.ScrollBars = ScrollBars.Vertical
        txtKonu.Size = New Size(320, 65)
        txtKonu.TabIndex = 4
        ' 
        ' Label16
        ' 
        Label16.AutoSize = True
        Label16.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Label16.Location = New Point(18, 103)
        Label16.Name = "Label16"
        Label16.Size = New Size(55, 13)
        Label16.TabIndex = 0
        Label16.Text = "İŞİN ADI :"
        ' 
        ' Label22
        ' 
        Label22.AutoSize = True
        Label22.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Label22.Location = New Point(18, 174)
        Label22.Name = "Label22"
        Label22.Size = New Size(139, 13)
        Label22.TabIndex = 8
        Label22.Text = "SÖZLEŞMENİN KONUSU :"
        ' 
        ' DTbasTarih
        ' 
        DTbasTarih.CalendarMonthBackground = Color.FromArgb(CByte(255), CByte(255), CByte(128))
        DTbasTarih.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        DTbasTarih.Location = New Point(192, 242)
        DTbasTarih.Name = "DTbasTarih"
        DTbasTarih.Size = New Size(225, 20)
        DTbasTarih.TabIndex = 5
        ' 
        ' Label23
        ' 
        Label23.AutoSize = True
        Label23.Location = New Point(18, 359)
        Label23.Name = "Label23"
        Label23.Size = New Size(168, 13)
        Label23.TabIndex = 7
        Label23.Text = "Fazladan Malzeme Alım Oranı (%) :"
        ' 
        ' Label28
        ' 
        Label28.AutoSize = True
        Label28.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Label28.Location = New Point(18, 81)
        Label28.Name = "Label28"
        Label28.Size = New Size(97, 13)
        Label28.TabIndex = 0
        Label28.Text = "İHALE KAYIT NO :"
        ' 
        ' Label19
        ' 
        Label19.AutoSize = True
        Label19.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Label19.Location = New Point(18, 49)
        Label19.Name = "Label19"
        Label19.Size = New Size(109, 13)
        Label19.TabIndex = 0
        Label19.Text = "İHALE DT SERİ NO :"
        ' 
        ' Label15
        ' 
        Label15.AutoSize = True
        Label15.Location = New Point(18, 333)
        Label15.Name = "Label15"
        Label15.Size = New Size(131, 13)
        Label15.TabIndex = 7
        Label15.Text = "MAXİMUM ALIM BEDELİ:"
        ' 
        ' Label17
        ' 
        Label17.AutoSize = True
        Label17.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Label17.Location = New Point(423, 297)
        Label17.Name = "Label17"
        Label17.Size = New Size(31, 13)
        Label17.TabIndex = 0
        Label17.Text = "GÜN"
        ' 
        ' txtFazlaAlımOranı
        ' 
        txtFazlaAlımOranı.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(128))
        txtFazlaAlımOranı.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        txtFazlaAlımOranı.Location = New Point(192, 356)
        txtFazlaAlımOranı.Name = "txtFazlaAlımOranı"
        txtFazlaAlımOranı.Size = New Size(225, 20)
        txtFazlaAlımOranı.TabIndex = 9
        txtFazlaAlımOranı.TextAlign = HorizontalAlignment.Right
        ' 
        ' txtSözlesmeTutari
        ' 
        txtSözlesmeTutari.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(128))
        txtSözlesmeTutari.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        txtSözlesmeTutari.Location = New Point(192, 330)
        txtSözlesmeTutari.Name = "txtSözlesmeTutari"
        txtSözlesmeTutari.Size = New Size(225, 20)
        txtSözlesmeTutari.TabIndex = 8
        txtSözlesmeTutari.TextAlign = HorizontalAlignment.Right
        ' 
        ' DTbitTarih
        ' 
        DTbitTarih.CalendarMonthBackground = Color.FromArgb(CByte(255), CByte(255), CByte(128))
        DTbitTarih.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        DTbitTarih.Location = New Point(192, 268)
        DTbitTarih.Name = "DTbitTarih"
        DTbitTarih.Size = New Size(225, 20)
        DTbitTarih.TabIndex = 6
        ' 
        ' Label4
        ' 
        Label4.AutoSize = True
        Label4.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Label4.Location = New Point(18, 297)
        Label4.Name = "Label4"
        Label4.Size = New Size(114, 13)
        Label4.TabIndex = 0
        Label4.Text = "SÖZLEŞME SÜRESİ :"
        ' 
        ' Label1
        ' 
        Label1.AutoSize = True
        Label1.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Label1.Location = New Point(18, 23)
        Label1.Name = "Label1"
        Label1.Size = New Size(90, 13)
        Label1.TabIndex = 0
        Label1.Text = "SÖZLEŞME NO :"
        ' 
        ' txtSüre
        ' 
        txtSüre.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(128))
        txtSüre.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        txtSüre.Location = New Point(192, 294)
        txtSüre.Name = "txtSüre"
        txtSüre.Size = New Size(225, 20)
        txtSüre.TabIndex = 7
        txtSüre.TextAlign = HorizontalAlignment.Right
        ' 
        ' Label2
        ' 
        Label2.AutoSize = True
        Label2.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Label2.Location = New Point(18, 248)
        Label2.Name = "Label2"
        Label2.Size = New Size(112, 13)
        Label2.TabIndex = 0
        Label2.Text = "BAŞLANGIÇ TARİHİ :"
        ' 
        ' Label3
        ' 
        Label3.AutoSize = True
        Label3.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Label3.Location = New Point(18, 274)
        Label3.Name = "Label3"
        Label3.Size = New Size(79, 13)
        Label3.TabIndex = 0
        Label3.Text = "BİTİŞ TARİHİ :"
        ' 
        ' txtİhlKayıtNo
        ' 
        txtİhlKayıtNo.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(128))
        txtİhlKayıtNo.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        txtİhlKayıtNo.Location = New Point(192, 74)
        txtİhlKayıtNo.Name = "txtİhlKayıtNo"
        txtİhlKayıtNo.Size = New Size(225, 20)
        txtİhlKayıtNo.TabIndex = 2
        ' 
        ' txtİsadi
        ' 
        txtİsadi.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        txtİsadi.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(128))
        txtİsadi.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        txtİsadi.Location = New Point(192, 100)
        txtİsadi.Multiline = True
        txtİsadi.Name = "txtİsadi"
        txtİsadi.ScrollBars = ScrollBars.Vertical
        txtİsadi.Size = New Size(320, 65)
        txtİsadi.TabIndex = 3
        ' 
        ' txtSeriNo
        ' 
        txtSeriNo.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(128))
        txtSeriNo.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        txtSeriNo.Location = New Point(192, 46)
        txtSeriNo.Name = "txtSeriNo"
        txtSeriNo.Size = New Size(225, 20)
        txtSeriNo.TabIndex = 1
        ' 
        ' GroupBox13
        ' 
        GroupBox13.Controls.Add(BtnİhaleBilgiGetir)
        GroupBox13.Controls.Add(Gridİhaleler)
        GroupBox13.Controls.Add(TxtihaleUsul)
        GroupBox13.Controls.Add(Label18)
        GroupBox13.Dock = DockStyle.Left
        GroupBox13.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        GroupBox13.Location = New Point(3, 16)
        GroupBox13.Name = "GroupBox13"
        GroupBox13.Size = New Size(428, 402)
        GroupBox13.TabIndex = 5
        GroupBox13.TabStop = False
        GroupBox13.Text = "İHALELER"
        ' 
        ' BtnİhaleBilgiGetir
        ' 
        BtnİhaleBilgiGetir.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        BtnİhaleBilgiGetir.Location = New Point(123, 46)
        BtnİhaleBilgiGetir.Name = "BtnİhaleBilgiGetir"
        BtnİhaleBilgiGetir.Size = New Size(299, 27)
        BtnİhaleBilgiGetir.TabIndex = 12
        BtnİhaleBilgiGetir.Text = "İHALE BİLGİLERİNİ GETİR"
        BtnİhaleBilgiGetir.UseVisualStyleBackColor = True
        ' 
        ' Gridİhaleler
        ' 
        Gridİhaleler.AllowUserToAddRows = False
        Gridİhaleler.AllowUserToDeleteRows = False
        Gridİhaleler.AllowUserToResizeColumns = False
        Gridİhaleler.AllowUserToResizeRows = False
        Gridİhaleler.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Gridİhaleler.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle61.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle61.BackColor = SystemColors.Control
        DataGridViewCellStyle61.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        DataGridViewCellStyle61.ForeColor = SystemColors.WindowText
        DataGridViewCellStyle61.SelectionBackColor = SystemColors.Highlight
        DataGridViewCellStyle61.SelectionForeColor = SystemColors.HighlightText
        DataGridViewCellStyle61.WrapMode = DataGridViewTriState.True
        Gridİhaleler.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle61
        Gridİhaleler.ColumnHeadersHeight = 33
        Gridİhaleler.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Gridİhaleler.Columns.AddRange(New DataGridViewColumn() {Column2, Column3, Column4})
        Gridİhaleler.Location = New Point(3, 81)
        Gridİhaleler.Name = "Gridİhaleler"
        Gridİhaleler.ReadOnly = True
        Gridİhaleler.RowHeadersVisible = False
        Gridİhaleler.RowTemplate.Height = 26
        Gridİhaleler.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Gridİhaleler.Size = New Size(419, 315)
        Gridİhaleler.TabIndex = 5
        ' 
        ' Column2
        ' 
        Column2.FillWeight = 22F
        Column2.HeaderText = "SR"
        Column2.Name = "Column2"
        Column2.ReadOnly = True
        ' 
        ' Column3
        ' 
        Column3.FillWeight = 44F
        Column3.HeaderText = "İHL NO"
        Column3.Name = "Column3"
        Column3.ReadOnly = True
        ' 
        ' Column4
        ' 
        Column4.HeaderText = "ADI"
        Column4.Name = "Column4"
        Column4.ReadOnly = True
        ' 
        ' TxtihaleUsul
        ' 
        TxtihaleUsul.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        TxtihaleUsul.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(128))
        TxtihaleUsul.DropDownStyle = ComboBoxStyle.DropDownList
        TxtihaleUsul.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        TxtihaleUsul.FormattingEnabled = True
        TxtihaleUsul.Items.AddRange(New Object() {"21/F (PAZARLIK)", "22/D (DOĞRUDAN TEMİN)", "AÇIK İHALE"})
        TxtihaleUsul.Location = New Point(123, 19)
        TxtihaleUsul.Name = "TxtihaleUsul"
        TxtihaleUsul.Size = New Size(299, 21)
        TxtihaleUsul.Sorted = True
        TxtihaleUsul.TabIndex = 11
        ' 
        ' Label18
        ' 
        Label18.AutoSize = True
        Label18.Font = New Font("Microsoft Sans Serif", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Label18.Location = New Point(25, 20)
        Label18.Name = "Label18"
        Label18.Size = New Size(92, 15)
        Label18.TabIndex = 3
        Label18.Text = "İHALE USULÜ :"
        ' 
        ' TabPage2
        ' 
        TabPage2.BackColor = Color.LavenderBlush
        TabPage2.Controls.Add(GBoxTaraflar)
        TabPage2.Location = New Point(4, 30)
        TabPage2.Name = "TabPage2"
        TabPage2.Padding = New Padding(3)
        TabPage2.Size = New Size(984, 461)
        TabPage2.TabIndex = 1
        TabPage2.Text = "  TARAFLAR  "
        ' 
        ' GBoxTaraflar
        ' 
        GBoxTaraflar.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        GBoxTaraflar.BackColor = Color.LavenderBlush
        GBoxTaraflar.Controls.Add(GroupBox5)
        GBoxTaraflar.Controls.Add(GroupBox4)
        GBoxTaraflar.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        GBoxTaraflar.Location = New Point(46, 17)
        GBoxTaraflar.Name = "GBoxTaraflar"
        GBoxTaraflar.Size = New Size(902, 425)
        GBoxTaraflar.TabIndex = 2
        GBoxTaraflar.TabStop = False
        GBoxTaraflar.Text = "TARAFLAR"
        ' 
        ' GroupBox5
        ' 
        GroupBox5.Controls.Add(txtYükleniciVergiNo)
        GroupBox5.Controls.Add(Label27)
        GroupBox5.Controls.Add(txtYükleniciVergiDairesi)
        GroupBox5.Controls.Add(Label26)
        GroupBox5.Controls.Add(txtYükleniciTel)
        GroupBox5.Controls.Add(Label14)
        GroupBox5.Controls.Add(Label10)
        GroupBox5.Controls.Add(txtYükleniciAdi)
        GroupBox5.Controls.Add(txtYükleniciAdres)
        GroupBox5.Controls.Add(Label11)
        GroupBox5.Controls.Add(Label13)
        GroupBox5.Controls.Add(txtYükleniciİl)
        GroupBox5.Controls.Add(txtYükleniciİlce)
        GroupBox5.Controls.Add(Label12)
        GroupBox5.Dock = DockStyle.Fill
        GroupBox5.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        GroupBox5.Location = New Point(3, 219)
        GroupBox5.Name = "GroupBox5"
        GroupBox5.Size = New Size(896, 203)
        GroupBox5.TabIndex = 0
        GroupBox5.TabStop = False
        GroupBox5.Text = "YÜKLENİCİ"
        ' 
        ' txtYükleniciVergiNo
        ' 
        txtYükleniciVergiNo.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(128))
        txtYükleniciVergiNo.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        txtYükleniciVergiNo.Location = New Point(370, 152)
        txtYükleniciVergiNo.Name = "txtYükleniciVergiNo"
        txtYükleniciVergiNo.Size = New Size(122, 20)
        txtYükleniciVergiNo.TabIndex = 7
        ' 
        ' Label27
        ' 
        Label27.AutoSize = True
        Label27.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Label27.Location = New Point(315, 155)
        Label27.Name = "Label27"
        Label27.Size = New Size(51, 13)
        Label27.TabIndex = 0
        Label27.Text = "Vergi No:"
        ' 
        ' txtYükleniciVergiDairesi
        ' 
        txtYükleniciVergiDairesi.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(128))
        txtYükleniciVergiDairesi.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        txtYükleniciVergiDairesi.Location = New Point(146, 149)
        txtYükleniciVergiDairesi.Name = "txtYükleniciVergiDairesi"
        txtYükleniciVergiDairesi.Size = New Size(151, 20)
        txtYükleniciVergiDairesi.TabIndex = 6
        ' 
        ' Label26
        ' 
        Label26.AutoSize = True
        Label26.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Label26.Location = New Point(70, 152)
        Label26.Name = "Label26"
        Label26.Size = New Size(69, 13)
        Label26.TabIndex = 0
        Label26.Text = "Vergi Dairesi:"
        ' 
        ' txtYükleniciTel
        ' 
        txtYükleniciTel.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(128))
        txtYükleniciTel.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        txtYükleniciTel.Location = New Point(146, 123)
        txtYükleniciTel.Name = "txtYükleniciTel"
        txtYükleniciTel.Size = New Size(346, 20)
        txtYükleniciTel.TabIndex = 5
        ' 
        ' Label14
        ' 
        Label14.AutoSize = True
        Label14.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Label14.Location = New Point(70, 126)
        Label14.Name = "Label14"
        Label14.Size = New Size(25, 13)
        Label14.TabIndex = 0
        Label14.Text = "Tel:"
        ' 
        ' Label10
        ' 
        Label10.AutoSize = True
        Label10.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Label10.Location = New Point(70, 22)
        Label10.Name = "Label10"
        Label10.Size = New Size(25, 13)
        Label10.TabIndex = 0
        Label10.Text = "Adı:"
        ' 
        ' txtYükleniciAdi
        ' 
        txtYükleniciAdi.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        txtYükleniciAdi.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(128))
        txtYükleniciAdi.DropDownStyle = ComboBoxStyle.DropDownList
        txtYükleniciAdi.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        txtYükleniciAdi.FormattingEnabled = True
        txtYükleniciAdi.Location = New Point(146, 19)
        txtYükleniciAdi.Name = "txtYükleniciAdi"
        txtYükleniciAdi.Size = New Size(725, 21)
        txtYükleniciAdi.Sorted = True
        txtYükleniciAdi.TabIndex = 1
        ' 
        ' txtYükleniciAdres
        ' 
        txtYükleniciAdres.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        txtYükleniciAdres.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(128))
        txtYükleniciAdres.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        txtYükleniciAdres.Location = New Point(146, 97)
        txtYükleniciAdres.Name = "txtYükleniciAdres"
        txtYükleniciAdres.Size = New Size(725, 20)
        txtYükleniciAdres.TabIndex = 4
        ' 
        ' Label11
        ' 
        Label11.AutoSize = True
        Label11.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Label11.Location = New Point(70, 48)
        Label11.Name = "Label11"
        Label11.Size = New Size(17, 13)
        Label11.TabIndex = 0
        Label11.Text = "İli:"
        ' 
        ' Label13
        ' 
        Label13.AutoSize = True
        Label13.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Label13.Location = New Point(70, 100)
        Label13.Name = "Label13"
        Label13.Size = New Size(39, 13)
        Label13.TabIndex = 0
        Label13.Text = "Adresi:"
        ' 
        ' txtYükleniciİl
        ' 
        txtYükleniciİl.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(128))
        txtYükleniciİl.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        txtYükleniciİl.Location = New Point(146, 45)
        txtYükleniciİl.Name = "txtYükleniciİl"
        txtYükleniciİl.Size = New Size(346, 20)
        txtYükleniciİl.TabIndex = 2
        ' 
        ' txtYükleniciİlce
        ' 
        txtYükleniciİlce.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(128))
        txtYükleniciİlce.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        txtYükleniciİlce.Location = New Point(146, 71)
        txtYükleniciİlce.Name = "txtYükleniciİlce"
        txtYükleniciİlce.Size = New Size(346, 20)
        txtYükleniciİlce.TabIndex = 3
        ' 
        ' Label12
        ' 
        Label12.AutoSize = True
        Label12.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Label12.Location = New Point(70, 74)
        Label12.Name = "Label12"
        Label12.Size = New Size(34, 13)
        Label12.TabIndex = 0
        Label12.Text = "İlçesi:"
        ' 
        ' GroupBox4
        ' 
        GroupBox4.Controls.Add(txtİdareVergiNo)
        GroupBox4.Controls.Add(Label21)
        GroupBox4.Controls.Add(txtİdareVergiDairesi)
        GroupBox4.Controls.Add(Label29)
        GroupBox4.Controls.Add(txtTeslimSekli)
        GroupBox4.Controls.Add(Label25)
        GroupBox4.Controls.Add(txtTeslimatAdresi)
        GroupBox4.Controls.Add(Label24)
        GroupBox4.Controls.Add(txtİdareTel)
        GroupBox4.Controls.Add(Label9)
        GroupBox4.Controls.Add(txtİdareAdres)
        GroupBox4.Controls.Add(Label8)
        GroupBox4.Controls.Add(txtİdareİlce)
        GroupBox4.Controls.Add(Label7)
        GroupBox4.Controls.Add(txtİdareil)
        GroupBox4.Controls.Add(Label6)
        GroupBox4.Controls.Add(txtİdareAdi)
        GroupBox4.Controls.Add(Label5)
        GroupBox4.Dock = DockStyle.Top
        GroupBox4.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        GroupBox4.Location = New Point(3, 16)
        GroupBox4.Name = "GroupBox4"
        GroupBox4.Size = New Size(896, 203)
        GroupBox4.TabIndex = 0
        GroupBox4.TabStop = False
        GroupBox4.Text = "İDARE"
        ' 
        ' txtİdareVergiNo
        ' 
        txtİdareVergiNo.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(128))
        txtİdareVergiNo.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        txtİdareVergiNo.Location = New Point(370, 165)
        txtİdareVergiNo.Name = "txtİdareVergiNo"
        txtİdareVergiNo.Size = New Size(122, 20)
        txtİdareVergiNo.TabIndex = 7
        ' 
        ' Label21
        ' 
        Label21.AutoSize = True
        Label21.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Label21.Location = New Point(315, 168)
        Label21.Name = "Label21"
        Label21.Size = New Size(51, 13)
        Label21.TabIndex = 8
        Label21.Text = "Vergi No:"
        ' 
        ' txtİdareVergiDairesi
        ' 
        txtİdareVergiDairesi.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(128))
        txtİdareVergiDairesi.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        txtİdareVergiDairesi.Location = New Point(146, 162)
        txtİdareVergiDairesi.Name = "txtİdareVergiDairesi"
        txtİdareVergiDairesi.Size = New Size(151, 20)
        txtİdareVergiDairesi.TabIndex = 6
        ' 
        ' Label29
        ' 
        Label29.AutoSize = True
        Label29.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Label29.Location = New Point(70, 165)
        Label29.Name = "Label29"
        Label29.Size = New Size(69, 13)
        Label29.TabIndex = 9
        Label29.Text = "Vergi Dairesi:"
        ' 
        ' txtTeslimSekli
        ' 
        txtTeslimSekli.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        txtTeslimSekli.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(128))
        txtTeslimSekli.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        txtTeslimSekli.Location = New Point(519, 113)
        txtTeslimSekli.Multiline = True
        txtTeslimSekli.Name = "txtTeslimSekli"
        txtTeslimSekli.ScrollBars = ScrollBars.Vertical
        txtTeslimSekli.Size = New Size(350, 72)
        txtTeslimSekli.TabIndex = 9
        ' 
        ' Label25
        ' 
        Label25.AutoSize = True
        Label25.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Label25.Location = New Point(527, 97)
        Label25.Name = "Label25"
        Label25.Size = New Size(140, 13)
        Label25.TabIndex = 6
        Label25.Text = "Malzeme Teslim Alma Şekli :"
        ' 
        ' txtTeslimatAdresi
        ' 
        txtTeslimatAdresi.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        txtTeslimatAdresi.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(128))
        txtTeslimatAdresi.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        txtTeslimatAdresi.Location = New Point(519, 32)
        txtTeslimatAdresi.Multiline = True
        txtTeslimatAdresi.Name = "txtTeslimatAdresi"
        txtTeslimatAdresi.ScrollBars = ScrollBars.Vertical
        txtTeslimatAdresi.Size = New Size(350, 50)
        txtTeslimatAdresi.TabIndex = 8
        ' 
        ' Label24
        ' 
        Label24.AutoSize = True
        Label24.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Label24.Location = New Point(527, 16)
        Label24.Name = "Label24"
        Label24.Size = New Size(135, 13)
        Label24.TabIndex = 4
        Label24.Text = "Malzeme Teslim Alma Yeri :"
        ' 
        ' txtİdareTel
        ' 
        txtİdareTel.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(128))
        txtİdareTel.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        txtİdareTel.Location = New Point(144, 136)
        txtİdareTel.Name = "txtİdareTel"
        txtİdareTel.Size = New Size(348, 20)
        txtİdareTel.TabIndex = 5
        ' 
        ' Label9
        ' 
        Label9.AutoSize = True
        Label9.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Label9.Location = New Point(70, 139)
        Label9.Name = "Label9"
        Label9.Size = New Size(25, 13)
        Label9.TabIndex = 0
        Label9.Text = "Tel:"
        ' 
        ' txtİdareAdres
        ' 
        txtİdareAdres.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(128))
        txtİdareAdres.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        txtİdareAdres.Location = New Point(144, 110)
        txtİdareAdres.Name = "txtİdareAdres"
        txtİdareAdres.Size = New Size(348, 20)
        txtİdareAdres.TabIndex = 4
        ' 
        ' Label8
        ' 
        Label8.AutoSize = True
        Label8.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Label8.Location = New Point(70, 113)
        Label8.Name = "Label8"
        Label8.Size = New Size(39, 13)
        Label8.TabIndex = 0
        Label8.Text = "Adresi:"
        ' 
        ' txtİdareİlce
        ' 
        txtİdareİlce.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(128))
        txtİdareİlce.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        txtİdareİlce.Location = New Point(144, 84)
        txtİdareİlce.Name = "txtİdareİlce"
        txtİdareİlce.Size = New Size(348, 20)
        txtİdareİlce.TabIndex = 3
        ' 
        ' Label7
        ' 
        Label7.AutoSize = True
        Label7.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Label7.Location = New Point(70, 87)
        Label7.Name = "Label7"
        Label7.Size = New Size(34, 13)
        Label7.TabIndex = 0
        Label7.Text = "İlçesi:"
        ' 
        ' txtİdareil
        ' 
        txtİdareil.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(128))
        txtİdareil.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        txtİdareil.Location = New Point(144, 58)
        txtİdareil.Name = "txtİdareil"
        txtİdareil.Size = New Size(348, 20)
        txtİdareil.TabIndex = 2
        ' 
        ' Label6
        ' 
        Label6.AutoSize = True
        Label6.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Label6.Location = New Point(70, 61)
        Label6.Name = "Label6"
        Label6.Size = New Size(17, 13)
        Label6.TabIndex = 0
        Label6.Text = "İli:"
        ' 
        ' txtİdareAdi
        ' 
        txtİdareAdi.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(128))
        txtİdareAdi.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        txtİdareAdi.Location = New Point(144, 32)
        txtİdareAdi.Name = "txtİdareAdi"
        txtİdareAdi.Size = New Size(348, 20)
        txtİdareAdi.TabIndex = 1
        ' 
        ' Label5
        ' 
        Label5.AutoSize = True
        Label5.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Label5.Location = New Point(70, 35)
        Label5.Name = "Label5"
        Label5.Size = New Size(25, 13)
        Label5.TabIndex = 0
        Label5.Text = "Adı:"
        ' 
        ' TabPage3
        ' 
        TabPage3.Controls.Add(GroupBox6)
        TabPage3.Location = New Point(4, 30)
        TabPage3.Name = "TabPage3"
        TabPage3.Size = New Size(984, 461)
        TabPage3.TabIndex = 2
        TabPage3.Text = "  MALZEMELER  "
        TabPage3.UseVisualStyleBackColor = True
        ' 
        ' GroupBox6
        ' 
        GroupBox6.BackColor = Color.MintCream
        GroupBox6.Controls.Add(GroupBox11)
        GroupBox6.Controls.Add(GroupBox12)
        GroupBox6.Dock = DockStyle.Fill
        GroupBox6.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        GroupBox6.Location = New Point(0, 0)
        GroupBox6.Name = "GroupBox6"
        GroupBox6.Size = New Size(984, 461)
        GroupBox6.TabIndex = 5
        GroupBox6.TabStop = False
        GroupBox6.Text = "MALZEME LİSTESİ"
        ' 
        ' GroupBox11
        ' 
        GroupBox11.Controls.Add(TxtMalzemeAdi)
        GroupBox11.Controls.Add(CBoxMalzemeSeçTümü)
        GroupBox11.Controls.Add(GridMalzemeler)
        GroupBox11.Dock = DockStyle.Fill
        GroupBox11.Location = New Point(3, 65)
        GroupBox11.Name = "GroupBox11"
        GroupBox11.Size = New Size(978, 393)
        GroupBox11.TabIndex = 14
        GroupBox11.TabStop = False
        ' 
        ' TxtMalzemeAdi
        ' 
        TxtMalzemeAdi.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(128))
        TxtMalzemeAdi.Font = New Font("Microsoft Sans Serif", 10F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        TxtMalzemeAdi.Location = New Point(388, 82)
        TxtMalzemeAdi.Name = "TxtMalzemeAdi"
        TxtMalzemeAdi.Size = New Size(199, 23)
        TxtMalzemeAdi.TabIndex = 15
        ' 
        ' CBoxMalzemeSeçTümü
        ' 
        CBoxMalzemeSeçTümü.BackColor = Color.White
        CBoxMalzemeSeçTümü.CheckAlign = ContentAlignment.TopCenter
        CBoxMalzemeSeçTümü.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        CBoxMalzemeSeçTümü.Location = New Point(59, 45)
        CBoxMalzemeSeçTümü.Name = "CBoxMalzemeSeçTümü"
        CBoxMalzemeSeçTümü.Size = New Size(44, 38)
        CBoxMalzemeSeçTümü.TabIndex = 14
        CBoxMalzemeSeçTümü.Text = "SEÇ"
        CBoxMalzemeSeçTümü.TextAlign = ContentAlignment.BottomCenter
        CBoxMalzemeSeçTümü.UseVisualStyleBackColor = False
        ' 
        ' GridMalzemeler
        ' 
        GridMalzemeler.AllowUserToAddRows = False
        GridMalzemeler.AllowUserToDeleteRows = False
        GridMalzemeler.AllowUserToResizeColumns = False
        GridMalzemeler.AllowUserToResizeRows = False
        DataGridViewCellStyle62.Alignment = DataGridViewContentAlignment.BottomCenter
        DataGridViewCellStyle62.BackColor = SystemColors.Control
        DataGridViewCellStyle62.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        DataGridViewCellStyle62.ForeColor = SystemColors.WindowText
        DataGridViewCellStyle62.SelectionBackColor = SystemColors.Highlight
        DataGridViewCellStyle62.SelectionForeColor = SystemColors.HighlightText
        DataGridViewCellStyle62.WrapMode = DataGridViewTriState.True
        GridMalzemeler.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle62
        GridMalzemeler.ColumnHeadersHeight = 50
        GridMalzemeler.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        GridMalzemeler.Columns.AddRange(New DataGridViewColumn() {DataGridViewTextBoxColumn4, DataGridViewCheckBoxColumn1, DataGridViewTextBoxColumn6, DataGridViewTextBoxColumn7, DataGridViewTextBoxColumn8, DataGridViewTextBoxColumn9, Column1})
        GridMalzemeler.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle63.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle63.BackColor = SystemColors.Window
        DataGridViewCellStyle63.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        DataGridViewCellStyle63.ForeColor = SystemColors.ControlText
        DataGridViewCellStyle63.SelectionBackColor = SystemColors.Highlight
        DataGridViewCellStyle63.SelectionForeColor = SystemColors.HighlightText
        DataGridViewCellStyle63.WrapMode = DataGridViewTriState.False
        GridMalzemeler.DefaultCellStyle = DataGridViewCellStyle63
        GridMalzemeler.Dock = DockStyle.Fill
        GridMalzemeler.Location = New Point(3, 16)
        GridMalzemeler.MultiSelect = False
        GridMalzemeler.Name = "GridMalzemeler"
        DataGridViewCellStyle64.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle64.BackColor = SystemColors.Control
        DataGridViewCellStyle64.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        DataGridViewCellStyle64.ForeColor = SystemColors.WindowText
        DataGridViewCellStyle64.SelectionBackColor = SystemColors.Highlight
        DataGridViewCellStyle64.SelectionForeColor = SystemColors.HighlightText
        DataGridViewCellStyle64.WrapMode = DataGridViewTriState.True
        GridMalzemeler.RowHeadersDefaultCellStyle = DataGridViewCellStyle64
        GridMalzemeler.RowHeadersVisible = False
        GridMalzemeler.RowHeadersWidth = 44
        GridMalzemeler.RowTemplate.Height = 24
        GridMalzemeler.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        GridMalzemeler.Size = New Size(972, 374)
        GridMalzemeler.TabIndex = 13
        ' 
        ' DataGridViewTextBoxColumn4
        ' 
        DataGridViewTextBoxColumn4.FillWeight = 22F
        DataGridViewTextBoxColumn4.HeaderText = "SR"
        DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        ' 
        ' DataGridViewCheckBoxColumn1
        ' 
        DataGridViewCheckBoxColumn1.FillWeight = 22F
        DataGridViewCheckBoxColumn1.HeaderText = "SEÇ"
        DataGridViewCheckBoxColumn1.Name = "DataGridViewCheckBoxColumn1"
        ' 
        ' DataGridViewTextBoxColumn6
        ' 
        DataGridViewTextBoxColumn6.FillWeight = 66F
        DataGridViewTextBoxColumn6.HeaderText = "CİNSİ"
        DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        ' 
        ' DataGridViewTextBoxColumn7
        ' 
        DataGridViewTextBoxColumn7.FillWeight = 33F
        DataGridViewTextBoxColumn7.HeaderText = "KODU"
        DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        ' 
        ' DataGridViewTextBoxColumn8
        ' 
        DataGridViewTextBoxColumn8.FillWeight = 133F
        DataGridViewTextBoxColumn8.HeaderText = "MALZEME ADI"
        DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        ' 
        ' DataGridViewTextBoxColumn9
        ' 
        DataGridViewTextBoxColumn9.FillWeight = 44F
        DataGridViewTextBoxColumn9.HeaderText = "BİRİMİ"
        DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        ' 
        ' Column1
        ' 
        DataGridViewCellStyle65.Alignment = DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle65.BackColor = Color.LightGreen
        DataGridViewCellStyle65.Format = "N2"
        DataGridViewCellStyle65.NullValue = "0"
        Column1.DefaultCellStyle = DataGridViewCellStyle65
        Column1.FillWeight = 55F
        Column1.HeaderText = "BİRİM FİYATI (KDV Hariç)"
        Column1.Name = "Column1"
        ' 
        ' GroupBox12
        ' 
        GroupBox12.Controls.Add(CBoxCins)
        GroupBox12.Controls.Add(BtnSatirEkle)
        GroupBox12.Controls.Add(BtnSatirSil)
        GroupBox12.Controls.Add(Label20)
        GroupBox12.Controls.Add(BtnGöster)
        GroupBox12.Controls.Add(Button1)
        GroupBox12.Dock = DockStyle.Top
        GroupBox12.Location = New Point(3, 16)
        GroupBox12.Name = "GroupBox12"
        GroupBox12.Size = New Size(978, 49)
        GroupBox12.TabIndex = 15
        GroupBox12.TabStop = False
        ' 
        ' CBoxCins
        ' 
        CBoxCins.BackColor = Color.FromArgb(CByte(255), CByte(255), CByte(192))
        CBoxCins.DropDownStyle = ComboBoxStyle.DropDownList
        CBoxCins.Font = New Font("Microsoft Sans Serif", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        CBoxCins.FormattingEnabled = True
        CBoxCins.Location = New Point(71, 19)
        CBoxCins.Name = "CBoxCins"
        CBoxCins.Size = New Size(366, 23)
        CBoxCins.Sorted = True
        CBoxCins.TabIndex = 1
        ' 
        ' BtnSatirEkle
        ' 
        BtnSatirEkle.Font = New Font("Microsoft Sans Serif", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        BtnSatirEkle.Location = New Point(535, 19)
        BtnSatirEkle.Name = "BtnSatirEkle"
        BtnSatirEkle.Size = New Size(34, 23)
        BtnSatirEkle.TabIndex = 3
        BtnSatirEkle.Text = "+"
        ToolTip1.SetToolTip(BtnSatirEkle, "Satır Ekle")
        BtnSatirEkle.UseVisualStyleBackColor = True
        ' 
        ' BtnSatirSil
        ' 
        BtnSatirSil.Enabled = False
        BtnSatirSil.Font = New Font("Microsoft Sans Serif", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        BtnSatirSil.Location = New Point(573, 19)
        BtnSatirSil.Name = "BtnSatirSil"
        BtnSatirSil.Size = New Size(34, 23)
        BtnSatirSil.TabIndex = 4
        BtnSatirSil.Text = "-"
        ToolTip1.SetToolTip(BtnSatirSil, "Satır Sil")
        BtnSatirSil.UseVisualStyleBackColor = True
        ' 
        ' Label20
        ' 
        Label20.AutoSize = True
        Label20.Font = New Font("Microsoft Sans Serif", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Label20.Location = New Point(24, 22)
        Label20.Name = "Label20"
        Label20.Size = New Size(41, 15)
        Label20.TabIndex = 9
        Label20.Text = "CİNSİ:"
        ' 
        ' BtnGöster
        ' 
        BtnGöster.Font = New Font("Microsoft Sans Serif", 8F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        BtnGöster.Location = New Point(443, 19)
        BtnGöster.Name = "BtnGöster"
        BtnGöster.Size = New Size(69, 23)
        BtnGöster.TabIndex = 2
        BtnGöster.Text = "GÖSTER"
        BtnGöster.UseVisualStyleBackColor = True
        ' 
        ' Button1
        ' 
        Button1.Font = New Font("Microsoft Sans Serif", 8F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        Button1.Location = New Point(443, 19)
        Button1.Name = "Button1"
        Button1.Size = New Size(55, 23)
        Button1.TabIndex = 1
        Button1.Text = "Temizle"
        Button1.UseVisualStyleBackColor = True
        ' 
        ' TabPage4
        ' 
        TabPage4.Controls.Add(GroupBox14)
        TabPage4.Location = New Point(4, 30)
        TabPage4.Name = "TabPage4"
        TabPage4.Size = New Size(984, 461)
        TabPage4.TabIndex = 3
        TabPage4.Text = "  SÖZLEŞME METNİ  "
        TabPage4.UseVisualStyleBackColor = True
        ' 
        ' GroupBox14
        ' 
        GroupBox14.BackColor = Color.Lavender
        GroupBox14.Controls.Add(GridSözlesmeMetni)
        GroupBox14.Controls.Add(GroupBox15)
        GroupBox14.Dock = DockStyle.Fill
        GroupBox14.Location = New Point(0, 0)
        GroupBox14.Name = "GroupBox14"
        GroupBox14.Size = New Size(984, 461)
        GroupBox14.TabIndex = 0
        GroupBox14.TabStop = False
        GroupBox14.Text = "SÖZLEŞME METNİ"
        ' 
        ' GridSözlesmeMetni
        ' 
        GridSözlesmeMetni.AllowUserToAddRows = False
        GridSözlesmeMetni.AllowUserToDeleteRows = False
        GridSözlesmeMetni.AllowUserToOrderColumns = True
        DataGridViewCellStyle66.BackColor = Color.Azure
        GridSözlesmeMetni.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle66
        GridSözlesmeMetni.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        GridSözlesmeMetni.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle67.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle67.BackColor = SystemColors.Control
        DataGridViewCellStyle67.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        DataGridViewCellStyle67.ForeColor = SystemColors.WindowText
        DataGridViewCellStyle67.SelectionBackColor = SystemColors.Highlight
        DataGridViewCellStyle67.SelectionForeColor = SystemColors.HighlightText
        DataGridViewCellStyle67.WrapMode = DataGridViewTriState.True
        GridSözlesmeMetni.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle67
        GridSözlesmeMetni.ColumnHeadersHeight = 38
        GridSözlesmeMetni.Columns.AddRange(New DataGridViewColumn() {Column5, DataGridViewTextBoxColumn10, DataGridViewTextBoxColumn14, DataGridViewTextBoxColumn15})
        DataGridViewCellStyle68.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle68.BackColor = SystemColors.Window
        DataGridViewCellStyle68.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        DataGridViewCellStyle68.ForeColor = SystemColors.ControlText
        DataGridViewCellStyle68.SelectionBackColor = SystemColors.Highlight
        DataGridViewCellStyle68.SelectionForeColor = SystemColors.HighlightText
        DataGridViewCellStyle68.WrapMode = DataGridViewTriState.False
        GridSözlesmeMetni.DefaultCellStyle = DataGridViewCellStyle68
        GridSözlesmeMetni.Dock = DockStyle.Fill
        GridSözlesmeMetni.Location = New Point(3, 62)
        GridSözlesmeMetni.MultiSelect = False
        GridSözlesmeMetni.Name = "GridSözlesmeMetni"
        DataGridViewCellStyle69.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle69.BackColor = SystemColors.Control
        DataGridViewCellStyle69.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        DataGridViewCellStyle69.ForeColor = SystemColors.WindowText
        DataGridViewCellStyle69.SelectionBackColor = SystemColors.Highlight
        DataGridViewCellStyle69.SelectionForeColor = SystemColors.HighlightText
        DataGridViewCellStyle69.WrapMode = DataGridViewTriState.True
        GridSözlesmeMetni.RowHeadersDefaultCellStyle = DataGridViewCellStyle69
        GridSözlesmeMetni.RowHeadersVisible = False
        GridSözlesmeMetni.RowHeadersWidth = 44
        GridSözlesmeMetni.RowTemplate.Height = 88
        GridSözlesmeMetni.SelectionMode = DataGridViewSelectionMode.CellSelect
        GridSözlesmeMetni.Size = New Size(978, 396)
        GridSözlesmeMetni.TabIndex = 14
        ' 
        ' Column5
        ' 
        Column5.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle70.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle70.Format = "N0"
        DataGridViewCellStyle70.NullValue = "0"
        Column5.DefaultCellStyle = DataGridViewCellStyle70
        Column5.FillWeight = 11F
        Column5.HeaderText = "SR"
        Column5.Name = "Column5"
        Column5.Width = 50
        ' 
        ' DataGridViewTextBoxColumn10
        ' 
        DataGridViewTextBoxColumn10.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle71.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle71.Font = New Font("Microsoft Sans Serif", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        DataGridViewCellStyle71.Format = "N0"
        DataGridViewCellStyle71.NullValue = "0"
        DataGridViewCellStyle71.WrapMode = DataGridViewTriState.True
        DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle71
        DataGridViewTextBoxColumn10.FillWeight = 15F
        DataGridViewTextBoxColumn10.HeaderText = "MADDE NO"
        DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        DataGridViewTextBoxColumn10.Width = 138
        ' 
        ' DataGridViewTextBoxColumn14
        ' 
        DataGridViewTextBoxColumn14.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle72.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle72.Font = New Font("Microsoft Sans Serif", 9F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        DataGridViewCellStyle72.WrapMode = DataGridViewTriState.True
        DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle72
        DataGridViewTextBoxColumn14.FillWeight = 55F
        DataGridViewTextBoxColumn14.HeaderText = "MADDE BAŞLIĞI"
        DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        DataGridViewTextBoxColumn14.Width = 233
        ' 
        ' DataGridViewTextBoxColumn15
        ' 
        DataGridViewTextBoxColumn15.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle73.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle73.Font = New Font("Microsoft Sans Serif", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(162))
        DataGridViewCellStyle73.NullValue = Nothing
        DataGridViewCellStyle73.WrapMode = DataGridViewTriState.True
        DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle73
        DataGridViewTextBoxColumn15.FillWeight = 177F
        DataGridViewTextBoxColumn15.HeaderText = "MADDE METNİ"
        DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        ' 
        ' GroupBox15
        ' 
        GroupBox15.Controls.Add(BtnExcel)
        GroupBox15.Controls.Add(BtnSözYazdır)
        GroupBox15.Controls.Add(BtnSözlesmeGüncelle)
        GroupBox15.Controls.Add(BtnSözlesmeBilgiGetir)
        GroupBox15.Dock = DockStyle.Top
        GroupBox15.Location = New Point(3, 16)
        GroupBox15.Name = "GroupBox15"
        GroupBox15.Size = New Size(978, 46)
        GroupBox15.TabIndex = 15
        GroupBox15.TabStop = False
        ' 
        ' BtnExcel
        ' 
        BtnExcel.Dock = DockStyle.Left
        BtnExcel.Location = New Point(680, 16)
        BtnExcel.Name = "BtnExcel"
        BtnExcel.Size = New Size(218, 27)
        BtnExcel.TabIndex = 3
        BtnExcel.Text = "SÖZLEŞMEYİ EXCEL' E AKTAR"
        BtnExcel.UseVisualStyleBackColor = True
        ' 
        ' BtnSözYazdır
        ' 
        BtnSözYazdır.Dock = DockStyle.Left
        BtnSözYazdır.Location = New Point(462, 16)
        BtnSözYazdır.Name = "BtnSözYazdır"
        BtnSözYazdır.Size = New Size(218, 27)
        BtnSözYazdır.TabIndex = 2
        BtnSözYazdır.Text = "SÖZLEŞME YAZDIR - PDF"
        BtnSözYazdır.UseVisualStyleBackColor = True
        ' 
        ' BtnSözlesmeGüncelle
        ' 
        BtnSözlesmeGüncelle.Dock = DockStyle.Left
        BtnSözlesmeGüncelle.Font = New Font("Microsoft Sans Serif", 8.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(162))
        BtnSözlesmeGüncelle.Location = New Point(226, 16)
        BtnSözlesmeGüncelle.Name = "BtnSözlesmeGüncelle"
        BtnSözlesmeGüncelle.Size = New Size(236, 27)
        BtnSözlesmeGüncelle.TabIndex = 1
        BtnSözlesmeGüncelle.Text = "METNİ GÜNCELLE / KAYDET"
        BtnSözlesmeGüncelle.UseVisualStyleBackColor = True
        ' 
        ' BtnSözlesmeBilgiGetir
        ' 
        BtnSözlesmeBilgiGetir.Dock = DockStyle.Left
        BtnSözlesmeBilgiGetir.Location = New Point(3, 16)
        BtnSözlesmeBilgiGetir.Name = "BtnSözlesmeBilgiGetir"
        BtnSözlesmeBilgiGetir.Size = New Size(223, 27)
        BtnSözlesmeBilgiGetir.TabIndex = 4
        BtnSözlesmeBilgiGetir.Text = "SÖZLEŞME BİLGİLERİNİ GETİR"
        BtnSözlesmeBilgiGetir.UseVisualStyleBackColor = True
        ' 
        ' GroupBox8
        ' 
        GroupBox8.Controls.Add(BtnKapat)
        GroupBox8.Controls.Add(BtnSil)
        GroupBox8.Controls.Add(BtnKaydet)
        GroupBox8.Controls.Add(BtnYeni)
        GroupBox8.Dock = DockStyle.Top
        GroupBox8.Location = New Point(0, 0)
        GroupBox8.Name = "GroupBox8"
        GroupBox8.Size = New Size(1004, 56)
        GroupBox8.TabIndex = 0
        GroupBox8.TabStop = False
        ' 
        ' BtnKapat
        ' 
        BtnKapat.Dock = DockStyle.Left
        BtnKapat.Location = New Point(459, 16)
        BtnKapat.Name = "BtnKapat"
        BtnKapat.Size = New Size(152, 37)
        BtnKapat.TabIndex = 5
        BtnKapat.Text = "KAPAT"
        BtnKapat.UseVisualStyleBackColor = True
        ' 
        ' BtnSil
        ' 
        BtnSil.Dock = DockStyle.Left
        BtnSil.Location = New Point(307, 16)
        BtnSil.Name = "BtnSil"
        BtnSil.Size = New Size(152, 37)
        BtnSil.TabIndex = 2
        BtnSil.Text = "SİL"
        BtnSil.UseVisualStyleBackColor = True
        ' 
        ' BtnKaydet
        ' 
        BtnKaydet.Dock = DockStyle.Left
        BtnKaydet.Location = New Point(155, 16)
        BtnKaydet.Name = "BtnKaydet"
        BtnKaydet.Size = New Size(152, 37)
        BtnKaydet.TabIndex = 1
        BtnKaydet.Text = "KAYDET"
        BtnKaydet.UseVisualStyleBackColor = True
        ' 
        ' BtnYeni
        ' 
        BtnYeni.Dock = DockStyle.Left
        BtnYeni.Location = New Point(3, 16)
        BtnYeni.Name = "BtnYeni"
        BtnYeni.Size = New Size(152, 37)
        BtnYeni.TabIndex = 0
        BtnYeni.Text = "YENİ SÖZLEŞME"
        BtnYeni.UseVisualStyleBackColor = True
        ' 
        ' Frm40Sözlesmeler
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = Color.LemonChiffon
        ClientSize = New Size(1004, 589)
        Controls.Add(GroupBox1)
        Controls.Add(GroupBox8)
        FormBorderStyle = FormBorderStyle.FixedSingle
        MinimizeBox = False
        Name = "Frm40Sözlesmeler"
        StartPosition = FormStartPosition.CenterScreen
        Text = "SÖZLEŞMELER"
        GroupBox1.ResumeLayout(False)
        GroupBox2.ResumeLayout(False)
        TabControl1.ResumeLayout(False)
        TabPage5.ResumeLayout(False)
        GroupBox7.ResumeLayout(False)
        GroupBox9.ResumeLayout(False)
        CType(GridSözlesmeler, System.ComponentModel.ISupportInitialize).EndInit()
        GroupBox16.ResumeLayout(False)
        TabPage1.ResumeLayout(False)
        GroupBox10.ResumeLayout(False)
        GBoxBilgiler.ResumeLayout(False)
        GroupBox17.ResumeLayout(False)
        GroupBox17.PerformLayout()
        GroupBox13.ResumeLayout(False)
        GroupBox13.PerformLayout()
        CType(Gridİhaleler, System.ComponentModel.ISupportInitialize).EndInit()
        TabPage2.ResumeLayout(False)
        GBoxTaraflar.ResumeLayout(False)
        GroupBox5.ResumeLayout(False)
        GroupBox5.PerformLayout()
        GroupBox4.ResumeLayout(False)
        GroupBox4.PerformLayout()
        TabPage3.ResumeLayout(False)
        GroupBox6.ResumeLayout(False)
        GroupBox11.ResumeLayout(False)
        GroupBox11.PerformLayout()
        CType(GridMalzemeler, System.ComponentModel.ISupportInitialize).EndInit()
        GroupBox12.ResumeLayout(False)
        GroupBox12.PerformLayout()
        TabPage4.ResumeLayout(False)
        GroupBox14.ResumeLayout(False)
        CType(GridSözlesmeMetni, System.ComponentModel.ISupportInitialize).EndInit()
        GroupBox15.ResumeLayout(False)
        GroupBox8.ResumeLayout(False)
        ResumeLayout(False)
    End Sub

End Class
