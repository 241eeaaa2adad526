''' <summary>
''' Drives the tender entry screen and the tender materials screen through their own controls on new
''' databases seeded with one material kind, two materials and one firm, then checks both the
''' controls and the stored rows. Aç restarts the program and opens the entry form kept in frm, and
''' Kaydet fills and saves one tender through that form, so Kaydet must follow Aç. Dialogs raised by
''' buttons are answered through Cevapla, and some tests assert the titles it returns. Dispose
''' closes every open form, so a form one test leaves open cannot reach the next.
''' </summary>
Public Class IhaleTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Kapat()
    End Sub

    ''' <summary>
    ''' The entry form opened by Aç; a test that reopens the screen replaces it, and later steps
    ''' then act on the new instance.
    ''' </summary>
    Private frm As Frm14İhaleGiris

    Private Sub Aç()
        ProgramıBaşlat()
        conn.Execute("insert into malzemecinsi (cins) values ('GIDA')")
        conn.Execute("insert into malzeme (kodu, cinsi, adi, birimi, kdv) values ('ML0001', 'GIDA', 'Un', 'KİLOGRAM', '10')")
        ' Şeker is given an empty VAT rate, which the materials test relies on when it checks the
        ' rate taken for such a material.
        conn.Execute("insert into malzeme (kodu, cinsi, adi, birimi, kdv) values ('ML0002', 'GIDA', 'Şeker', 'KİLOGRAM', '')")
        ' The firm is listed in the combo as code and name joined by a hyphen, the text Kaydet
        ' types.
        conn.Execute("insert into firma (kodu, adi) values ('F1', 'Alfa')")
        frm = New Frm14İhaleGiris
        frm.Show()
    End Sub

    Private Sub Kaydet(no As String, adı As String, başlangıç As Date, bitiş As Date)
        ' BtnYeni is pressed first so that a second call adds another tender: two rows exist until
        ' the delete near the end of the first test.
        frm.BtnYeni.PerformClick()
        frm.TxtihaleNo.Text = no
        frm.TxtihaleTürü.Text = "AÇIK İHALE"
        frm.TxtihaleAdi.Text = adı
        frm.CBoxFirma.Text = "F1-Alfa"
        frm.DTbasTarih.Value = başlangıç
        frm.DTbitTarih.Value = bitiş
        frm.BtnKaydet.PerformClick()
    End Sub

    <Fact>
    Public Sub Ihale_SuresiyleKaydedilir_Secilir_DurumuHesaplanir_Silinir()
        Aç()
        Dim bugün As Date = Today
        ' Saved from today for 30 days; the form derives the duration of 30 from the two dates.
        Kaydet("2026/1", "Gıda alımı", bugün, bugün.AddDays(30))
        Assert.Equal("30", frm.TxtSüre.Text)
        ' The tender date is put 15 days before the start, so with a start of today it reads today
        ' minus 15.
        Assert.Equal(bugün.AddDays(-15).Date, frm.DTihlTarih.Value.Date)
        Dim satır = Satırlar("select * from ihale").Single()
        ' The stored row keeps type, name, firm text, duration, status and end date as text, and
        ' the end date is compared in the current culture's short-date form.
        Assert.Equal("AÇIK İHALE|Gıda alımı|F1-Alfa|30|DEVAM EDİYOR|" & bugün.AddDays(30).ToShortDateString,
                     String.Join("|", satır("türü"), satır("adi"), satır("firma"), satır("süre"), satır("durum"), satır("bittarih")))

        ' A tender whose end date has passed is marked ended when the list loads.
        Kaydet("2025/9", "Eski alım", bugün.AddDays(-60), bugün.AddDays(-1))
        Assert.Equal("SONA ERDİ", Satırlar("select * from ihale where kayitno='2025/9'").Single()("durum"))
        ' The form keeps the tender just saved on show, and for this ended tender the name box is
        ' disabled.
        Assert.Equal("2025/9", frm.TxtihaleNo.Text)
        Assert.False(frm.TxtihaleAdi.Enabled)

        ' The current cell is moved to row 1 before ihlSeç is called directly with a tender
        ' number; that tender's fields fill the form and, as it is still running, the name box is
        ' enabled again.
        frm.Gridihaleler.CurrentCell = frm.Gridihaleler.Rows(1).Cells(1)
        frm.ihlSeç("2026/1")
        Assert.Equal("Gıda alımı", frm.TxtihaleAdi.Text)
        Assert.Equal("F1-Alfa", frm.CBoxFirma.Text)
        Assert.True(frm.TxtihaleAdi.Enabled)

        ' Answered Yes, the delete removes the tender on show, 2026/1, and only 2025/9 stays.
        Cevapla(Sub() frm.BtnSil.PerformClick(), Evet)
        Assert.Equal("2025/9", Satırlar("select * from ihale").Single()("kayitno"))
    End Sub

    <Fact>
    Public Sub IhaleMalzemeleri_FiyatlanirKaydedilir_SeciliSilinir()
        Aç()
        Kaydet("2026/1", "Gıda alımı", Today, Today.AddDays(30))
        ' The tender's fields are passed as text with an array of material kinds; with GIDA
        ' listed, both seeded materials fill the grid.
        Dim mlz As New Frm15ihaleMalzemeleri("2026/1", "AÇIK İHALE", "Gıda alımı", "F1-Alfa", Today.ToShortDateString, Today.AddDays(30).ToShortDateString, "30", {"GIDA", Nothing}, "DEVAM EDİYOR")
        mlz.Show()
        Dim grid = mlz.GridMalzemeler
        Assert.Equal(2, grid.Rows.Count)
        ' Column 6 holds the quantity and column 7 the unit price, as the stored row below shows;
        ' Gir ends each edit so the row is recalculated.
        Gir(grid, 0, 6, "10")
        Gir(grid, 0, 7, "2.5")
        ' Şeker has no VAT rate: 1 percent is taken.
        Gir(grid, 1, 6, "4")
        Gir(grid, 1, 7, "5")
        ' Columns 8 to 10 are amount, VAT and total: 10 × 2.5 = 25, 10 percent of it is 2.5, total
        ' 27.5.
        Assert.Equal({25.0, 2.5, 27.5}, {grid.Rows(0).Cells(8).Value, grid.Rows(0).Cells(9).Value, grid.Rows(0).Cells(10).Value})
        ' 4 × 5 = 20, VAT 0.2, total 20.2.
        Assert.Equal({20.0, 0.2, 20.2}, {grid.Rows(1).Cells(8).Value, grid.Rows(1).Cells(9).Value, grid.Rows(1).Cells(10).Value})
        ' The grand total is the sum of the row totals, 27.5 + 20.2 = 47.7, formatted with N.
        Assert.Equal(Format(47.7, "N"), mlz.LBLgenToplam.Text)
        ' Saving shows exactly one dialog, an information message.
        Assert.Equal({"BİLGİ"}, Cevapla(Sub() mlz.BtnKaydet.PerformClick()))
        Assert.Equal("ML0001 10 2.5 25 2.5 27.5;ML0002 4 5 20 0.2 20.2",
                     String.Join(";", Satırlar("select * from ihalemalzeme order by malkodu").Select(Function(s) String.Join(" ", s("malkodu"), s("miktar"), s("fiyat"), s("tutar"), s("kdv"), s("toptutar")))))

        ' Reopened, the saved prices come back; the ticked row is deleted.
        mlz.Close()
        ' The dates are passed empty on reopening; the saved prices still load.
        mlz = New Frm15ihaleMalzemeleri("2026/1", "AÇIK İHALE", "Gıda alımı", "F1-Alfa", "", "", "30", {"GIDA"}, "DEVAM EDİYOR")
        mlz.Show()
        Assert.Equal(27.5, mlz.GridMalzemeler.Rows(0).Cells(10).Value)
        ' Delete stays disabled until a row is ticked.
        Assert.False(mlz.BtnSil.Enabled)
        ' Ticking column 1 of row 1 marks Şeker; GridSeçimi is called directly to act on the tick.
        mlz.GridMalzemeler.Rows(1).Cells(1).Value = True
        mlz.GridSeçimi()
        Assert.Equal({"SİLME ONAYI"}, Cevapla(Sub() mlz.BtnSil.PerformClick(), Evet))
        Assert.Equal("ML0001", Satırlar("select * from ihalemalzeme").Single()("malkodu"))
        ' The deleted row stays in the grid with its total set to 0.
        Assert.Equal(0.0, mlz.GridMalzemeler.Rows(1).Cells(10).Value)

        ' The tender list shows the tender's amount.
        frm.Close()
        frm = New Frm14İhaleGiris
        frm.Show()
        ' Column 5 shows the amount before VAT of the one remaining material, 25.
        Assert.Equal(25.0.ToString("N"), frm.Gridihaleler.Rows(0).Cells(5).Value)
    End Sub

    <Fact>
    Public Sub IhaleMalzemeleri_BitenIhaledeKaydedilemez_Silinemez()
        Aç()
        ' The status SONA ERDİ marks an ended tender; no tender is saved first.
        Dim mlz As New Frm15ihaleMalzemeleri("2025/9", "AÇIK İHALE", "Eski", "", "", "", "", {"GIDA"}, "SONA ERDİ")
        mlz.Show()
        ' Save and delete both start disabled for an ended tender.
        Assert.False(mlz.BtnKaydet.Enabled)
        Assert.False(mlz.BtnSil.Enabled)
        ' Ticking the rows does not let them be deleted either.
        mlz.CBoxTümü.Checked = True
        Assert.False(mlz.BtnSil.Enabled)
    End Sub

    <Fact>
    Public Sub IhaleMalzemeleri_VirgulluKulturde_BirdenAzTutarYenidenKaydedilir()
        ' tr-TR uses the comma as decimal separator; the old culture is restored in Finally so
        ' later tests run as before.
        Dim kültür = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("tr-TR")
        Try
            Aç()
            Kaydet("2026/1", "Gıda alımı", Today, Today.AddDays(30))
            Dim mlz As New Frm15ihaleMalzemeleri("2026/1", "AÇIK İHALE", "Gıda alımı", "F1-Alfa", "", "", "30", {"GIDA"}, "DEVAM EDİYOR")
            mlz.Show()
            ' 0,5 × 1 gives an amount below one, the value read back after reopening.
            Gir(mlz.GridMalzemeler, 0, 6, "0,5")
            Gir(mlz.GridMalzemeler, 0, 7, "1")
            Cevapla(Sub() mlz.BtnKaydet.PerformClick())
            mlz.Close()
            ' Reopened, the amount of 0,5 is read back as it is: the row counts and is saved again.
            mlz = New Frm15ihaleMalzemeleri("2026/1", "AÇIK İHALE", "Gıda alımı", "F1-Alfa", "", "", "30", {"GIDA"}, "DEVAM EDİYOR")
            mlz.Show()
            ' The label counts the rows with an entry: only the Un row, so 1.
            Assert.Equal("GİRİŞ YAPILAN : 1", mlz.LBLaçıklama2.Text)
            Cevapla(Sub() mlz.BtnKaydet.PerformClick())
            ' The amount is stored as text in the culture's form, 0,5.
            Assert.Equal("0,5", Satırlar("select * from ihalemalzeme").Single()("tutar"))
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = kültür
        End Try
    End Sub

    <Fact>
    Public Sub IhaleListesi_Ve_IhaleMalzemeleri_PDF()
        Aç()
        Kaydet("2026/1", "Gıda alımı", Today, Today.AddDays(30))
        ' A saved material row for the tender is inserted directly, so the materials report has
        ' one line.
        conn.Execute("insert into ihalemalzeme (kayitno, cins, malkodu, maladi, birim, miktar, fiyat, tutar, kdv, toptutar) values ('2026/1', 'GIDA', 'ML0001', 'Un', 'KİLOGRAM', '10', '2.5', '25', '2.5', '27.5')")
        ' The old report is removed so the page count reads only the report made next.
        RaporuSil()
        Cevapla(Sub() frm.BtnYazdir.PerformClick(),
                Sub(f)
                    Dim seçim As Frm15PDFihale = f
                    ' The item at index 2 of the type list is ticked and selected before OK.
                    seçim.CboxİHLtürü.SetItemChecked(2, True)
                    seçim.CboxİHLtürü.SelectedIndex = 2
                    seçim.BtnOK.PerformClick()
                End Sub)
        Assert.Equal(1, RaporSayfaları())
        Assert.Contains("Gıda alımı", RaporMetni())

        RaporuSil()
        Dim mlz As New Frm15ihaleMalzemeleri("2026/1", "AÇIK İHALE", "Gıda alımı", "F1-Alfa", "", "", "30", {"GIDA"}, "DEVAM EDİYOR")
        mlz.Show()
        ' The materials dialog is accepted as it opens; only the saved material, Un, is printed,
        ' and Şeker, with no saved row, is not.
        Cevapla(Sub() mlz.BtnYazdir.PerformClick(), Sub(f) CType(f, Frm15PDFihallemalzemeleri).BtnOK.PerformClick())
        Assert.Equal(1, RaporSayfaları())
        Dim metin = RaporMetni()
        Assert.Contains("Un", metin)
        Assert.DoesNotContain("Şeker", metin)
    End Sub
End Class
