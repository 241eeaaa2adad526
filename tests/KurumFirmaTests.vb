''' <summary>
''' Tests the institution screen and the firm screen. The institution is kept as a single row that a
''' second save overwrites, and that is read back into the form and into KurumMüdür when the screen
''' opens. FirmaEkle presses new, fills code and name, saves, and returns the dialog titles. The
''' firm tests cover adding, updating through an existing code, selecting, deleting after a No and
''' then a Yes, refusing an empty code or name, and the PDF firm list.
''' </summary>
Public Class KurumTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Kapat()
    End Sub

    <Fact>
    Public Sub Kurum_KaydedilirVeYenidenYuklenir_TekSatirKalir()
        ProgramıBaşlat()
        Dim frm As New Frm11KurumGirisi
        frm.Show()
        frm.TxtKurumAdi.Text = "Atatürk Lisesi"
        frm.TxtMüdür.Text = "Ayşe Yılmaz"
        Assert.Equal({"BİLGİ"}, Cevapla(Sub() frm.BtnKaydet.PerformClick()))
        frm.TxtKurumAdi.Text = "Fen Lisesi"
        Cevapla(Sub() frm.BtnKaydet.PerformClick())
        frm.Close()
        ' Two saves leave a single row in kurum.
        Assert.Single(Satırlar("select * from kurum"))
        ' KurumAdı is cleared so the name checked below can only come from the database.
        KurumAdı = ""
        frm = New Frm11KurumGirisi
        frm.Show()
        Assert.Equal("Fen Lisesi", frm.TxtKurumAdi.Text)
        Assert.Equal("Ayşe Yılmaz", KurumMüdür)
    End Sub
End Class

''' <summary>
''' Each test starts the program on new databases.
''' </summary>
Public Class FirmaTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Kapat()
    End Sub

    Private Function FirmaEkle(frm As Frm12FirmaGirisi, kodu As String, adı As String) As List(Of String)
        frm.BtnYeni.PerformClick()
        frm.TxtFirmaKodu.Text = kodu
        frm.TxtFirmaAdi.Text = adı
        Return Cevapla(Sub() frm.BtnKaydet.PerformClick())
    End Function

    <Fact>
    Public Sub Firma_Eklenir_KodIleGuncellenir_Secilir_Silinir()
        ProgramıBaşlat()
        Dim frm As New Frm12FirmaGirisi
        frm.Show()
        Assert.Equal({"BİLGİ"}, FirmaEkle(frm, "F1", "Beta"))
        FirmaEkle(frm, "F2", "Alfa")
        ' An existing code typed without pressing new updates that firm instead of adding one.
        frm.TxtFirmaKodu.Text = "F1"
        frm.TxtFirmaAdi.Text = "Gama"
        frm.Txtil.Text = "Ankara"
        Cevapla(Sub() frm.BtnKaydet.PerformClick())
        ' F2 has no city, so its field reads as empty text and its part ends with a space.
        Assert.Equal("F1 Gama Ankara;F2 Alfa ", String.Join(";", Satırlar("select * from firma order by kodu").Select(Function(s) s("kodu") & " " & s("adi") & " " & s("il"))))
        ' The grid is sorted by name and the first firm is shown.
        Assert.Equal("Alfa", frm.TxtFirmaAdi.Text)
        ' Row 1 of the name-sorted grid is Gama, code F1.
        frm.FirmaSeç(frm.GridFirmalar.Rows(1).Cells(1).Value)
        Assert.Equal("Ankara", frm.Txtil.Text)

        ' Answered No, the delete keeps both firms.
        Cevapla(Sub() frm.BtnSil.PerformClick(), Hayır)
        Assert.Equal(2, Satırlar("select * from firma").Count)
        frm.FirmaSeç("F1")
        Cevapla(Sub() frm.BtnSil.PerformClick(), Evet)
        Assert.Equal("F2", Satırlar("select * from firma").Single()("kodu"))
        Assert.Equal(1, frm.GridFirmalar.Rows.Count)
    End Sub

    <Fact>
    Public Sub Firma_KodVeAdOlmadanKaydedilmez()
        ProgramıBaşlat()
        Dim frm As New Frm12FirmaGirisi
        frm.Show()
        Assert.Equal({"UYARI"}, FirmaEkle(frm, "", "Alfa"))
        Assert.Equal({"UYARI"}, FirmaEkle(frm, "F1", ""))
        Assert.Empty(Satırlar("select * from firma"))
    End Sub

    <Fact>
    Public Sub FirmaListesi_PDF_DemoDamgasiylaYazilir()
        ProgramıBaşlat()
        Dim frm As New Frm12FirmaGirisi
        frm.Show()
        FirmaEkle(frm, "F1", "Çağlar Yapı")
        RaporuSil()
        ' The PDF is written without any dialog.
        Assert.Empty(Cevapla(Sub() frm.BtnYazdirPDF.PerformClick()))
        Assert.Equal(1, RaporSayfaları())
        Assert.Contains("Çağlar Yapı", RaporMetni())
    End Sub
End Class
