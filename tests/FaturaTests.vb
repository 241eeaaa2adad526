''' <summary>
''' Exercises the invoice screen Frm16FaturaGirisi against one seeded tender, 2026/1, for 100 kg of
''' Un at 12.5 with 20 % KDV. Aç must run first: it starts the program, inserts the tender running
''' from today to 30 days on, its material and its single line, and opens the form. FaturaKaydet
''' starts a new invoice, sets its number, enters the purchase in column 7 of the first material row
''' and saves, returning what Cevapla reports. The tests follow remaining quantities across
''' invoices, the refusal of an unnumbered invoice, the stock limit states and the printed reports.
''' </summary>
Public Class FaturaTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Kapat()
    End Sub

    Private frm As Frm16FaturaGirisi

    Private Sub Aç()
        ProgramıBaşlat()
        ' The dates run from today, so the tender is current on whatever day the tests run.
        conn.Execute("insert into ihale (kayitno, adi, firma, türü, bastarih, bittarih, durum) values ('2026/1', 'Gıda alımı', 'F1-Alfa', 'AÇIK İHALE', '" & Today.ToShortDateString & "', '" & Today.AddDays(30).ToShortDateString & "', 'DEVAM EDİYOR')")
        conn.Execute("insert into malzeme (kodu, cinsi, adi, birimi, kdv) values ('ML0001', 'GIDA', 'Un', 'KİLOGRAM', '20')")
        ' The line is self-consistent: 100 × 12.5 = 1250, 20 % of it is 250, total 1500.
        conn.Execute("insert into ihalemalzeme (kayitno, cins, malkodu, maladi, birim, miktar, fiyat, tutar, kdv, toptutar) values ('2026/1', 'GIDA', 'ML0001', 'Un', 'KİLOGRAM', '100', '12.5', '1250', '250', '1500')")
        frm = New Frm16FaturaGirisi
        frm.Show()
    End Sub

    Private Function FaturaKaydet(no As String, alım As String) As List(Of String)
        frm.BtnYeni.PerformClick()
        frm.DTFaturaNo.Text = no
        Gir(frm.GridMalzemeler, 0, 7, alım)
        Return Cevapla(Sub() frm.BtnKaydet.PerformClick())
    End Function

    <Fact>
    Public Sub Fatura_Yeni_Miktarlar_Kaydedilir_Secilir_Silinir()
        Aç()
        Assert.Equal("2026/1", frm.Gridİhaleler.Rows(0).Cells(1).Value)
        Assert.Equal({"BİLGİ"}, FaturaKaydet("FTR1", "50"))
        ' The amount, its VAT and the total are stored in their own columns.
        Dim satır = Satırlar("select * from faturalar").Single()
        ' 50 × 12.5 = 625, VAT 20 % = 125, total 750; 50 of the 100 remain.
        Assert.Equal("FTR1|100|50|50|12.5|625|125|750",
                     String.Join("|", satır("faturano"), satır("ihalemiktarı"), satır("alımmiktarı"), satır("kalanmiktar"), satır("birimfiyatı"), satır("tutar"), satır("kdv"), satır("toplam")))

        ' A new invoice counts every saved one's purchase as earlier, on screen and in what it saves.
        frm.BtnYeni.PerformClick()
        ' Column 5 holds the earlier purchases and column 6 what remains: 50 bought, 50 left.
        Assert.Equal({50.0, 50.0}, {frm.GridMalzemeler.Rows(0).Cells(5).Value, frm.GridMalzemeler.Rows(0).Cells(6).Value})
        FaturaKaydet("FTR2", "30")
        ' 30 more of the 50 left leaves 20.
        Assert.Equal("20", Satırlar("select * from faturalar where faturano='FTR2'").Single()("kalanmiktar"))
        Assert.Equal(2, frm.GridFaturalar.Rows.Count)
        ' Selecting the second invoice counts the first one's purchase as earlier (the numbers after
        ' a three-letter prefix are compared).
        frm.GridFaturalar.CurrentCell = frm.GridFaturalar.Rows(1).Cells(1)
        frm.FaturaSeç()
        Assert.Equal("FTR2", frm.DTFaturaNo.Text)
        Assert.Equal({50.0, 20.0, 30.0}, {frm.GridMalzemeler.Rows(0).Cells(5).Value, frm.GridMalzemeler.Rows(0).Cells(6).Value, frm.GridMalzemeler.Rows(0).Cells(7).Value})
        ' Only the selected invoice is totalled: 30 × 12.5 = 375 plus 75 VAT gives 450.
        Assert.Equal(Format(450.0, "N"), frm.LBLgenToplam.Text)

        Cevapla(Sub() frm.BtnSil.PerformClick(), Evet)
        Assert.Equal("FTR1", Satırlar("select * from faturalar").Single()("faturano"))
        Assert.Equal(1, frm.GridFaturalar.Rows.Count)

        ' Opened again, the screen shows the first invoice with its quantities.
        frm.Close()
        frm = New Frm16FaturaGirisi
        frm.Show()
        ' With FTR2 deleted, FTR1 is the invoice the reopened form shows.
        Assert.Equal("FTR1", frm.DTFaturaNo.Text)
        Assert.Equal({50.0, 50.0}, {Sayı(frm.GridMalzemeler.Rows(0).Cells(7).Value), Sayı(frm.GridMalzemeler.Rows(0).Cells(6).Value)})
        Assert.Equal(Format(750.0, "N"), frm.LBLgenToplam.Text)
    End Sub

    <Fact>
    Public Sub Fatura_NumarasizKaydedilmez()
        Aç()
        Assert.Equal({"UYARI"}, FaturaKaydet("", "5"))
        Assert.Empty(Satırlar("select * from faturalar"))
    End Sub

    <Fact>
    Public Sub Stok_IhaleMiktariAsilincaDurumuLimitAsimi()
        Aç()
        ' 110 of the 100 tendered is over the tender but within 120, which gives LİMİT AŞIMI.
        FaturaKaydet("FTR1", "110")
        Cevapla(Sub() frm.BtnStokYazdir.PerformClick())
        Assert.Equal("LİMİT AŞIMI", frm.GridStok.Rows(0).Cells(8).Value)
        ' Past the 20 percent allowed over the tender quantity.
        FaturaKaydet("FTR2", "15")
        Cevapla(Sub() frm.BtnStokYazdir.PerformClick())
        Assert.Equal("İHALE LİMİTİNİ AŞTINIZ", frm.GridStok.Rows(0).Cells(8).Value)
    End Sub

    <Fact>
    Public Sub FaturaRaporlari_Detay_Tutarlar_Stok()
        Aç()
        FaturaKaydet("FTR10", "50")
        RaporuSil()
        Cevapla(Sub() frm.BtnYazdir.PerformClick())
        Assert.Equal(1, RaporSayfaları())
        Assert.Contains("FTR10", RaporMetni())

        RaporuSil()
        Cevapla(Sub() frm.BtnYazdirGenel.PerformClick())
        Assert.Equal(1, RaporSayfaları())
        Assert.Contains(Format(750.0, "N"), RaporMetni())

        RaporuSil()
        Cevapla(Sub() frm.BtnStokYazdir.PerformClick())
        Assert.Equal(1, RaporSayfaları())
        Assert.Contains("Un", RaporMetni())
    End Sub

    <Fact>
    Public Sub Raporlar_ArkaArkayaYazdirilir_HepsiAcilir()
        Aç()
        FaturaKaydet("FTR10", "50")
        ' Reports printed one after the other as a user does: no file is deleted in between.
        Dim başlıklar As New List(Of String)
        ' The 4 passed to AçılanRaporlar is the number of reports the four clicks print; the first
        ' line of each report's text is its heading.
        Dim açılanlar = AçılanRaporlar(Sub()
                                          For Each düğme In {frm.BtnYazdir, frm.BtnStokYazdir, frm.BtnYazdir, frm.BtnStokYazdir}
                                              Cevapla(Sub() düğme.PerformClick())
                                              başlıklar.Add(RaporMetni().Split({vbLf}, StringSplitOptions.None)(0))
                                          Next
                                      End Sub, 4)
        Assert.Equal({"FATURA BİLGİLERİ", "İHALE STOK DURUMU", "FATURA BİLGİLERİ", "İHALE STOK DURUMU"}, başlıklar)
        Assert.Equal(Enumerable.Repeat(DemoRapor, 4), açılanlar)
    End Sub
End Class
