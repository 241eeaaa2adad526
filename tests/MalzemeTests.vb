''' <summary>
''' Drives the material entry screen on new databases, with Aç adding the kinds KIRTASİYE and GIDA
''' through input boxes answered by Yaz. Ekle presses new and stops there if that raises a dialog;
''' otherwise it fills kind, name, unit ADET and VAT 18, saves, and returns the titles shown. The
''' tests cover code numbering and update in place, the name filter, and deletion that also removes
''' the material's tender and contract rows. They also cover the ten-material demo limit, changing a
''' code in every table, editing kinds and the PDF list.
''' </summary>
Public Class MalzemeTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Kapat()
    End Sub

    Private frm As Frm13MalzeemeGirisi

    Private Sub Aç()
        ProgramıBaşlat()
        frm = New Frm13MalzeemeGirisi
        frm.Show()
        Cevapla(Sub() frm.BtnEkle.PerformClick(), Yaz("KIRTASİYE"))
        Cevapla(Sub() frm.BtnEkle.PerformClick(), Yaz("GIDA"))
    End Sub

    Private Function Ekle(cins As String, adı As String) As List(Of String)
        ' If BtnYeni raises a dialog, its titles are returned and nothing is filled or saved.
        Dim sonuç = Cevapla(Sub() frm.BtnYeni.PerformClick())
        If sonuç.Count > 0 Then Return sonuç
        frm.CBoxCins.Text = cins
        frm.TxtAd.Text = adı
        frm.CBoxBirim.Text = "ADET"
        frm.TxtKDVorani.Text = "18"
        Return Cevapla(Sub() frm.BtnKaydet.PerformClick())
    End Function

    <Fact>
    Public Sub Malzeme_KoduUretilir_Guncellenir_Suzulur_Silinir()
        Aç()
        Assert.Empty(Ekle("KIRTASİYE", "Kalem"))
        Assert.Empty(Ekle("GIDA", "Un"))
        ' Codes are numbered in order of saving: ML0001, then ML0002.
        Assert.Equal("ML0001 KIRTASİYE Kalem ADET 18;ML0002 GIDA Un ADET 18",
                     String.Join(";", Satırlar("select * from malzeme order by kodu").Select(Function(s) s("kodu") & " " & s("cinsi") & " " & s("adi") & " " & s("birimi") & " " & s("kdv"))))
        ' The saved material stays selected; saving again updates it in place.
        Assert.Equal("ML0002", frm.TxtKod.Text)
        frm.TxtAd.Text = "Tam Buğday Unu"
        Cevapla(Sub() frm.BtnKaydet.PerformClick())
        Assert.Equal("Tam Buğday Unu", Satırlar("select * from malzeme where kodu='ML0002'").Single()("adi"))
        Assert.Equal(2, Satırlar("select * from malzeme").Count)

        ' The filter ignores case: tam shows only Tam Buğday Unu.
        frm.TxtMalzemeAdi.Text = "tam"
        Assert.Equal({False, True}, frm.GridMalzemeler.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Visible))
        frm.TxtMalzemeAdi.Text = ""

        ' Rows using ML0002 in the tender and contract material tables are inserted so the delete
        ' can be seen to clear them too.
        conn.Execute("insert into ihalemalzeme (kayitno, malkodu) values ('1', 'ML0002')")
        conn.Execute("insert into sözmalzemeler (sözno, malkodu) values ('SÖZ1', 'ML0002')")
        Cevapla(Sub() frm.BtnSil.PerformClick(), Evet)
        Assert.Equal("ML0001", Satırlar("select * from malzeme").Single()("kodu"))
        Assert.Empty(Satırlar("select * from ihalemalzeme"))
        Assert.Empty(Satırlar("select * from sözmalzemeler"))
    End Sub

    <Fact>
    Public Sub Malzeme_Demoda_OndanFazlasiGirilemez()
        Aç()
        For i As Integer = 1 To 10
            Assert.Empty(Ekle("GIDA", "Malzeme " & i))
        Next
        ' The eleventh material is refused with a warning and the count stays 10.
        Assert.Equal({"UYARI"}, Ekle("GIDA", "On birinci"))
        Assert.Equal(10, Satırlar("select * from malzeme").Count)
    End Sub

    <Fact>
    Public Sub MalzemeKodu_TumTablolardaDegisir()
        Aç()
        Ekle("GIDA", "Un")
        ' Invoice and cost rows with the code are inserted so the change can be seen to reach
        ' them.
        conn.Execute("insert into faturalar (kayitno, malkodu) values ('1', 'ML0001')")
        conn.Execute("insert into dtmaliyet (serino, malkodu) values ('NDT1', 'ML0001')")
        Assert.Equal({"MALZEME KODUNU DEĞİŞTİR"}, Cevapla(Sub() frm.BtnMalKoduDegistir.PerformClick(), Yaz("UN01")))
        Assert.Equal("UN01", Satırlar("select * from malzeme").Single()("kodu"))
        Assert.Equal("UN01", Satırlar("select * from faturalar").Single()("malkodu"))
        Assert.Equal("UN01", Satırlar("select * from dtmaliyet").Single()("malkodu"))
        Assert.Equal("UN01", frm.TxtKod.Text)
        ' An empty new code brings a warning and leaves the code unchanged.
        Assert.Equal({"MALZEME KODUNU DEĞİŞTİR", "UYARI"}, Cevapla(Sub() frm.BtnMalKoduDegistir.PerformClick(), Yaz("")))
        Assert.Equal("UN01", Satırlar("select * from malzeme").Single()("kodu"))
    End Sub

    <Fact>
    Public Sub MalzemeCinsleri_Eklenir_AdiDegisir_Cikarilir()
        Aç()
        Ekle("GIDA", "Un")
        Assert.Equal("GIDA;KIRTASİYE", String.Join(";", Satırlar("select * from malzemecinsi").Select(Function(s) s("cins")).OrderBy(Function(c) c)))
        frm.CBoxCins.Text = "GIDA"
        ' Renaming the kind also renames it on the materials that use it.
        Cevapla(Sub() frm.BtnDegistir.PerformClick(), Yaz("YİYECEK"))
        Assert.Equal("YİYECEK;KIRTASİYE", String.Join(";", Satırlar("select * from malzemecinsi").Select(Function(s) s("cins"))))
        Assert.Equal("YİYECEK", Satırlar("select * from malzeme").Single()("cinsi"))
        frm.CBoxCins.Text = "KIRTASİYE"
        Cevapla(Sub() frm.BtnCinsSil.PerformClick(), Evet)
        Assert.Equal("YİYECEK", Satırlar("select * from malzemecinsi").Single()("cins"))
    End Sub

    <Fact>
    Public Sub MalzemeListesi_PDF_SecilenCinslerleYazilir()
        Aç()
        Ekle("GIDA", "Un")
        Ekle("KIRTASİYE", "Kalem")
        RaporuSil()
        Cevapla(Sub() frm.BtnYazdir.PerformClick(),
                Sub(f)
                    Dim seçim As Frm15PDFmalzeme = f
                    ' Only GIDA is ticked, found by its position in the list.
                    seçim.CboxMalzemeCins.SetItemChecked(seçim.CboxMalzemeCins.Items.IndexOf("GIDA"), True)
                    seçim.BtnOK.PerformClick()
                End Sub)
        Assert.Equal(1, RaporSayfaları())
        Dim metin = RaporMetni()
        Assert.Contains("Un", metin)
        Assert.DoesNotContain("Kalem", metin)

        ' With no kind ticked the list is printed with no materials.
        RaporuSil()
        Cevapla(Sub() frm.BtnYazdir.PerformClick(), Sub(f) CType(f, Frm15PDFmalzeme).BtnOK.PerformClick())
        Assert.Equal(1, RaporSayfaları())
        Assert.DoesNotContain("Un", RaporMetni())
        ' After printing, the cursor is back to the default.
        Assert.Equal(Cursors.Default, frm.Cursor)
    End Sub
End Class
