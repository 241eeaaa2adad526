Partial Class Frm30DogrudanTemin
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

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.GBoxBilgiler = New System.Windows.Forms.GroupBox()
        Me.TxtMalzemeAdi = New System.Windows.Forms.TextBox()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.LBLmaliyetTutar3 = New System.Windows.Forms.Label()
        Me.CBoxMaliyet3Fazla = New System.Windows.Forms.ComboBox()
        Me.BtnMaliyet3 = New System.Windows.Forms.Button()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.CBoxMaliyet3 = New System.Windows.Forms.ComboBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.LBLmaliyetTutar2 = New System.Windows.Forms.Label()
        Me.CBoxMaliyet2Fazla = New System.Windows.Forms.ComboBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.BtnMaliyet2 = New System.Windows.Forms.Button()
        Me.CBoxMaliyet2 = New System.Windows.Forms.ComboBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.LBLmaliyetTutar1 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.BtnMaliyet1 = New System.Windows.Forms.Button()
        Me.CBoxMaliyet1 = New System.Windows.Forms.ComboBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.GBoxRaporlar = New System.Windows.Forms.GroupBox()
        Me.GBoxYüklenici = New System.Windows.Forms.GroupBox()
        Me.GBoxFaturaTarihi = New System.Windows.Forms.GroupBox()
        Me.LBLsözTürü = New System.Windows.Forms.Label()
        Me.CBoxMaliyet1Fazla = New System.Windows.Forms.ComboBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CBoxTanım = New System.Windows.Forms.ComboBox()
        Me.CBoxYükleniciFirma = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CBoxCins = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtNitelik = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtSeriNo = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.BtnSil = New System.Windows.Forms.Button()
        Me.BtnKaydet = New System.Windows.Forms.Button()
        Me.BtnYeni = New System.Windows.Forms.Button()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Gridihaleler = New System.Windows.Forms.DataGridView()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.BtnYazdir = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtKayıtNo = New System.Windows.Forms.TextBox()
        Me.CBoxİhlDurumu = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtYprojeNo = New System.Windows.Forms.TextBox()
        Me.DTimeTarih = New System.Windows.Forms.DateTimePicker()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtSayı = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtBütceTertibi = New System.Windows.Forms.TextBox()
        Me.CBoxihaleUsulü = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtİlan = New System.Windows.Forms.TextBox()
        Me.txtAvans = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtFiyatFarkı = New System.Windows.Forms.TextBox()
        Me.txtdökSatısBedeli = New System.Windows.Forms.TextBox()
        Me.CBoxSartname = New System.Windows.Forms.ComboBox()
        Me.CBoxSözleşme = New System.Windows.Forms.ComboBox()
        Me.txtMiktar = New System.Windows.Forms.TextBox()
        Me.txtMaliyet = New System.Windows.Forms.TextBox()
        Me.txtÖdenek = New System.Windows.Forms.TextBox()
        Me.CBoxYeterlilik = New System.Windows.Forms.ComboBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.GridMalzemeler = New System.Windows.Forms.DataGridView()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.CBoxMalzemeSeçTümü = New System.Windows.Forms.CheckBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.GridFirmalar = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CBoxFirmaSeçTümü = New System.Windows.Forms.CheckBox()
        Me.TxtFirmaAdi = New System.Windows.Forms.TextBox()
        Me.TxtFirmaKodu = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TxtFirmaAdres = New System.Windows.Forms.TextBox()
        Me.TxtFirmaVergiDairesi = New System.Windows.Forms.TextBox()
        Me.TxtFirmaYetkili2 = New System.Windows.Forms.TextBox()
        Me.TxtFirmaVerrgiNo = New System.Windows.Forms.TextBox()
        Me.TxtFirmaibanNo = New System.Windows.Forms.TextBox()
        Me.TxtFirmaMail = New System.Windows.Forms.TextBox()
        Me.TxtFirmaYetkili1 = New System.Windows.Forms.TextBox()
        Me.TxtFirmaTelNo2 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TxtFirmaTelno1 = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TxtFirmailçe = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TxtFirmail = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.LBoxKomisyon = New System.Windows.Forms.ListBox()
        Me.GridKomisyonÜyeleri = New System.Windows.Forms.DataGridView()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BtnKomisyonEkle = New System.Windows.Forms.Button()
        Me.BtnKomisyonDüzenle = New System.Windows.Forms.Button()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.txtKomisyon = New System.Windows.Forms.TextBox()
        Me.BtnKomsiyonSec = New System.Windows.Forms.Button()
        Me.BtnKomisyonSil = New System.Windows.Forms.Button()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.BtnTeklif1 = New System.Windows.Forms.Button()
        Me.CBoxTeklif1 = New System.Windows.Forms.ComboBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.CBoxTeklif3Fazla = New System.Windows.Forms.ComboBox()
        Me.BtnTeklif3 = New System.Windows.Forms.Button()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.CBoxTeklif3 = New System.Windows.Forms.ComboBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.CBoxTeklif2Fazla = New System.Windows.Forms.ComboBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.BtnTeklif2 = New System.Windows.Forms.Button()
        Me.CBoxTeklif2 = New System.Windows.Forms.ComboBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.LBLteklifTutar3 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.LBLteklifTutar2 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.LBLteklifTutar1 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.BtnYazMalzemeTalep = New System.Windows.Forms.Button()
        Me.DTmalzemeTalep = New System.Windows.Forms.DateTimePicker()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.DTFaturaTarihi = New System.Windows.Forms.DateTimePicker()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.BtnYazİhaleOnay = New System.Windows.Forms.Button()
        Me.DTihaleOnay = New System.Windows.Forms.DateTimePicker()
        Me.BtnYazPiyasaArastirma = New System.Windows.Forms.Button()
        Me.DTpiyasaAraştırma = New System.Windows.Forms.DateTimePicker()
        Me.BtnYazYanTekilf2 = New System.Windows.Forms.Button()
        Me.DTyanTeklif2 = New System.Windows.Forms.DateTimePicker()
        Me.BtnYazYanTekilf1 = New System.Windows.Forms.Button()
        Me.DTYanTeklif1 = New System.Windows.Forms.DateTimePicker()
        Me.BtnYazAsilTeklif = New System.Windows.Forms.Button()
        Me.DTAsılTeklif = New System.Windows.Forms.DateTimePicker()
        Me.BtnYazYaklaşıkMaliyet = New System.Windows.Forms.Button()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.DTyaklaşıkMaliyet = New System.Windows.Forms.DateTimePicker()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.BtnYazMuayeneKabulKom = New System.Windows.Forms.Button()
        Me.DTmuayeneKabul = New System.Windows.Forms.DateTimePicker()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.GBoxOnaylayanlar = New System.Windows.Forms.GroupBox()
        Me.txtOnayMüdürAdSoyad = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.BtnOnayKaydet = New System.Windows.Forms.Button()
        Me.txtOnayMüdYrdGörev = New System.Windows.Forms.TextBox()
        Me.txtOnayMüdürGörev = New System.Windows.Forms.TextBox()
        Me.txtOnayMüdYrdAdSoyad = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtOnayMalzemeTalepGörev = New System.Windows.Forms.TextBox()
        Me.txtOnayMalzemeTalepAdSoyad = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.txtOnayTeknikMüdYrdGörev = New System.Windows.Forms.TextBox()
        Me.txtOnayTeknikMüdYrdAdSoyad = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.txtOnayTeknikMüdYrdBirim = New System.Windows.Forms.TextBox()
        Me.txtOnayMalzemeTalepBirim = New System.Windows.Forms.TextBox()
        Me.txtOnayMüdYrdBirim = New System.Windows.Forms.TextBox()
        Me.txtOnayMüdürBirim = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.CBoxİmzaYaklaşıkMaliyet = New System.Windows.Forms.ComboBox()
        Me.CBoxİmzaMuayeneKabul = New System.Windows.Forms.ComboBox()
        Me.CBoxİmzaPiyasaAraştırma = New System.Windows.Forms.ComboBox()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.txtAciklama = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        CType(Me.Gridihaleler, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridMalzemeler, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridFirmalar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridKomisyonÜyeleri, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage10.Name = "TabPage10"
        Me.Label54.Name = "Label54"
        Me.Label54.Text = "Fiyatlar asıl teklifin kalemlerinden, seçilen oranda artırılarak gelir."
        Me.Label53.Name = "Label53"
        Me.Label53.Text = "Yaklaşık maliyet, teklif vermeyen üç firmanın fiyatlarından hesaplanır."
        Me.GBoxBilgiler.Name = "GBoxBilgiler"
        Me.GBoxBilgiler.Text = "DOĞRUDAN TEMİN BİLGİLERİ"
        Me.TxtMalzemeAdi.Name = "TxtMalzemeAdi"
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Text = "YAKLAŞIK MALİYET 3"
        Me.LBLmaliyetTutar3.Name = "LBLmaliyetTutar3"
        Me.LBLmaliyetTutar3.Text = "0"
        Me.CBoxMaliyet3Fazla.Name = "CBoxMaliyet3Fazla"
        Me.BtnMaliyet3.Name = "BtnMaliyet3"
        Me.BtnMaliyet3.Text = "MALİYET 3 GİR"
        Me.Label56.Name = "Label56"
        Me.Label56.Text = "Maliyetin kalemleri"
        Me.Label63.Name = "Label63"
        Me.Label63.Text = "Maliyet tutarı"
        Me.CBoxMaliyet3.Name = "CBoxMaliyet3"
        Me.Label64.Name = "Label64"
        Me.Label64.Text = "Asıl tekliften fazla (%)"
        Me.Label65.Name = "Label65"
        Me.Label65.Text = "Firma"
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Text = "YAKLAŞIK MALİYET 2"
        Me.LBLmaliyetTutar2.Name = "LBLmaliyetTutar2"
        Me.LBLmaliyetTutar2.Text = "0"
        Me.CBoxMaliyet2Fazla.Name = "CBoxMaliyet2Fazla"
        Me.Label67.Name = "Label67"
        Me.Label67.Text = "Maliyetin kalemleri"
        Me.Label68.Name = "Label68"
        Me.Label68.Text = "Maliyet tutarı"
        Me.Label69.Name = "Label69"
        Me.Label69.Text = "Asıl tekliften fazla (%)"
        Me.BtnMaliyet2.Name = "BtnMaliyet2"
        Me.BtnMaliyet2.Text = "MALİYET 2 GİR"
        Me.CBoxMaliyet2.Name = "CBoxMaliyet2"
        Me.Label70.Name = "Label70"
        Me.Label70.Text = "Firma"
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Text = "YAKLAŞIK MALİYET 1"
        Me.LBLmaliyetTutar1.Name = "LBLmaliyetTutar1"
        Me.LBLmaliyetTutar1.Text = "0"
        Me.Label72.Name = "Label72"
        Me.Label72.Text = "Asıl tekliften fazla (%)"
        Me.BtnMaliyet1.Name = "BtnMaliyet1"
        Me.BtnMaliyet1.Text = "MALİYET 1 GİR"
        Me.CBoxMaliyet1.Name = "CBoxMaliyet1"
        Me.Label73.Name = "Label73"
        Me.Label73.Text = "Firma"
        Me.GBoxRaporlar.Name = "GBoxRaporlar"
        Me.GBoxRaporlar.Text = "RAPORLAR"
        Me.GBoxYüklenici.Name = "GBoxYüklenici"
        Me.GBoxYüklenici.Text = "YÜKLENİCİ FİRMA"
        Me.GBoxFaturaTarihi.Name = "GBoxFaturaTarihi"
        Me.GBoxFaturaTarihi.Text = "FATURA"
        Me.LBLsözTürü.Name = "LBLsözTürü"
        Me.LBLsözTürü.Text = ""
        Me.CBoxMaliyet1Fazla.Name = "CBoxMaliyet1Fazla"
        Me.Label55.Name = "Label55"
        Me.Label55.Text = "Maliyet tutarı"
        Me.Label66.Name = "Label66"
        Me.Label66.Text = "Maliyetin kalemleri"
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Text = ""
        Me.CBoxTanım.Name = "CBoxTanım"
        Me.CBoxYükleniciFirma.Name = "CBoxYükleniciFirma"
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Yüklenici Firma"
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Kullanılabilir Ödenek Tutarı (KDV Dahil)"
        Me.CBoxCins.Name = "CBoxCins"
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Malzeme Cinsi"
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Yaklaşık Maliyet (KDV Hariç) (TL)"
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "İşin Miktarı"
        Me.txtNitelik.Name = "txtNitelik"
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "İşin Niteliği"
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "İşin Tanımı"
        Me.txtSeriNo.Name = "txtSeriNo"
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Seri No"
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Text = ""
        Me.Button2.Name = "Button2"
        Me.Button2.Text = "KAPAT"
        Me.BtnSil.Name = "BtnSil"
        Me.BtnSil.Text = "SİL"
        Me.BtnKaydet.Name = "BtnKaydet"
        Me.BtnKaydet.Text = "KAYDET"
        Me.BtnYeni.Name = "BtnYeni"
        Me.BtnYeni.Text = "YENİ"
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Text = "DOĞRUDAN TEMİN KAYITLARI"
        Me.Gridihaleler.Name = "Gridihaleler"
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Text = ""
        Me.BtnYazdir.Name = "BtnYazdir"
        Me.BtnYazdir.Text = "LİSTEYİ YAZDIR"
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "Kayıt No"
        Me.txtKayıtNo.Name = "txtKayıtNo"
        Me.CBoxİhlDurumu.Name = "CBoxİhlDurumu"
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "Seçili komisyon"
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Yatırım Proje Numarası (Varsa)"
        Me.txtYprojeNo.Name = "txtYprojeNo"
        Me.DTimeTarih.Name = "DTimeTarih"
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "Tarih"
        Me.txtSayı.Name = "txtSayı"
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "Sayı"
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "Bütçe Tertibi (Varsa)"
        Me.txtBütceTertibi.Name = "txtBütceTertibi"
        Me.CBoxihaleUsulü.Name = "CBoxihaleUsulü"
        Me.Label19.Name = "Label19"
        Me.Label19.Text = "İhale Usulü"
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "Avans Verilecekse Şartları"
        Me.txtİlan.Name = "txtİlan"
        Me.txtAvans.Name = "txtAvans"
        Me.Label18.Name = "Label18"
        Me.Label18.Text = "İlanın Şekli ve Adedi (Yapılacaksa)"
        Me.Label25.Name = "Label25"
        Me.Label25.Text = "Durumu"
        Me.Label24.Name = "Label24"
        Me.Label24.Text = "Yeterlilik Kriterlerinin Aranıp Aranmayacağı"
        Me.Label23.Name = "Label23"
        Me.Label23.Text = "Şartname Düzenlenip Düzenlenmeyeceği"
        Me.Label22.Name = "Label22"
        Me.Label22.Text = "Sözleşme Düzenlenip Düzenlenmeyeceği"
        Me.Label21.Name = "Label21"
        Me.Label21.Text = "Fiyat Farkı"
        Me.Label20.Name = "Label20"
        Me.Label20.Text = "İhale Dökümanı Satış Bedeli"
        Me.txtFiyatFarkı.Name = "txtFiyatFarkı"
        Me.txtdökSatısBedeli.Name = "txtdökSatısBedeli"
        Me.CBoxSartname.Name = "CBoxSartname"
        Me.CBoxSözleşme.Name = "CBoxSözleşme"
        Me.txtMiktar.Name = "txtMiktar"
        Me.txtMaliyet.Name = "txtMaliyet"
        Me.txtÖdenek.Name = "txtÖdenek"
        Me.CBoxYeterlilik.Name = "CBoxYeterlilik"
        Me.TabControl1.Name = "TabControl1"
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage5.Name = "TabPage5"
        Me.GridMalzemeler.Name = "GridMalzemeler"
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Text = ""
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Text = "MALZEMELER"
        Me.CBoxMalzemeSeçTümü.Name = "CBoxMalzemeSeçTümü"
        Me.CBoxMalzemeSeçTümü.Text = ""
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Text = "TEKLİF VERECEK FİRMALAR"
        Me.GridFirmalar.Name = "GridFirmalar"
        Me.CBoxFirmaSeçTümü.Name = "CBoxFirmaSeçTümü"
        Me.CBoxFirmaSeçTümü.Text = ""
        Me.TxtFirmaAdi.Name = "TxtFirmaAdi"
        Me.TxtFirmaKodu.Name = "TxtFirmaKodu"
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "Firma Kodu"
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "Firma Adı"
        Me.TxtFirmaAdres.Name = "TxtFirmaAdres"
        Me.TxtFirmaVergiDairesi.Name = "TxtFirmaVergiDairesi"
        Me.TxtFirmaYetkili2.Name = "TxtFirmaYetkili2"
        Me.TxtFirmaVerrgiNo.Name = "TxtFirmaVerrgiNo"
        Me.TxtFirmaibanNo.Name = "TxtFirmaibanNo"
        Me.TxtFirmaMail.Name = "TxtFirmaMail"
        Me.TxtFirmaYetkili1.Name = "TxtFirmaYetkili1"
        Me.TxtFirmaTelNo2.Name = "TxtFirmaTelNo2"
        Me.Label26.Name = "Label26"
        Me.Label26.Text = "İl"
        Me.TxtFirmaTelno1.Name = "TxtFirmaTelno1"
        Me.Label27.Name = "Label27"
        Me.Label27.Text = "İlçe"
        Me.Label28.Name = "Label28"
        Me.Label28.Text = "Adres"
        Me.Label29.Name = "Label29"
        Me.Label29.Text = "E-Posta"
        Me.Label30.Name = "Label30"
        Me.Label30.Text = "IBAN No"
        Me.Label31.Name = "Label31"
        Me.Label31.Text = "Vergi Dairesi"
        Me.Label32.Name = "Label32"
        Me.Label32.Text = "Vergi No"
        Me.Label33.Name = "Label33"
        Me.Label33.Text = "Yetkili 1"
        Me.TxtFirmailçe.Name = "TxtFirmailçe"
        Me.Label34.Name = "Label34"
        Me.Label34.Text = "Telefon 1"
        Me.TxtFirmail.Name = "TxtFirmail"
        Me.Label35.Name = "Label35"
        Me.Label35.Text = "Yetkili 2"
        Me.Label36.Name = "Label36"
        Me.Label36.Text = "Telefon 2"
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Text = "KOMİSYON ÜYELERİ"
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Text = ""
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Text = "KOMİSYONLAR"
        Me.LBoxKomisyon.Name = "LBoxKomisyon"
        Me.GridKomisyonÜyeleri.Name = "GridKomisyonÜyeleri"
        Me.BtnKomisyonEkle.Name = "BtnKomisyonEkle"
        Me.BtnKomisyonEkle.Text = "KOMİSYON EKLE"
        Me.BtnKomisyonDüzenle.Name = "BtnKomisyonDüzenle"
        Me.BtnKomisyonDüzenle.Text = "KOMİSYON DÜZENLE"
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Text = "DOĞRUDAN TEMİN KOMİSYONU"
        Me.txtKomisyon.Name = "txtKomisyon"
        Me.BtnKomsiyonSec.Name = "BtnKomsiyonSec"
        Me.BtnKomsiyonSec.Text = "SEÇİLİ KOMİSYONU ATA"
        Me.BtnKomisyonSil.Name = "BtnKomisyonSil"
        Me.BtnKomisyonSil.Text = "KOMİSYON SİL"
        Me.TabPage6.Name = "TabPage6"
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Text = "YAN TEKLİF 2"
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Text = "YAN TEKLİF 1"
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Text = "ASIL TEKLİF"
        Me.BtnTeklif1.Name = "BtnTeklif1"
        Me.BtnTeklif1.Text = "ASIL TEKLİF GİR"
        Me.CBoxTeklif1.Name = "CBoxTeklif1"
        Me.Label37.Name = "Label37"
        Me.Label37.Text = "Teklif tutarı"
        Me.CBoxTeklif3Fazla.Name = "CBoxTeklif3Fazla"
        Me.BtnTeklif3.Name = "BtnTeklif3"
        Me.BtnTeklif3.Text = "YAN TEKLİF 2 GİR"
        Me.Label43.Name = "Label43"
        Me.Label43.Text = "Asıl tekliften fazla (%)"
        Me.CBoxTeklif3.Name = "CBoxTeklif3"
        Me.Label42.Name = "Label42"
        Me.Label42.Text = "Firma"
        Me.Label39.Name = "Label39"
        Me.Label39.Text = "Asıl tekliften fazla (%)"
        Me.CBoxTeklif2Fazla.Name = "CBoxTeklif2Fazla"
        Me.Label41.Name = "Label41"
        Me.Label41.Text = "Teklifin kalemleri"
        Me.Label40.Name = "Label40"
        Me.Label40.Text = "Teklif tutarı"
        Me.BtnTeklif2.Name = "BtnTeklif2"
        Me.BtnTeklif2.Text = "YAN TEKLİF 1 GİR"
        Me.CBoxTeklif2.Name = "CBoxTeklif2"
        Me.Label38.Name = "Label38"
        Me.Label38.Text = "Firma"
        Me.LBLteklifTutar3.Name = "LBLteklifTutar3"
        Me.LBLteklifTutar3.Text = "0"
        Me.Label47.Name = "Label47"
        Me.Label47.Text = "Teklif tutarı"
        Me.LBLteklifTutar2.Name = "LBLteklifTutar2"
        Me.LBLteklifTutar2.Text = "0"
        Me.Label45.Name = "Label45"
        Me.Label45.Text = "Asıl teklifi veren firma"
        Me.LBLteklifTutar1.Name = "LBLteklifTutar1"
        Me.LBLteklifTutar1.Text = "0"
        Me.Label44.Name = "Label44"
        Me.Label44.Text = "Teklifin kalemleri"
        Me.TabPage7.Name = "TabPage7"
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Text = "BELGELER VE TARİHLERİ"
        Me.BtnYazMalzemeTalep.Name = "BtnYazMalzemeTalep"
        Me.BtnYazMalzemeTalep.Text = "MALZEME TALEP FORMU"
        Me.DTmalzemeTalep.Name = "DTmalzemeTalep"
        Me.Label48.Name = "Label48"
        Me.Label48.Text = "Malzeme talep"
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Text = ""
        Me.DTFaturaTarihi.Name = "DTFaturaTarihi"
        Me.Label46.Name = "Label46"
        Me.Label46.Text = "Fatura tarihi"
        Me.BtnYazİhaleOnay.Name = "BtnYazİhaleOnay"
        Me.BtnYazİhaleOnay.Text = "İHALE ONAY BELGESİ"
        Me.DTihaleOnay.Name = "DTihaleOnay"
        Me.BtnYazPiyasaArastirma.Name = "BtnYazPiyasaArastirma"
        Me.BtnYazPiyasaArastirma.Text = "PİYASA ARAŞTIRMA TUTANAĞI"
        Me.DTpiyasaAraştırma.Name = "DTpiyasaAraştırma"
        Me.BtnYazYanTekilf2.Name = "BtnYazYanTekilf2"
        Me.BtnYazYanTekilf2.Text = "YAN TEKLİF 2"
        Me.DTyanTeklif2.Name = "DTyanTeklif2"
        Me.BtnYazYanTekilf1.Name = "BtnYazYanTekilf1"
        Me.BtnYazYanTekilf1.Text = "YAN TEKLİF 1"
        Me.DTYanTeklif1.Name = "DTYanTeklif1"
        Me.BtnYazAsilTeklif.Name = "BtnYazAsilTeklif"
        Me.BtnYazAsilTeklif.Text = "ASIL TEKLİF"
        Me.DTAsılTeklif.Name = "DTAsılTeklif"
        Me.BtnYazYaklaşıkMaliyet.Name = "BtnYazYaklaşıkMaliyet"
        Me.BtnYazYaklaşıkMaliyet.Text = "YAKLAŞIK MALİYET CETVELİ"
        Me.Label51.Name = "Label51"
        Me.Label51.Text = "Asıl teklif"
        Me.DTyaklaşıkMaliyet.Name = "DTyaklaşıkMaliyet"
        Me.Label49.Name = "Label49"
        Me.Label49.Text = "Yaklaşık maliyet"
        Me.BtnYazMuayeneKabulKom.Name = "BtnYazMuayeneKabulKom"
        Me.BtnYazMuayeneKabulKom.Text = "MUAYENE KABUL TUTANAĞI"
        Me.DTmuayeneKabul.Name = "DTmuayeneKabul"
        Me.TabPage8.Name = "TabPage8"
        Me.GBoxOnaylayanlar.Name = "GBoxOnaylayanlar"
        Me.GBoxOnaylayanlar.Text = "ONAYLAYANLAR"
        Me.txtOnayMüdürAdSoyad.Name = "txtOnayMüdürAdSoyad"
        Me.Label57.Name = "Label57"
        Me.Label57.Text = "AD SOYAD"
        Me.Label50.Name = "Label50"
        Me.Label50.Text = "Müdür"
        Me.BtnOnayKaydet.Name = "BtnOnayKaydet"
        Me.BtnOnayKaydet.Text = "ONAYLAYANLARI KAYDET"
        Me.txtOnayMüdYrdGörev.Name = "txtOnayMüdYrdGörev"
        Me.txtOnayMüdürGörev.Name = "txtOnayMüdürGörev"
        Me.txtOnayMüdYrdAdSoyad.Name = "txtOnayMüdYrdAdSoyad"
        Me.Label58.Name = "Label58"
        Me.Label58.Text = "GÖREV"
        Me.Label59.Name = "Label59"
        Me.Label59.Text = "BİRİM"
        Me.txtOnayMalzemeTalepGörev.Name = "txtOnayMalzemeTalepGörev"
        Me.txtOnayMalzemeTalepAdSoyad.Name = "txtOnayMalzemeTalepAdSoyad"
        Me.Label60.Name = "Label60"
        Me.Label60.Text = "Müdür Yardımcısı"
        Me.txtOnayTeknikMüdYrdGörev.Name = "txtOnayTeknikMüdYrdGörev"
        Me.txtOnayTeknikMüdYrdAdSoyad.Name = "txtOnayTeknikMüdYrdAdSoyad"
        Me.Label61.Name = "Label61"
        Me.Label61.Text = "Malzeme Talep"
        Me.txtOnayTeknikMüdYrdBirim.Name = "txtOnayTeknikMüdYrdBirim"
        Me.txtOnayMalzemeTalepBirim.Name = "txtOnayMalzemeTalepBirim"
        Me.txtOnayMüdYrdBirim.Name = "txtOnayMüdYrdBirim"
        Me.txtOnayMüdürBirim.Name = "txtOnayMüdürBirim"
        Me.Label62.Name = "Label62"
        Me.Label62.Text = "Teknik Müdür Yardımcısı"
        Me.CBoxİmzaYaklaşıkMaliyet.Name = "CBoxİmzaYaklaşıkMaliyet"
        Me.CBoxİmzaMuayeneKabul.Name = "CBoxİmzaMuayeneKabul"
        Me.CBoxİmzaPiyasaAraştırma.Name = "CBoxİmzaPiyasaAraştırma"
        Me.TabPage9.Name = "TabPage9"
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Text = "AÇIKLAMA"
        Me.txtAciklama.Name = "txtAciklama"
        Me.Label52.Name = "Label52"
        Me.Label52.Text = "Diğer açıklamalar"
        Me.Column1.HeaderText = "SR"
        Me.Column1.Name = "Column1"
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column11.HeaderText = "SERİ NO"
        Me.Column11.Name = "Column11"
        Me.Column11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column2.HeaderText = "KAYIT NO"
        Me.Column2.Name = "Column2"
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column8.HeaderText = "TARİH"
        Me.Column8.Name = "Column8"
        Me.Column8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column5.HeaderText = "TANIM"
        Me.Column5.Name = "Column5"
        Me.Column5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column14.HeaderText = "NİTELİK"
        Me.Column14.Name = "Column14"
        Me.Column14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column7.HeaderText = "YÜKLENİCİ"
        Me.Column7.Name = "Column7"
        Me.Column7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column3.HeaderText = "MALİYET"
        Me.Column3.Name = "Column3"
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column4.HeaderText = "DURUM"
        Me.Column4.Name = "Column4"
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Gridihaleler.AllowUserToAddRows = False
        Me.Gridihaleler.AllowUserToDeleteRows = False
        Me.Gridihaleler.RowHeadersVisible = False
        Me.Gridihaleler.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Gridihaleler.ColumnHeadersHeight = 30
        Me.Gridihaleler.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column11, Me.Column2, Me.Column8, Me.Column5, Me.Column14, Me.Column7, Me.Column3, Me.Column4})
        Me.Gridihaleler.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.Gridihaleler.Name = "Gridihaleler"
        Me.DataGridViewTextBoxColumn1.HeaderText = "SR"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column6.HeaderText = "SEÇ"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.HeaderText = "CİNSİ"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.HeaderText = "KODU"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.HeaderText = "ADI"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.HeaderText = "BİRİMİ"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GridMalzemeler.AllowUserToAddRows = False
        Me.GridMalzemeler.AllowUserToDeleteRows = False
        Me.GridMalzemeler.RowHeadersVisible = False
        Me.GridMalzemeler.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GridMalzemeler.ColumnHeadersHeight = 30
        Me.GridMalzemeler.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.Column6, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5})
        Me.GridMalzemeler.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.GridMalzemeler.Name = "GridMalzemeler"
        Me.DataGridViewTextBoxColumn6.HeaderText = "SR"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column9.HeaderText = "SEÇ"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.HeaderText = "KODU"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn8.HeaderText = "ADI"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GridFirmalar.AllowUserToAddRows = False
        Me.GridFirmalar.AllowUserToDeleteRows = False
        Me.GridFirmalar.RowHeadersVisible = False
        Me.GridFirmalar.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GridFirmalar.ColumnHeadersHeight = 30
        Me.GridFirmalar.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn6, Me.Column9, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8})
        Me.GridFirmalar.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.GridFirmalar.Name = "GridFirmalar"
        Me.Column10.HeaderText = "SR"
        Me.Column10.Name = "Column10"
        Me.Column10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column12.HeaderText = "GÖREVİ"
        Me.Column12.Name = "Column12"
        Me.Column12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column13.HeaderText = "ADI SOYADI"
        Me.Column13.Name = "Column13"
        Me.Column13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GridKomisyonÜyeleri.AllowUserToAddRows = False
        Me.GridKomisyonÜyeleri.AllowUserToDeleteRows = False
        Me.GridKomisyonÜyeleri.RowHeadersVisible = False
        Me.GridKomisyonÜyeleri.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GridKomisyonÜyeleri.ColumnHeadersHeight = 30
        Me.GridKomisyonÜyeleri.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column10, Me.Column12, Me.Column13})
        Me.GridKomisyonÜyeleri.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.GridKomisyonÜyeleri.Name = "GridKomisyonÜyeleri"
        Me.Gridihaleler.ReadOnly = True
        Me.Gridihaleler.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridKomisyonÜyeleri.ReadOnly = True
        Me.CBoxTanım.Items.AddRange(New Object() {"MAL ALIMI", "HİZMET ALIMI", "YAPIM İŞİ"})
        Me.CBoxihaleUsulü.Items.AddRange(New Object() {"22/D (DOĞRUDAN TEMİN)"})
        Me.CBoxSözleşme.Items.AddRange(New Object() {"DÜZENLENMEYECEK", "DÜZENLENECEK"})
        Me.CBoxSartname.Items.AddRange(New Object() {"DÜZENLENMEYECEK", "DÜZENLENECEK"})
        Me.CBoxYeterlilik.Items.AddRange(New Object() {"ARANMAYACAK", "ARANACAK"})
        Me.CBoxİhlDurumu.Items.AddRange(New Object() {"DEVAM EDİYOR", "SONA ERDİ"})
        Me.CBoxTeklif2Fazla.Items.AddRange(New Object() {"5", "10", "15", "20", "25", "30"})
        Me.CBoxTeklif3Fazla.Items.AddRange(New Object() {"5", "10", "15", "20", "25", "30"})
        Me.CBoxMaliyet1Fazla.Items.AddRange(New Object() {"5", "10", "15", "20", "25", "30"})
        Me.CBoxMaliyet2Fazla.Items.AddRange(New Object() {"5", "10", "15", "20", "25", "30"})
        Me.CBoxMaliyet3Fazla.Items.AddRange(New Object() {"5", "10", "15", "20", "25", "30"})
        Me.txtAciklama.Multiline = True
        Me.BtnTeklif1.Enabled = False
        Me.BtnTeklif2.Enabled = False
        Me.BtnTeklif3.Enabled = False
        Me.BtnMaliyet1.Enabled = False
        Me.BtnMaliyet2.Enabled = False
        Me.BtnMaliyet3.Enabled = False
        Me.txtAciklama.Size = New System.Drawing.Size(450, 60)
        Me.GroupBox18.Size = New System.Drawing.Size(640, 100)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabPage1.Text = "KAYITLAR"
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.Controls.Add(Me.GroupBox5)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox5.Controls.Add(Me.BtnYazdir)
        Me.BtnYazdir.Location = New System.Drawing.Point(10, 18)
        Me.BtnYazdir.Size = New System.Drawing.Size(150, 27)
        Me.GroupBox5.Size = New System.Drawing.Size(180, 55)
        Me.TabPage1.Controls.Add(Me.GroupBox6)
        Me.GroupBox6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox6.Controls.Add(Me.Gridihaleler)
        Me.Gridihaleler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox6.Size = New System.Drawing.Size(900, 400)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabPage2.Text = "BİLGİLER"
        Me.TabPage2.AutoScroll = True
        Me.TabPage2.Controls.Add(Me.GBoxBilgiler)
        Me.GBoxBilgiler.Controls.Add(Me.GroupBox1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.Label1.Location = New System.Drawing.Point(10, 25)
        Me.Label1.Size = New System.Drawing.Size(225, 20)
        Me.GroupBox1.Controls.Add(Me.txtSeriNo)
        Me.txtSeriNo.Location = New System.Drawing.Point(240, 22)
        Me.txtSeriNo.Size = New System.Drawing.Size(250, 21)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.Label11.Location = New System.Drawing.Point(10, 52)
        Me.Label11.Size = New System.Drawing.Size(225, 20)
        Me.GroupBox1.Controls.Add(Me.txtKayıtNo)
        Me.txtKayıtNo.Location = New System.Drawing.Point(240, 49)
        Me.txtKayıtNo.Size = New System.Drawing.Size(250, 21)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.Label14.Location = New System.Drawing.Point(10, 79)
        Me.Label14.Size = New System.Drawing.Size(225, 20)
        Me.GroupBox1.Controls.Add(Me.DTimeTarih)
        Me.DTimeTarih.Location = New System.Drawing.Point(240, 76)
        Me.DTimeTarih.Size = New System.Drawing.Size(250, 21)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.Label13.Location = New System.Drawing.Point(10, 106)
        Me.Label13.Size = New System.Drawing.Size(225, 20)
        Me.GroupBox1.Controls.Add(Me.txtSayı)
        Me.txtSayı.Location = New System.Drawing.Point(240, 103)
        Me.txtSayı.Size = New System.Drawing.Size(250, 21)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.Label2.Location = New System.Drawing.Point(10, 133)
        Me.Label2.Size = New System.Drawing.Size(225, 20)
        Me.GroupBox1.Controls.Add(Me.CBoxTanım)
        Me.CBoxTanım.Location = New System.Drawing.Point(240, 130)
        Me.CBoxTanım.Size = New System.Drawing.Size(250, 21)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.Label3.Location = New System.Drawing.Point(10, 160)
        Me.Label3.Size = New System.Drawing.Size(225, 20)
        Me.GroupBox1.Controls.Add(Me.txtNitelik)
        Me.txtNitelik.Location = New System.Drawing.Point(240, 157)
        Me.txtNitelik.Size = New System.Drawing.Size(250, 21)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.Label4.Location = New System.Drawing.Point(10, 187)
        Me.Label4.Size = New System.Drawing.Size(225, 20)
        Me.GroupBox1.Controls.Add(Me.txtMiktar)
        Me.txtMiktar.Location = New System.Drawing.Point(240, 184)
        Me.txtMiktar.Size = New System.Drawing.Size(250, 21)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.Label5.Location = New System.Drawing.Point(10, 214)
        Me.Label5.Size = New System.Drawing.Size(225, 20)
        Me.GroupBox1.Controls.Add(Me.txtMaliyet)
        Me.txtMaliyet.Location = New System.Drawing.Point(240, 211)
        Me.txtMaliyet.Size = New System.Drawing.Size(250, 21)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.Label7.Location = New System.Drawing.Point(10, 241)
        Me.Label7.Size = New System.Drawing.Size(225, 20)
        Me.GroupBox1.Controls.Add(Me.txtÖdenek)
        Me.txtÖdenek.Location = New System.Drawing.Point(240, 238)
        Me.txtÖdenek.Size = New System.Drawing.Size(250, 21)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.Label8.Location = New System.Drawing.Point(10, 268)
        Me.Label8.Size = New System.Drawing.Size(225, 20)
        Me.GroupBox1.Controls.Add(Me.txtYprojeNo)
        Me.txtYprojeNo.Location = New System.Drawing.Point(240, 265)
        Me.txtYprojeNo.Size = New System.Drawing.Size(250, 21)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.Label16.Location = New System.Drawing.Point(520, 25)
        Me.Label16.Size = New System.Drawing.Size(225, 20)
        Me.GroupBox1.Controls.Add(Me.txtBütceTertibi)
        Me.txtBütceTertibi.Location = New System.Drawing.Point(750, 22)
        Me.txtBütceTertibi.Size = New System.Drawing.Size(250, 21)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.Label17.Location = New System.Drawing.Point(520, 52)
        Me.Label17.Size = New System.Drawing.Size(225, 20)
        Me.GroupBox1.Controls.Add(Me.txtAvans)
        Me.txtAvans.Location = New System.Drawing.Point(750, 49)
        Me.txtAvans.Size = New System.Drawing.Size(250, 21)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.Label19.Location = New System.Drawing.Point(520, 79)
        Me.Label19.Size = New System.Drawing.Size(225, 20)
        Me.GroupBox1.Controls.Add(Me.CBoxihaleUsulü)
        Me.CBoxihaleUsulü.Location = New System.Drawing.Point(750, 76)
        Me.CBoxihaleUsulü.Size = New System.Drawing.Size(250, 21)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.Label18.Location = New System.Drawing.Point(520, 106)
        Me.Label18.Size = New System.Drawing.Size(225, 20)
        Me.GroupBox1.Controls.Add(Me.txtİlan)
        Me.txtİlan.Location = New System.Drawing.Point(750, 103)
        Me.txtİlan.Size = New System.Drawing.Size(250, 21)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.Label20.Location = New System.Drawing.Point(520, 133)
        Me.Label20.Size = New System.Drawing.Size(225, 20)
        Me.GroupBox1.Controls.Add(Me.txtdökSatısBedeli)
        Me.txtdökSatısBedeli.Location = New System.Drawing.Point(750, 130)
        Me.txtdökSatısBedeli.Size = New System.Drawing.Size(250, 21)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.Label21.Location = New System.Drawing.Point(520, 160)
        Me.Label21.Size = New System.Drawing.Size(225, 20)
        Me.GroupBox1.Controls.Add(Me.txtFiyatFarkı)
        Me.txtFiyatFarkı.Location = New System.Drawing.Point(750, 157)
        Me.txtFiyatFarkı.Size = New System.Drawing.Size(250, 21)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.Label22.Location = New System.Drawing.Point(520, 187)
        Me.Label22.Size = New System.Drawing.Size(225, 20)
        Me.GroupBox1.Controls.Add(Me.CBoxSözleşme)
        Me.CBoxSözleşme.Location = New System.Drawing.Point(750, 184)
        Me.CBoxSözleşme.Size = New System.Drawing.Size(250, 21)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.Label23.Location = New System.Drawing.Point(520, 214)
        Me.Label23.Size = New System.Drawing.Size(225, 20)
        Me.GroupBox1.Controls.Add(Me.CBoxSartname)
        Me.CBoxSartname.Location = New System.Drawing.Point(750, 211)
        Me.CBoxSartname.Size = New System.Drawing.Size(250, 21)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.Label24.Location = New System.Drawing.Point(520, 241)
        Me.Label24.Size = New System.Drawing.Size(225, 20)
        Me.GroupBox1.Controls.Add(Me.CBoxYeterlilik)
        Me.CBoxYeterlilik.Location = New System.Drawing.Point(750, 238)
        Me.CBoxYeterlilik.Size = New System.Drawing.Size(250, 21)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.Label25.Location = New System.Drawing.Point(520, 268)
        Me.Label25.Size = New System.Drawing.Size(225, 20)
        Me.GroupBox1.Controls.Add(Me.CBoxİhlDurumu)
        Me.CBoxİhlDurumu.Location = New System.Drawing.Point(750, 265)
        Me.CBoxİhlDurumu.Size = New System.Drawing.Size(250, 21)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 20)
        Me.GroupBox1.Size = New System.Drawing.Size(1020, 300)
        Me.GBoxBilgiler.Location = New System.Drawing.Point(10, 8)
        Me.GBoxBilgiler.Size = New System.Drawing.Size(1040, 333)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabPage3.Text = "FİRMALAR"
        Me.TabPage3.AutoScroll = True
        Me.TabPage3.Controls.Add(Me.GroupBox7)
        Me.GroupBox7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox7.Controls.Add(Me.GridFirmalar)
        Me.GridFirmalar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox7.Controls.Add(Me.CBoxFirmaSeçTümü)
        Me.CBoxFirmaSeçTümü.BringToFront()
        Me.GroupBox7.Size = New System.Drawing.Size(900, 400)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabPage4.Text = "MALZEMELER"
        Me.TabPage4.AutoScroll = True
        Me.TabPage4.Controls.Add(Me.GroupBox4)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.Label6.Location = New System.Drawing.Point(10, 25)
        Me.Label6.Size = New System.Drawing.Size(225, 20)
        Me.GroupBox4.Controls.Add(Me.CBoxCins)
        Me.CBoxCins.Location = New System.Drawing.Point(240, 22)
        Me.CBoxCins.Size = New System.Drawing.Size(250, 21)
        Me.GroupBox4.Size = New System.Drawing.Size(510, 57)
        Me.TabPage4.Controls.Add(Me.GroupBox3)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Controls.Add(Me.GridMalzemeler)
        Me.GridMalzemeler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Controls.Add(Me.CBoxMalzemeSeçTümü)
        Me.CBoxMalzemeSeçTümü.BringToFront()
        Me.GroupBox3.Controls.Add(Me.TxtMalzemeAdi)
        Me.TxtMalzemeAdi.BringToFront()
        Me.GroupBox3.Size = New System.Drawing.Size(900, 400)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabPage5.Text = "YÜKLENİCİ"
        Me.TabPage5.AutoScroll = True
        Me.TabPage5.Controls.Add(Me.GBoxYüklenici)
        Me.GBoxYüklenici.Controls.Add(Me.Label9)
        Me.Label9.Location = New System.Drawing.Point(10, 25)
        Me.Label9.Size = New System.Drawing.Size(115, 20)
        Me.GBoxYüklenici.Controls.Add(Me.CBoxYükleniciFirma)
        Me.CBoxYükleniciFirma.Location = New System.Drawing.Point(130, 22)
        Me.CBoxYükleniciFirma.Size = New System.Drawing.Size(250, 21)
        Me.GBoxYüklenici.Controls.Add(Me.Label10)
        Me.Label10.Location = New System.Drawing.Point(10, 52)
        Me.Label10.Size = New System.Drawing.Size(115, 20)
        Me.GBoxYüklenici.Controls.Add(Me.TxtFirmaKodu)
        Me.TxtFirmaKodu.Location = New System.Drawing.Point(130, 49)
        Me.TxtFirmaKodu.Size = New System.Drawing.Size(250, 21)
        Me.GBoxYüklenici.Controls.Add(Me.Label15)
        Me.Label15.Location = New System.Drawing.Point(10, 79)
        Me.Label15.Size = New System.Drawing.Size(115, 20)
        Me.GBoxYüklenici.Controls.Add(Me.TxtFirmaAdi)
        Me.TxtFirmaAdi.Location = New System.Drawing.Point(130, 76)
        Me.TxtFirmaAdi.Size = New System.Drawing.Size(250, 21)
        Me.GBoxYüklenici.Controls.Add(Me.Label26)
        Me.Label26.Location = New System.Drawing.Point(10, 106)
        Me.Label26.Size = New System.Drawing.Size(115, 20)
        Me.GBoxYüklenici.Controls.Add(Me.TxtFirmail)
        Me.TxtFirmail.Location = New System.Drawing.Point(130, 103)
        Me.TxtFirmail.Size = New System.Drawing.Size(250, 21)
        Me.GBoxYüklenici.Controls.Add(Me.Label27)
        Me.Label27.Location = New System.Drawing.Point(10, 133)
        Me.Label27.Size = New System.Drawing.Size(115, 20)
        Me.GBoxYüklenici.Controls.Add(Me.TxtFirmailçe)
        Me.TxtFirmailçe.Location = New System.Drawing.Point(130, 130)
        Me.TxtFirmailçe.Size = New System.Drawing.Size(250, 21)
        Me.GBoxYüklenici.Controls.Add(Me.Label28)
        Me.Label28.Location = New System.Drawing.Point(10, 160)
        Me.Label28.Size = New System.Drawing.Size(115, 20)
        Me.GBoxYüklenici.Controls.Add(Me.TxtFirmaAdres)
        Me.TxtFirmaAdres.Location = New System.Drawing.Point(130, 157)
        Me.TxtFirmaAdres.Size = New System.Drawing.Size(250, 21)
        Me.GBoxYüklenici.Controls.Add(Me.Label29)
        Me.Label29.Location = New System.Drawing.Point(10, 187)
        Me.Label29.Size = New System.Drawing.Size(115, 20)
        Me.GBoxYüklenici.Controls.Add(Me.TxtFirmaMail)
        Me.TxtFirmaMail.Location = New System.Drawing.Point(130, 184)
        Me.TxtFirmaMail.Size = New System.Drawing.Size(250, 21)
        Me.GBoxYüklenici.Controls.Add(Me.Label30)
        Me.Label30.Location = New System.Drawing.Point(410, 25)
        Me.Label30.Size = New System.Drawing.Size(115, 20)
        Me.GBoxYüklenici.Controls.Add(Me.TxtFirmaibanNo)
        Me.TxtFirmaibanNo.Location = New System.Drawing.Point(530, 22)
        Me.TxtFirmaibanNo.Size = New System.Drawing.Size(250, 21)
        Me.GBoxYüklenici.Controls.Add(Me.Label31)
        Me.Label31.Location = New System.Drawing.Point(410, 52)
        Me.Label31.Size = New System.Drawing.Size(115, 20)
        Me.GBoxYüklenici.Controls.Add(Me.TxtFirmaVergiDairesi)
        Me.TxtFirmaVergiDairesi.Location = New System.Drawing.Point(530, 49)
        Me.TxtFirmaVergiDairesi.Size = New System.Drawing.Size(250, 21)
        Me.GBoxYüklenici.Controls.Add(Me.Label32)
        Me.Label32.Location = New System.Drawing.Point(410, 79)
        Me.Label32.Size = New System.Drawing.Size(115, 20)
        Me.GBoxYüklenici.Controls.Add(Me.TxtFirmaVerrgiNo)
        Me.TxtFirmaVerrgiNo.Location = New System.Drawing.Point(530, 76)
        Me.TxtFirmaVerrgiNo.Size = New System.Drawing.Size(250, 21)
        Me.GBoxYüklenici.Controls.Add(Me.Label33)
        Me.Label33.Location = New System.Drawing.Point(410, 106)
        Me.Label33.Size = New System.Drawing.Size(115, 20)
        Me.GBoxYüklenici.Controls.Add(Me.TxtFirmaYetkili1)
        Me.TxtFirmaYetkili1.Location = New System.Drawing.Point(530, 103)
        Me.TxtFirmaYetkili1.Size = New System.Drawing.Size(250, 21)
        Me.GBoxYüklenici.Controls.Add(Me.Label34)
        Me.Label34.Location = New System.Drawing.Point(410, 133)
        Me.Label34.Size = New System.Drawing.Size(115, 20)
        Me.GBoxYüklenici.Controls.Add(Me.TxtFirmaTelno1)
        Me.TxtFirmaTelno1.Location = New System.Drawing.Point(530, 130)
        Me.TxtFirmaTelno1.Size = New System.Drawing.Size(250, 21)
        Me.GBoxYüklenici.Controls.Add(Me.Label35)
        Me.Label35.Location = New System.Drawing.Point(410, 160)
        Me.Label35.Size = New System.Drawing.Size(115, 20)
        Me.GBoxYüklenici.Controls.Add(Me.TxtFirmaYetkili2)
        Me.TxtFirmaYetkili2.Location = New System.Drawing.Point(530, 157)
        Me.TxtFirmaYetkili2.Size = New System.Drawing.Size(250, 21)
        Me.GBoxYüklenici.Controls.Add(Me.Label36)
        Me.Label36.Location = New System.Drawing.Point(410, 187)
        Me.Label36.Size = New System.Drawing.Size(115, 20)
        Me.GBoxYüklenici.Controls.Add(Me.TxtFirmaTelNo2)
        Me.TxtFirmaTelNo2.Location = New System.Drawing.Point(530, 184)
        Me.TxtFirmaTelNo2.Size = New System.Drawing.Size(250, 21)
        Me.GBoxYüklenici.Location = New System.Drawing.Point(10, 8)
        Me.GBoxYüklenici.Size = New System.Drawing.Size(800, 219)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabPage6.Text = "TEKLİFLER"
        Me.TabPage6.AutoScroll = True
        Me.TabPage6.Controls.Add(Me.GroupBox13)
        Me.GroupBox13.Controls.Add(Me.Label45)
        Me.Label45.Location = New System.Drawing.Point(10, 25)
        Me.Label45.Size = New System.Drawing.Size(175, 20)
        Me.GroupBox13.Controls.Add(Me.CBoxTeklif1)
        Me.CBoxTeklif1.Location = New System.Drawing.Point(190, 22)
        Me.CBoxTeklif1.Size = New System.Drawing.Size(250, 21)
        Me.GroupBox13.Controls.Add(Me.Label37)
        Me.Label37.Location = New System.Drawing.Point(10, 52)
        Me.Label37.Size = New System.Drawing.Size(175, 20)
        Me.GroupBox13.Controls.Add(Me.LBLteklifTutar1)
        Me.LBLteklifTutar1.Location = New System.Drawing.Point(190, 49)
        Me.LBLteklifTutar1.Size = New System.Drawing.Size(250, 20)
        Me.GroupBox13.Controls.Add(Me.Label44)
        Me.Label44.Location = New System.Drawing.Point(10, 79)
        Me.Label44.Size = New System.Drawing.Size(175, 20)
        Me.GroupBox13.Controls.Add(Me.BtnTeklif1)
        Me.BtnTeklif1.Location = New System.Drawing.Point(10, 108)
        Me.BtnTeklif1.Size = New System.Drawing.Size(200, 27)
        Me.GroupBox13.Location = New System.Drawing.Point(10, 8)
        Me.GroupBox13.Size = New System.Drawing.Size(460, 148)
        Me.TabPage6.Controls.Add(Me.GroupBox14)
        Me.GroupBox14.Controls.Add(Me.Label38)
        Me.Label38.Location = New System.Drawing.Point(10, 25)
        Me.Label38.Size = New System.Drawing.Size(175, 20)
        Me.GroupBox14.Controls.Add(Me.CBoxTeklif2)
        Me.CBoxTeklif2.Location = New System.Drawing.Point(190, 22)
        Me.CBoxTeklif2.Size = New System.Drawing.Size(250, 21)
        Me.GroupBox14.Controls.Add(Me.Label39)
        Me.Label39.Location = New System.Drawing.Point(10, 52)
        Me.Label39.Size = New System.Drawing.Size(175, 20)
        Me.GroupBox14.Controls.Add(Me.CBoxTeklif2Fazla)
        Me.CBoxTeklif2Fazla.Location = New System.Drawing.Point(190, 49)
        Me.CBoxTeklif2Fazla.Size = New System.Drawing.Size(250, 21)
        Me.GroupBox14.Controls.Add(Me.Label40)
        Me.Label40.Location = New System.Drawing.Point(10, 79)
        Me.Label40.Size = New System.Drawing.Size(175, 20)
        Me.GroupBox14.Controls.Add(Me.LBLteklifTutar2)
        Me.LBLteklifTutar2.Location = New System.Drawing.Point(190, 76)
        Me.LBLteklifTutar2.Size = New System.Drawing.Size(250, 20)
        Me.GroupBox14.Controls.Add(Me.Label41)
        Me.Label41.Location = New System.Drawing.Point(10, 106)
        Me.Label41.Size = New System.Drawing.Size(175, 20)
        Me.GroupBox14.Controls.Add(Me.BtnTeklif2)
        Me.BtnTeklif2.Location = New System.Drawing.Point(10, 135)
        Me.BtnTeklif2.Size = New System.Drawing.Size(200, 27)
        Me.GroupBox14.Location = New System.Drawing.Point(10, 164)
        Me.GroupBox14.Size = New System.Drawing.Size(460, 175)
        Me.TabPage6.Controls.Add(Me.GroupBox15)
        Me.GroupBox15.Controls.Add(Me.Label42)
        Me.Label42.Location = New System.Drawing.Point(10, 25)
        Me.Label42.Size = New System.Drawing.Size(175, 20)
        Me.GroupBox15.Controls.Add(Me.CBoxTeklif3)
        Me.CBoxTeklif3.Location = New System.Drawing.Point(190, 22)
        Me.CBoxTeklif3.Size = New System.Drawing.Size(250, 21)
        Me.GroupBox15.Controls.Add(Me.Label43)
        Me.Label43.Location = New System.Drawing.Point(10, 52)
        Me.Label43.Size = New System.Drawing.Size(175, 20)
        Me.GroupBox15.Controls.Add(Me.CBoxTeklif3Fazla)
        Me.CBoxTeklif3Fazla.Location = New System.Drawing.Point(190, 49)
        Me.CBoxTeklif3Fazla.Size = New System.Drawing.Size(250, 21)
        Me.GroupBox15.Controls.Add(Me.Label47)
        Me.Label47.Location = New System.Drawing.Point(10, 79)
        Me.Label47.Size = New System.Drawing.Size(175, 20)
        Me.GroupBox15.Controls.Add(Me.LBLteklifTutar3)
        Me.LBLteklifTutar3.Location = New System.Drawing.Point(190, 76)
        Me.LBLteklifTutar3.Size = New System.Drawing.Size(250, 20)
        Me.GroupBox15.Controls.Add(Me.BtnTeklif3)
        Me.BtnTeklif3.Location = New System.Drawing.Point(10, 108)
        Me.BtnTeklif3.Size = New System.Drawing.Size(200, 27)
        Me.GroupBox15.Location = New System.Drawing.Point(10, 347)
        Me.GroupBox15.Size = New System.Drawing.Size(460, 148)
        Me.TabControl1.Controls.Add(Me.TabPage10)
        Me.TabPage10.Text = "YAKLAŞIK MALİYET"
        Me.TabPage10.AutoScroll = True
        Me.TabPage10.Controls.Add(Me.Label53)
        Me.Label53.Location = New System.Drawing.Point(10, 8)
        Me.Label53.Size = New System.Drawing.Size(700, 20)
        Me.TabPage10.Controls.Add(Me.Label54)
        Me.Label54.Location = New System.Drawing.Point(10, 32)
        Me.Label54.Size = New System.Drawing.Size(700, 20)
        Me.TabPage10.Controls.Add(Me.GroupBox22)
        Me.GroupBox22.Controls.Add(Me.Label73)
        Me.Label73.Location = New System.Drawing.Point(10, 25)
        Me.Label73.Size = New System.Drawing.Size(175, 20)
        Me.GroupBox22.Controls.Add(Me.CBoxMaliyet1)
        Me.CBoxMaliyet1.Location = New System.Drawing.Point(190, 22)
        Me.CBoxMaliyet1.Size = New System.Drawing.Size(250, 21)
        Me.GroupBox22.Controls.Add(Me.Label72)
        Me.Label72.Location = New System.Drawing.Point(10, 52)
        Me.Label72.Size = New System.Drawing.Size(175, 20)
        Me.GroupBox22.Controls.Add(Me.CBoxMaliyet1Fazla)
        Me.CBoxMaliyet1Fazla.Location = New System.Drawing.Point(190, 49)
        Me.CBoxMaliyet1Fazla.Size = New System.Drawing.Size(250, 21)
        Me.GroupBox22.Controls.Add(Me.Label55)
        Me.Label55.Location = New System.Drawing.Point(10, 79)
        Me.Label55.Size = New System.Drawing.Size(175, 20)
        Me.GroupBox22.Controls.Add(Me.LBLmaliyetTutar1)
        Me.LBLmaliyetTutar1.Location = New System.Drawing.Point(190, 76)
        Me.LBLmaliyetTutar1.Size = New System.Drawing.Size(250, 20)
        Me.GroupBox22.Controls.Add(Me.Label66)
        Me.Label66.Location = New System.Drawing.Point(10, 106)
        Me.Label66.Size = New System.Drawing.Size(175, 20)
        Me.GroupBox22.Controls.Add(Me.BtnMaliyet1)
        Me.BtnMaliyet1.Location = New System.Drawing.Point(10, 135)
        Me.BtnMaliyet1.Size = New System.Drawing.Size(200, 27)
        Me.GroupBox22.Location = New System.Drawing.Point(10, 56)
        Me.GroupBox22.Size = New System.Drawing.Size(460, 175)
        Me.TabPage10.Controls.Add(Me.GroupBox21)
        Me.GroupBox21.Controls.Add(Me.Label70)
        Me.Label70.Location = New System.Drawing.Point(10, 25)
        Me.Label70.Size = New System.Drawing.Size(175, 20)
        Me.GroupBox21.Controls.Add(Me.CBoxMaliyet2)
        Me.CBoxMaliyet2.Location = New System.Drawing.Point(190, 22)
        Me.CBoxMaliyet2.Size = New System.Drawing.Size(250, 21)
        Me.GroupBox21.Controls.Add(Me.Label69)
        Me.Label69.Location = New System.Drawing.Point(10, 52)
        Me.Label69.Size = New System.Drawing.Size(175, 20)
        Me.GroupBox21.Controls.Add(Me.CBoxMaliyet2Fazla)
        Me.CBoxMaliyet2Fazla.Location = New System.Drawing.Point(190, 49)
        Me.CBoxMaliyet2Fazla.Size = New System.Drawing.Size(250, 21)
        Me.GroupBox21.Controls.Add(Me.Label68)
        Me.Label68.Location = New System.Drawing.Point(10, 79)
        Me.Label68.Size = New System.Drawing.Size(175, 20)
        Me.GroupBox21.Controls.Add(Me.LBLmaliyetTutar2)
        Me.LBLmaliyetTutar2.Location = New System.Drawing.Point(190, 76)
        Me.LBLmaliyetTutar2.Size = New System.Drawing.Size(250, 20)
        Me.GroupBox21.Controls.Add(Me.Label67)
        Me.Label67.Location = New System.Drawing.Point(10, 106)
        Me.Label67.Size = New System.Drawing.Size(175, 20)
        Me.GroupBox21.Controls.Add(Me.BtnMaliyet2)
        Me.BtnMaliyet2.Location = New System.Drawing.Point(10, 135)
        Me.BtnMaliyet2.Size = New System.Drawing.Size(200, 27)
        Me.GroupBox21.Location = New System.Drawing.Point(10, 239)
        Me.GroupBox21.Size = New System.Drawing.Size(460, 175)
        Me.TabPage10.Controls.Add(Me.GroupBox20)
        Me.GroupBox20.Controls.Add(Me.Label65)
        Me.Label65.Location = New System.Drawing.Point(10, 25)
        Me.Label65.Size = New System.Drawing.Size(175, 20)
        Me.GroupBox20.Controls.Add(Me.CBoxMaliyet3)
        Me.CBoxMaliyet3.Location = New System.Drawing.Point(190, 22)
        Me.CBoxMaliyet3.Size = New System.Drawing.Size(250, 21)
        Me.GroupBox20.Controls.Add(Me.Label64)
        Me.Label64.Location = New System.Drawing.Point(10, 52)
        Me.Label64.Size = New System.Drawing.Size(175, 20)
        Me.GroupBox20.Controls.Add(Me.CBoxMaliyet3Fazla)
        Me.CBoxMaliyet3Fazla.Location = New System.Drawing.Point(190, 49)
        Me.CBoxMaliyet3Fazla.Size = New System.Drawing.Size(250, 21)
        Me.GroupBox20.Controls.Add(Me.Label63)
        Me.Label63.Location = New System.Drawing.Point(10, 79)
        Me.Label63.Size = New System.Drawing.Size(175, 20)
        Me.GroupBox20.Controls.Add(Me.LBLmaliyetTutar3)
        Me.LBLmaliyetTutar3.Location = New System.Drawing.Point(190, 76)
        Me.LBLmaliyetTutar3.Size = New System.Drawing.Size(250, 20)
        Me.GroupBox20.Controls.Add(Me.Label56)
        Me.Label56.Location = New System.Drawing.Point(10, 106)
        Me.Label56.Size = New System.Drawing.Size(175, 20)
        Me.GroupBox20.Controls.Add(Me.BtnMaliyet3)
        Me.BtnMaliyet3.Location = New System.Drawing.Point(10, 135)
        Me.BtnMaliyet3.Size = New System.Drawing.Size(200, 27)
        Me.GroupBox20.Location = New System.Drawing.Point(10, 422)
        Me.GroupBox20.Size = New System.Drawing.Size(460, 175)
        Me.TabControl1.Controls.Add(Me.TabPage9)
        Me.TabPage9.Text = "KOMİSYONLAR / AÇIKLAMA"
        Me.TabPage9.AutoScroll = True
        Me.TabPage9.Controls.Add(Me.GroupBox11)
        Me.GroupBox11.Controls.Add(Me.Label12)
        Me.Label12.Location = New System.Drawing.Point(10, 25)
        Me.Label12.Size = New System.Drawing.Size(145, 20)
        Me.GroupBox11.Controls.Add(Me.txtKomisyon)
        Me.txtKomisyon.Location = New System.Drawing.Point(160, 22)
        Me.txtKomisyon.Size = New System.Drawing.Size(250, 21)
        Me.GroupBox11.Controls.Add(Me.BtnKomsiyonSec)
        Me.BtnKomsiyonSec.Location = New System.Drawing.Point(10, 54)
        Me.BtnKomsiyonSec.Size = New System.Drawing.Size(200, 27)
        Me.GroupBox11.Location = New System.Drawing.Point(10, 8)
        Me.GroupBox11.Size = New System.Drawing.Size(430, 94)
        Me.TabPage9.Controls.Add(Me.GroupBox8)
        Me.GroupBox8.Controls.Add(Me.LBoxKomisyon)
        Me.LBoxKomisyon.Location = New System.Drawing.Point(10, 20)
        Me.LBoxKomisyon.Size = New System.Drawing.Size(400, 95)
        Me.GroupBox8.Location = New System.Drawing.Point(10, 110)
        Me.GroupBox8.Size = New System.Drawing.Size(420, 120)
        Me.TabPage9.Controls.Add(Me.GroupBox9)
        Me.GroupBox9.Controls.Add(Me.GridKomisyonÜyeleri)
        Me.GridKomisyonÜyeleri.Location = New System.Drawing.Point(10, 20)
        Me.GridKomisyonÜyeleri.Size = New System.Drawing.Size(600, 180)
        Me.GroupBox9.Location = New System.Drawing.Point(10, 238)
        Me.GroupBox9.Size = New System.Drawing.Size(620, 210)
        Me.TabPage9.Controls.Add(Me.GroupBox10)
        Me.GroupBox10.Controls.Add(Me.BtnKomisyonEkle)
        Me.BtnKomisyonEkle.Location = New System.Drawing.Point(10, 18)
        Me.BtnKomisyonEkle.Size = New System.Drawing.Size(150, 27)
        Me.GroupBox10.Controls.Add(Me.BtnKomisyonDüzenle)
        Me.BtnKomisyonDüzenle.Location = New System.Drawing.Point(170, 18)
        Me.BtnKomisyonDüzenle.Size = New System.Drawing.Size(150, 27)
        Me.GroupBox10.Controls.Add(Me.BtnKomisyonSil)
        Me.BtnKomisyonSil.Location = New System.Drawing.Point(330, 18)
        Me.BtnKomisyonSil.Size = New System.Drawing.Size(150, 27)
        Me.GroupBox10.Location = New System.Drawing.Point(10, 456)
        Me.GroupBox10.Size = New System.Drawing.Size(500, 55)
        Me.TabPage9.Controls.Add(Me.GroupBox18)
        Me.GroupBox18.Controls.Add(Me.Label52)
        Me.Label52.Location = New System.Drawing.Point(10, 25)
        Me.Label52.Size = New System.Drawing.Size(145, 20)
        Me.GroupBox18.Controls.Add(Me.txtAciklama)
        Me.txtAciklama.Location = New System.Drawing.Point(160, 22)
        Me.txtAciklama.Size = New System.Drawing.Size(450, 21)
        Me.GroupBox18.Location = New System.Drawing.Point(10, 519)
        Me.GroupBox18.Size = New System.Drawing.Size(630, 57)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabPage7.Text = "RAPORLAR"
        Me.TabPage7.AutoScroll = True
        Me.TabPage7.Controls.Add(Me.GBoxRaporlar)
        Me.GBoxRaporlar.Controls.Add(Me.GBoxFaturaTarihi)
        Me.GBoxFaturaTarihi.Controls.Add(Me.GroupBox12)
        Me.GroupBox12.Controls.Add(Me.Label46)
        Me.Label46.Location = New System.Drawing.Point(10, 25)
        Me.Label46.Size = New System.Drawing.Size(145, 20)
        Me.GroupBox12.Controls.Add(Me.DTFaturaTarihi)
        Me.DTFaturaTarihi.Location = New System.Drawing.Point(160, 22)
        Me.DTFaturaTarihi.Size = New System.Drawing.Size(250, 21)
        Me.GroupBox12.Location = New System.Drawing.Point(10, 20)
        Me.GroupBox12.Size = New System.Drawing.Size(430, 57)
        Me.GBoxFaturaTarihi.Location = New System.Drawing.Point(10, 20)
        Me.GBoxFaturaTarihi.Size = New System.Drawing.Size(450, 90)
        Me.GBoxRaporlar.Controls.Add(Me.GroupBox16)
        Me.GroupBox16.Controls.Add(Me.Label48)
        Me.Label48.Location = New System.Drawing.Point(10, 25)
        Me.Label48.Size = New System.Drawing.Size(145, 20)
        Me.GroupBox16.Controls.Add(Me.DTmalzemeTalep)
        Me.DTmalzemeTalep.Location = New System.Drawing.Point(160, 22)
        Me.DTmalzemeTalep.Size = New System.Drawing.Size(250, 21)
        Me.GroupBox16.Controls.Add(Me.BtnYazMalzemeTalep)
        Me.BtnYazMalzemeTalep.Location = New System.Drawing.Point(420, 20)
        Me.BtnYazMalzemeTalep.Size = New System.Drawing.Size(200, 24)
        Me.GroupBox16.Controls.Add(Me.Label49)
        Me.Label49.Location = New System.Drawing.Point(10, 52)
        Me.Label49.Size = New System.Drawing.Size(145, 20)
        Me.GroupBox16.Controls.Add(Me.DTyaklaşıkMaliyet)
        Me.DTyaklaşıkMaliyet.Location = New System.Drawing.Point(160, 49)
        Me.DTyaklaşıkMaliyet.Size = New System.Drawing.Size(250, 21)
        Me.GroupBox16.Controls.Add(Me.BtnYazYaklaşıkMaliyet)
        Me.BtnYazYaklaşıkMaliyet.Location = New System.Drawing.Point(420, 47)
        Me.BtnYazYaklaşıkMaliyet.Size = New System.Drawing.Size(200, 24)
        Me.GroupBox16.Controls.Add(Me.CBoxİmzaYaklaşıkMaliyet)
        Me.CBoxİmzaYaklaşıkMaliyet.Location = New System.Drawing.Point(630, 49)
        Me.CBoxİmzaYaklaşıkMaliyet.Size = New System.Drawing.Size(200, 21)
        Me.GroupBox16.Controls.Add(Me.Label51)
        Me.Label51.Location = New System.Drawing.Point(10, 79)
        Me.Label51.Size = New System.Drawing.Size(145, 20)
        Me.GroupBox16.Controls.Add(Me.DTAsılTeklif)
        Me.DTAsılTeklif.Location = New System.Drawing.Point(160, 76)
        Me.DTAsılTeklif.Size = New System.Drawing.Size(250, 21)
        Me.GroupBox16.Controls.Add(Me.BtnYazAsilTeklif)
        Me.BtnYazAsilTeklif.Location = New System.Drawing.Point(420, 74)
        Me.BtnYazAsilTeklif.Size = New System.Drawing.Size(200, 24)
        Me.GroupBox16.Controls.Add(Me.DTYanTeklif1)
        Me.DTYanTeklif1.Location = New System.Drawing.Point(160, 103)
        Me.DTYanTeklif1.Size = New System.Drawing.Size(250, 21)
        Me.GroupBox16.Controls.Add(Me.BtnYazYanTekilf1)
        Me.BtnYazYanTekilf1.Location = New System.Drawing.Point(420, 101)
        Me.BtnYazYanTekilf1.Size = New System.Drawing.Size(200, 24)
        Me.GroupBox16.Controls.Add(Me.DTyanTeklif2)
        Me.DTyanTeklif2.Location = New System.Drawing.Point(160, 130)
        Me.DTyanTeklif2.Size = New System.Drawing.Size(250, 21)
        Me.GroupBox16.Controls.Add(Me.BtnYazYanTekilf2)
        Me.BtnYazYanTekilf2.Location = New System.Drawing.Point(420, 128)
        Me.BtnYazYanTekilf2.Size = New System.Drawing.Size(200, 24)
        Me.GroupBox16.Controls.Add(Me.DTpiyasaAraştırma)
        Me.DTpiyasaAraştırma.Location = New System.Drawing.Point(160, 157)
        Me.DTpiyasaAraştırma.Size = New System.Drawing.Size(250, 21)
        Me.GroupBox16.Controls.Add(Me.BtnYazPiyasaArastirma)
        Me.BtnYazPiyasaArastirma.Location = New System.Drawing.Point(420, 155)
        Me.BtnYazPiyasaArastirma.Size = New System.Drawing.Size(200, 24)
        Me.GroupBox16.Controls.Add(Me.CBoxİmzaPiyasaAraştırma)
        Me.CBoxİmzaPiyasaAraştırma.Location = New System.Drawing.Point(630, 157)
        Me.CBoxİmzaPiyasaAraştırma.Size = New System.Drawing.Size(200, 21)
        Me.GroupBox16.Controls.Add(Me.DTihaleOnay)
        Me.DTihaleOnay.Location = New System.Drawing.Point(160, 184)
        Me.DTihaleOnay.Size = New System.Drawing.Size(250, 21)
        Me.GroupBox16.Controls.Add(Me.BtnYazİhaleOnay)
        Me.BtnYazİhaleOnay.Location = New System.Drawing.Point(420, 182)
        Me.BtnYazİhaleOnay.Size = New System.Drawing.Size(200, 24)
        Me.GroupBox16.Controls.Add(Me.DTmuayeneKabul)
        Me.DTmuayeneKabul.Location = New System.Drawing.Point(160, 211)
        Me.DTmuayeneKabul.Size = New System.Drawing.Size(250, 21)
        Me.GroupBox16.Controls.Add(Me.BtnYazMuayeneKabulKom)
        Me.BtnYazMuayeneKabulKom.Location = New System.Drawing.Point(420, 209)
        Me.BtnYazMuayeneKabulKom.Size = New System.Drawing.Size(200, 24)
        Me.GroupBox16.Controls.Add(Me.CBoxİmzaMuayeneKabul)
        Me.CBoxİmzaMuayeneKabul.Location = New System.Drawing.Point(630, 211)
        Me.CBoxİmzaMuayeneKabul.Size = New System.Drawing.Size(200, 21)
        Me.GroupBox16.Location = New System.Drawing.Point(10, 118)
        Me.GroupBox16.Size = New System.Drawing.Size(850, 246)
        Me.GBoxRaporlar.Location = New System.Drawing.Point(10, 8)
        Me.GBoxRaporlar.Size = New System.Drawing.Size(870, 377)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabPage8.Text = "ONAYLAYANLAR"
        Me.TabPage8.AutoScroll = True
        Me.TabPage8.Controls.Add(Me.GBoxOnaylayanlar)
        Me.GBoxOnaylayanlar.Controls.Add(Me.Label57)
        Me.Label57.Location = New System.Drawing.Point(210, 25)
        Me.Label57.Size = New System.Drawing.Size(215, 20)
        Me.GBoxOnaylayanlar.Controls.Add(Me.Label58)
        Me.Label58.Location = New System.Drawing.Point(430, 25)
        Me.Label58.Size = New System.Drawing.Size(215, 20)
        Me.GBoxOnaylayanlar.Controls.Add(Me.Label59)
        Me.Label59.Location = New System.Drawing.Point(650, 25)
        Me.Label59.Size = New System.Drawing.Size(215, 20)
        Me.GBoxOnaylayanlar.Controls.Add(Me.Label50)
        Me.Label50.Location = New System.Drawing.Point(10, 52)
        Me.Label50.Size = New System.Drawing.Size(195, 20)
        Me.GBoxOnaylayanlar.Controls.Add(Me.txtOnayMüdürAdSoyad)
        Me.txtOnayMüdürAdSoyad.Location = New System.Drawing.Point(210, 49)
        Me.txtOnayMüdürAdSoyad.Size = New System.Drawing.Size(215, 20)
        Me.GBoxOnaylayanlar.Controls.Add(Me.txtOnayMüdürGörev)
        Me.txtOnayMüdürGörev.Location = New System.Drawing.Point(430, 49)
        Me.txtOnayMüdürGörev.Size = New System.Drawing.Size(215, 20)
        Me.GBoxOnaylayanlar.Controls.Add(Me.txtOnayMüdürBirim)
        Me.txtOnayMüdürBirim.Location = New System.Drawing.Point(650, 49)
        Me.txtOnayMüdürBirim.Size = New System.Drawing.Size(215, 20)
        Me.GBoxOnaylayanlar.Controls.Add(Me.Label60)
        Me.Label60.Location = New System.Drawing.Point(10, 79)
        Me.Label60.Size = New System.Drawing.Size(195, 20)
        Me.GBoxOnaylayanlar.Controls.Add(Me.txtOnayMüdYrdAdSoyad)
        Me.txtOnayMüdYrdAdSoyad.Location = New System.Drawing.Point(210, 76)
        Me.txtOnayMüdYrdAdSoyad.Size = New System.Drawing.Size(215, 20)
        Me.GBoxOnaylayanlar.Controls.Add(Me.txtOnayMüdYrdGörev)
        Me.txtOnayMüdYrdGörev.Location = New System.Drawing.Point(430, 76)
        Me.txtOnayMüdYrdGörev.Size = New System.Drawing.Size(215, 20)
        Me.GBoxOnaylayanlar.Controls.Add(Me.txtOnayMüdYrdBirim)
        Me.txtOnayMüdYrdBirim.Location = New System.Drawing.Point(650, 76)
        Me.txtOnayMüdYrdBirim.Size = New System.Drawing.Size(215, 20)
        Me.GBoxOnaylayanlar.Controls.Add(Me.Label61)
        Me.Label61.Location = New System.Drawing.Point(10, 106)
        Me.Label61.Size = New System.Drawing.Size(195, 20)
        Me.GBoxOnaylayanlar.Controls.Add(Me.txtOnayMalzemeTalepAdSoyad)
        Me.txtOnayMalzemeTalepAdSoyad.Location = New System.Drawing.Point(210, 103)
        Me.txtOnayMalzemeTalepAdSoyad.Size = New System.Drawing.Size(215, 20)
        Me.GBoxOnaylayanlar.Controls.Add(Me.txtOnayMalzemeTalepGörev)
        Me.txtOnayMalzemeTalepGörev.Location = New System.Drawing.Point(430, 103)
        Me.txtOnayMalzemeTalepGörev.Size = New System.Drawing.Size(215, 20)
        Me.GBoxOnaylayanlar.Controls.Add(Me.txtOnayMalzemeTalepBirim)
        Me.txtOnayMalzemeTalepBirim.Location = New System.Drawing.Point(650, 103)
        Me.txtOnayMalzemeTalepBirim.Size = New System.Drawing.Size(215, 20)
        Me.GBoxOnaylayanlar.Controls.Add(Me.Label62)
        Me.Label62.Location = New System.Drawing.Point(10, 133)
        Me.Label62.Size = New System.Drawing.Size(195, 20)
        Me.GBoxOnaylayanlar.Controls.Add(Me.txtOnayTeknikMüdYrdAdSoyad)
        Me.txtOnayTeknikMüdYrdAdSoyad.Location = New System.Drawing.Point(210, 130)
        Me.txtOnayTeknikMüdYrdAdSoyad.Size = New System.Drawing.Size(215, 20)
        Me.GBoxOnaylayanlar.Controls.Add(Me.txtOnayTeknikMüdYrdGörev)
        Me.txtOnayTeknikMüdYrdGörev.Location = New System.Drawing.Point(430, 130)
        Me.txtOnayTeknikMüdYrdGörev.Size = New System.Drawing.Size(215, 20)
        Me.GBoxOnaylayanlar.Controls.Add(Me.txtOnayTeknikMüdYrdBirim)
        Me.txtOnayTeknikMüdYrdBirim.Location = New System.Drawing.Point(650, 130)
        Me.txtOnayTeknikMüdYrdBirim.Size = New System.Drawing.Size(215, 20)
        Me.GBoxOnaylayanlar.Controls.Add(Me.BtnOnayKaydet)
        Me.BtnOnayKaydet.Location = New System.Drawing.Point(10, 162)
        Me.BtnOnayKaydet.Size = New System.Drawing.Size(200, 27)
        Me.GBoxOnaylayanlar.Location = New System.Drawing.Point(10, 8)
        Me.GBoxOnaylayanlar.Size = New System.Drawing.Size(890, 202)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox2.Controls.Add(Me.BtnYeni)
        Me.BtnYeni.Location = New System.Drawing.Point(10, 18)
        Me.BtnYeni.Size = New System.Drawing.Size(150, 27)
        Me.GroupBox2.Controls.Add(Me.BtnKaydet)
        Me.BtnKaydet.Location = New System.Drawing.Point(170, 18)
        Me.BtnKaydet.Size = New System.Drawing.Size(150, 27)
        Me.GroupBox2.Controls.Add(Me.BtnSil)
        Me.BtnSil.Location = New System.Drawing.Point(330, 18)
        Me.BtnSil.Size = New System.Drawing.Size(150, 27)
        Me.GroupBox2.Controls.Add(Me.Button2)
        Me.Button2.Location = New System.Drawing.Point(490, 18)
        Me.Button2.Size = New System.Drawing.Size(150, 27)
        Me.GroupBox2.Size = New System.Drawing.Size(660, 55)
        Me.GroupBox2.Controls.Add(Me.LBLsözTürü)
        Me.LBLsözTürü.Location = New System.Drawing.Point(660, 22)
        Me.LBLsözTürü.AutoSize = True
        '
        'Frm30DogrudanTemin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1200, 760)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Name = "Frm30DogrudanTemin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "DOĞRUDAN TEMİN"
        CType(Me.Gridihaleler, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridMalzemeler, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridFirmalar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridKomisyonÜyeleri, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents CBoxTanım As ComboBox
    Friend WithEvents CBoxYükleniciFirma As ComboBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents CBoxCins As ComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents txtNitelik As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents txtSeriNo As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Button2 As Button
    Friend WithEvents BtnSil As Button
    Friend WithEvents BtnKaydet As Button
    Friend WithEvents BtnYeni As Button
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents Gridihaleler As DataGridView
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents BtnYazdir As Button
    Friend WithEvents Label11 As Label
    Friend WithEvents txtKayıtNo As TextBox
    Friend WithEvents CBoxİhlDurumu As ComboBox
    Friend WithEvents Label12 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents txtYprojeNo As TextBox
    Friend WithEvents DTimeTarih As DateTimePicker
    Friend WithEvents Label14 As Label
    Friend WithEvents txtSayı As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents txtBütceTertibi As TextBox
    Friend WithEvents CBoxihaleUsulü As ComboBox
    Friend WithEvents Label19 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents txtİlan As TextBox
    Friend WithEvents txtAvans As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents txtFiyatFarkı As TextBox
    Friend WithEvents txtdökSatısBedeli As TextBox
    Friend WithEvents CBoxSartname As ComboBox
    Friend WithEvents CBoxSözleşme As ComboBox
    Friend WithEvents txtMiktar As TextBox
    Friend WithEvents txtMaliyet As TextBox
    Friend WithEvents txtÖdenek As TextBox
    Friend WithEvents CBoxYeterlilik As ComboBox
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents TabPage5 As TabPage
    Friend WithEvents GridMalzemeler As DataGridView
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents CBoxMalzemeSeçTümü As CheckBox
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents GridFirmalar As DataGridView
End Class
