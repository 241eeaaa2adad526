''' <summary>
''' Exercises the direct-procurement screen Frm30DogrudanTemin through its buttons and grids,
''' checking both the screen and the rows Satırlar reads back. Aç must run first: it starts the
''' program, seeds one school, six firms and one GIDA kind with two materials, and opens the form
''' into the shared field frm. KayıtHazırla builds on it to save one normal record, and
''' TeklifleriGir, KomisyonEkle and the document test need that record in place. Windows opened by a
''' click are answered by the handlers passed to Cevapla, in the order they appear.
''' </summary>
Public Class DogrudanTeminTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Kapat()
    End Sub

    Private frm As Frm30DogrudanTemin

    Private Sub Aç()
        ProgramıBaşlat()
        ' The school name and head set here come back later: Ayşe Yılmaz as the approving head
        ' when the form reopens, and Fen Lisesi in the tender approval document.
        conn.Execute("insert into kurum (kurumadi, kurumil, kurumilce, kurummüdür) values ('Fen Lisesi', 'Ankara', 'Çankaya', 'Ayşe Yılmaz')")
        For Each firma In {"F1 Alfa", "F2 Beta", "F3 Gama", "F4 Delta", "F5 Epsilon", "F6 Zeta"}
            ' Each entry splits at the space into code and name, so F1 Alfa is stored as kodu F1
            ' and adi Alfa, and the screen lists it as F1-Alfa.
            conn.Execute("insert into firma (kodu, adi, il) values ('" & firma.Split(" "c)(0) & "', '" & firma.Split(" "c)(1) & "', 'İzmir')")
        Next
        conn.Execute("insert into malzemecinsi (cins) values ('GIDA')")
        ' The 10 and 20 percent KDV set here give the offer test its VAT: 25 × 10 % = 2.5 for Un
        ' and 20 × 20 % = 4 for Şeker.
        conn.Execute("insert into malzeme (kodu, cinsi, adi, birimi, kdv) values ('ML0001', 'GIDA', 'Un', 'KİLOGRAM', '10')")
        conn.Execute("insert into malzeme (kodu, cinsi, adi, birimi, kdv) values ('ML0002', 'GIDA', 'Şeker', 'KİLOGRAM', '20')")
        frm = New Frm30DogrudanTemin
        frm.Show()
    End Sub

    ''' <summary>
    ''' Both radio buttons are set, so the choice never rests on the dialog's default; a normal
    ''' record gets a number starting NDT and a contracted one SDT, as the first test checks.
    ''' </summary>
    Private Function Yeni(Optional sözleşmeli As Boolean = False) As List(Of String)
        Return Cevapla(Sub() Tıkla(frm.BtnYeni),
                       Sub(f)
                           Dim tür As Frm30YeniDTihale = f
                           tür.RBsözlesmeli.Checked = sözleşmeli
                           tür.RBnormal.Checked = Not sözleşmeli
                           tür.BtnOK.PerformClick()
                       End Sub)
    End Function

    ''' <summary>A new record of GIDA with both materials, the first three firms and F1 as contractor, saved.</summary>
    Private Sub KayıtHazırla()
        Yeni()
        frm.CBoxCins.Text = "GIDA"
        frm.CBoxMalzemeSeçTümü.Checked = True
        For i As Integer = 0 To 2
            ' Clicks column 1 of rows 0 to 2 of the firm grid, which ticks F1, F2 and F3, as
            ' dtfirmalar later shows.
            Olay(frm.GridFirmalar, "OnCellClick", New DataGridViewCellEventArgs(1, i))
        Next
        frm.CBoxYükleniciFirma.Text = "F1-Alfa"
        Cevapla(Sub() Tıkla(frm.BtnKaydet))
    End Sub

    Private Sub KomisyonEkle(adı As String, başkan As String, üye1 As String)
        Cevapla(Sub() Tıkla(frm.BtnKomisyonEkle),
                Sub(f)
                    Dim ekle As Frm30KomisyonEkle = f
                    ekle.txtKomAdi.Text = adı
                    ekle.txtBaskan.Text = başkan
                    ekle.txtÜye1.Text = üye1
                    ekle.Button1.PerformClick()
                End Sub)
    End Sub

    ''' <summary>
    ''' Builds the handler for a Frm30AsilTeklif window: column 5 takes the quantity and column 6
    ''' the unit price of row i, a Nothing entry leaves that cell alone, and empty arrays enter
    ''' nothing before the save.
    ''' </summary>
    Private Function Kalemler(miktarlar() As String, fiyatlar() As String) As Action(Of Form)
        Return Sub(f)
                   Dim teklif As Frm30AsilTeklif = f
                   For i As Integer = 0 To miktarlar.Length - 1
                       If miktarlar(i) IsNot Nothing Then Gir(teklif.GridKalemler, i, 5, miktarlar(i))
                       If fiyatlar(i) IsNot Nothing Then Gir(teklif.GridKalemler, i, 6, fiyatlar(i))
                   Next
                   teklif.BtnKaydet.PerformClick()
               End Sub
    End Function

    ''' <summary>
    ''' Enters the main offer from F1 (10 × 2.5 and 4 × 5), side offers from F2 and F3 at 10 and 20
    ''' percent over, and cost estimates from F4 to F6 at 5, 10 and 15 percent; each combo is set
    ''' before its button is clicked, and Tamam answers what opens after each save.
    ''' </summary>
    Private Sub TeklifleriGir()
        frm.CBoxTeklif1.Text = "F1-Alfa"
        Cevapla(Sub() Tıkla(frm.BtnTeklif1), Kalemler({"10", "4"}, {"2.5", "5"}), Tamam)
        frm.CBoxTeklif2.Text = "F2-Beta"
        frm.CBoxTeklif2Fazla.Text = "10"
        Cevapla(Sub() Tıkla(frm.BtnTeklif2), Kalemler({}, {}), Tamam)
        frm.CBoxTeklif3.Text = "F3-Gama"
        frm.CBoxTeklif3Fazla.Text = "20"
        Cevapla(Sub() Tıkla(frm.BtnTeklif3), Kalemler({}, {}), Tamam)
        For Each m In {(frm.CBoxMaliyet1, frm.CBoxMaliyet1Fazla, frm.BtnMaliyet1, "F4-Delta", "5"), (frm.CBoxMaliyet2, frm.CBoxMaliyet2Fazla, frm.BtnMaliyet2, "F5-Epsilon", "10"), (frm.CBoxMaliyet3, frm.CBoxMaliyet3Fazla, frm.BtnMaliyet3, "F6-Zeta", "15")}
            m.Item1.Text = m.Item4
            m.Item2.Text = m.Item5
            Cevapla(Sub() Tıkla(m.Item3), Kalemler({}, {}), Tamam)
        Next
    End Sub

    <Fact>
    Public Sub DogrudanTemin_Yeni_MalzemeFirmaYuklenici_Kaydedilir_Secilir_Silinir()
        Aç()
        KayıtHazırla()
        Dim kayıt = Satırlar("select * from dogrudantemin").Single()
        Assert.Equal("NDT001|NORMAL|F1-Alfa|GIDA|MAL ALIMI", String.Join("|", kayıt("serino"), kayıt("dtsözlesme"), kayıt("yükfirma"), kayıt("malzemecinsi"), kayıt("tanim")))
        Assert.Equal("ML0001;ML0002", String.Join(";", Satırlar("select * from dtmalzemeler where serino='NDT001' order by malkodu").Select(Function(s) s("malkodu"))))
        Assert.Equal("F1;F2;F3", String.Join(";", Satırlar("select * from dtfirmalar where serino='NDT001' order by firmakodu").Select(Function(s) s("firmakodu"))))
        ' Reloaded after the save: the record is selected again with its ticks and contractor.
        Assert.Equal("NDT001", frm.Gridihaleler.Rows(0).Cells(1).Value)
        Assert.Equal("Alfa", frm.TxtFirmaAdi.Text)
        Assert.Equal({True, True}, frm.GridMalzemeler.Rows.Cast(Of DataGridViewRow).Select(Function(r) CBool(r.Cells(1).Value)))
        Assert.Equal(3, frm.CBoxTeklif1.Items.Count)
        Assert.Equal(3, frm.CBoxMaliyet1.Items.Count)
        frm.TxtMalzemeAdi.Text = "şe"
        Assert.Equal({False, True}, frm.GridMalzemeler.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Visible))

        Yeni(sözleşmeli:=True)
        Assert.Equal("SDT001", frm.txtSeriNo.Text)
        Assert.Equal("SÖZLEŞMELİ", frm.LBLsözTürü.Text)
        Cevapla(Sub() Tıkla(frm.BtnKaydet))
        ' The new record is the one selected again after its save.
        Assert.Equal("SDT001", frm.txtSeriNo.Text)
        Assert.Equal(2, Satırlar("select * from dogrudantemin").Count)
        Assert.Empty(Satırlar("select * from dtmalzemeler where serino='SDT001'"))

        frm.Gridihaleler.CurrentCell = frm.Gridihaleler.Rows(0).Cells(1)
        Olay(frm.Gridihaleler, "OnCellClick", New DataGridViewCellEventArgs(1, 0))
        Assert.Equal("NDT001", frm.txtSeriNo.Text)
        Assert.Equal({"SİLME ONAYI"}, Cevapla(Sub() Tıkla(frm.BtnSil), Evet))
        Assert.Equal("SDT001", Satırlar("select * from dogrudantemin").Single()("serino"))
        Assert.Empty(Satırlar("select * from dtfirmalar where serino='NDT001'"))
    End Sub

    <Fact>
    Public Sub Teklifler_VeYaklasikMaliyetler_TutarlariylaKaydedilir()
        Aç()
        KayıtHazırla()
        ' Before a firm and rate are chosen, the second offer button stays disabled.
        Assert.False(frm.BtnTeklif2.Enabled)
        TeklifleriGir()
        ' Main offer: 10 × 2.5 and 4 × 5, with 10 % and 20 % KDV.
        Assert.Equal("ML0001 10 2.5 25 2.5 27.5;ML0002 4 5 20 4 24",
                     String.Join(";", Satırlar("select * from dtteklifler where teklifdurumu='ASIL TEKLİF' order by malkodu").Select(Function(s) String.Join(" ", s("malkodu"), s("miktar"), s("fiyat"), s("tutar"), s("kdvtutar"), s("toptutar")))))
        ' The offer totals are before VAT: 25 + 20 = 45, then 45 × 1.1 = 49.5 and 45 × 1.2 = 54
        ' for the side offers.
        Assert.Equal(45.0.ToString("N"), frm.LBLteklifTutar1.Text)
        Assert.Equal(49.5.ToString("N"), frm.LBLteklifTutar2.Text)
        Assert.Equal(54.0.ToString("N"), frm.LBLteklifTutar3.Text)
        Assert.Equal("F2-Beta", Satırlar("select * from dtteklifler where teklifdurumu='YAN TEKLİF 1'").First()("firma"))
        ' Amounts come from the unit prices as shown: 2.5 + 5 % = 2.625 shows 2.62, so 10 × 2.62 + 4 × 5.25.
        Assert.Equal(47.2.ToString("N"), frm.LBLmaliyetTutar1.Text)
        Assert.Equal(49.5.ToString("N"), frm.LBLmaliyetTutar2.Text)
        ' Likewise 2.5 + 15 % = 2.875 shows 2.88, so 10 × 2.88 + 4 × 5.75 = 51.8; at 10 % the
        ' prices 2.75 and 5.5 need no rounding and give 49.5.
        Assert.Equal(51.8.ToString("N"), frm.LBLmaliyetTutar3.Text)
        ' Three cost estimates of two materials each make six rows.
        Assert.Equal(6, Satırlar("select * from dtmaliyet").Count)
        Dim kayıt = Satırlar("select * from dogrudantemin").Single()
        ' 49.5 is both the mean and the middle of 47.2, 49.5 and 51.8, and 14 is the quantities 10
        ' + 4 added.
        Assert.Equal(49.5.ToString("N") & "|14|F1-Alfa|F2-Beta|F6-Zeta", String.Join("|", kayıt("maliyet"), kayıt("miktar"), kayıt("teklif1"), kayıt("teklif2"), kayıt("maliyet3")))
    End Sub

    <Fact>
    Public Sub MaliyetDugmesi_FirmaVeOranSecilmedenAcilmaz()
        Aç()
        KayıtHazırla()
        ' A rate without a firm and a firm without a rate both leave the button off; it is enabled
        ' once both are set.
        frm.CBoxMaliyet2Fazla.Text = "10"
        Assert.False(frm.BtnMaliyet2.Enabled)
        frm.CBoxMaliyet1.Text = "F4-Delta"
        Assert.False(frm.BtnMaliyet1.Enabled)
        frm.CBoxMaliyet1Fazla.Text = "5"
        Assert.True(frm.BtnMaliyet1.Enabled)
    End Sub

    <Fact>
    Public Sub Komisyonlar_Eklenir_Duzenlenir_Atanir_Silinir_Onaylayanlar()
        Aç()
        KayıtHazırla()
        KomisyonEkle("Muayene", "Ayşe", "Ali")
        Assert.Equal("Muayene", frm.LBoxKomisyon.Items(0))
        ' The members grid lists the chair first and Üye1 second, so its first two rows show the
        ' names just entered.
        Assert.Equal("Başkan Ayşe;Üye1 Ali", String.Join(";", frm.GridKomisyonÜyeleri.Rows.Cast(Of DataGridViewRow).Take(2).Select(Function(r) r.Cells(1).Value & " " & r.Cells(2).Value)))
        Cevapla(Sub() Tıkla(frm.BtnKomisyonDüzenle),
                Sub(f)
                    Dim düzenle As Frm30KomisyonDüzenle = f
                    düzenle.txtÜye1.Text = "Veli"
                    düzenle.Button1.PerformClick()
                End Sub, Tamam)
        Assert.Equal("Veli", Satırlar("select * from dtkomisyonlar").Single()("Üye1"))
        ' Choosing the committee copies its name into txtKomisyon, and the save that follows
        ' writes it to the record's komisyon column.
        Tıkla(frm.BtnKomsiyonSec)
        Assert.Equal("Muayene", frm.txtKomisyon.Text)
        Cevapla(Sub() Tıkla(frm.BtnKaydet))
        Assert.Equal("Muayene", Satırlar("select * from dogrudantemin").Single()("komisyon"))
        Cevapla(Sub() Tıkla(frm.BtnKomisyonSil), Evet)
        Assert.Empty(Satırlar("select * from dtkomisyonlar"))

        frm.txtOnayMüdYrdAdSoyad.Text = "Mehmet Kaya"
        Assert.Equal({"BİLGİ"}, Cevapla(Sub() Tıkla(frm.BtnOnayKaydet)))
        Assert.Equal(4, Satırlar("select * from dtonay").Count)
        frm.Close()
        ' A new form instance loads the approval names again: the head from the seeded school, the
        ' deputy from the rows just saved.
        frm = New Frm30DogrudanTemin
        frm.Show()
        Assert.Equal("Ayşe Yılmaz", frm.txtOnayMüdürAdSoyad.Text)
        Assert.Equal("Mehmet Kaya", frm.txtOnayMüdYrdAdSoyad.Text)
    End Sub

    <Fact>
    Public Sub BelgeTarihleri_FaturaTarihindenGeriyeHaftaSonuAtlanarakGelir()
        Aç()
        ' Friday 18 December 2026: five days back is a Sunday.
        frm.DTFaturaTarihi.Value = New Date(2026, 12, 18)
        ' The Sunday 13th steps back over the weekend to Friday the 11th.
        Assert.Equal(New Date(2026, 12, 11), frm.DTmalzemeTalep.Value.Date)
        Assert.Equal(New Date(2026, 12, 11), frm.DTyaklaşıkMaliyet.Value.Date)
        Assert.Equal(New Date(2026, 12, 11), frm.DTAsılTeklif.Value.Date)
        ' The second side offer takes the main offer's value exactly, time included, so Value is
        ' compared rather than Date.
        Assert.Equal(frm.DTAsılTeklif.Value, frm.DTYanTeklif2.Value)
        Assert.Equal(New Date(2026, 12, 11), frm.DTpiyasaAraştırma.Value.Date)
        Assert.Equal(New Date(2026, 12, 11), frm.DTihaleOnay.Value.Date)
        Assert.Equal(New Date(2026, 12, 18), frm.DTmuayeneKabul.Value.Date)
        ' Wednesday 16 December gives the same request date; the inspection date follows the invoice.
        frm.DTFaturaTarihi.Value = New Date(2026, 12, 16)
        Assert.Equal(New Date(2026, 12, 16), frm.DTmuayeneKabul.Value.Date)
        ' A later approval date gives the day before the invoice, a Sunday stepped back to Friday; a
        ' date the user picks then stays.
        frm.DTFaturaTarihi.Value = New Date(2026, 12, 21)
        frm.DTpiyasaAraştırma.Value = New Date(2026, 12, 14)
        Assert.Equal(New Date(2026, 12, 18), frm.DTmuayeneKabul.Value.Date)
        frm.DTmuayeneKabul.Value = New Date(2026, 12, 17)
        Assert.Equal(New Date(2026, 12, 17), frm.DTmuayeneKabul.Value.Date)
    End Sub

    <Fact>
    Public Sub SekizBelge_PDF_DemoDamgasiylaYazilir()
        Aç()
        KayıtHazırla()
        ' An empty Üye1 is accepted; the inspection document is then expected to show the chair,
        ' Ayşe.
        KomisyonEkle("Muayene", "Ayşe", "")
        Tıkla(frm.BtnKomsiyonSec)
        TeklifleriGir()
        frm.CBoxİmzaYaklaşıkMaliyet.Text = "Muayene"
        frm.CBoxİmzaPiyasaAraştırma.Text = "Muayene"
        frm.CBoxİmzaMuayeneKabul.Text = "Muayene"
        For Each belge In {(frm.BtnYazMalzemeTalep, "Şeker"), (frm.BtnYazYaklaşıkMaliyet, "YAKLAŞIK MALİYET HESAP CETVELİ"), (frm.BtnYazAsilTeklif, "Alfa"), (frm.BtnYazYanTekilf1, "Beta"),
                           (frm.BtnYazYanTekilf2, "Gama"), (frm.BtnYazPiyasaArastirma, "Alfa"), (frm.BtnYazİhaleOnay, "Fen Lisesi"), (frm.BtnYazMuayeneKabulKom, "Ayşe")}
            ' Clearing the report output before each button means the page count and text checked
            ' come from that one document.
            RaporuSil()
            Cevapla(Sub() Tıkla(belge.Item1))
            Assert.True(RaporSayfaları() > 0, belge.Item1.Text)
            Assert.Contains(belge.Item2, RaporMetni())
        Next
        RaporuSil()
        ' The list dialog is confirmed as it opens, and the list is expected on one page naming
        ' NDT001.
        Cevapla(Sub() Tıkla(frm.BtnYazdir), Sub(f) CType(f, Frm30ListeYazdir).BtnOK.PerformClick())
        Assert.Equal(1, RaporSayfaları())
        Assert.Contains("NDT001", RaporMetni())
    End Sub
End Class
