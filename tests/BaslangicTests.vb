''' <summary>
''' Checks program start-up and sign-in, with Kapat in Dispose ending every test (xUnit builds and
''' disposes one instance per test), so each test starts again from ProgramıBaşlat. The start test
''' expects the DEMO label, the sözmetni table, the exact kurum columns, and in kullanıcılar on
''' connKUL a Genel yönetici Giriş row, then a Çıkış row once the main form closes. The menu test
''' clicks each main menu item and records the type of form it opens. The sign-in tests add a
''' sub-user and sign in again through YenidenBaşlat, covering a wrong password, the login window's
''' disposal and a cancelled login.
''' </summary>
Public Class BaslangicTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Kapat()
    End Sub

    <Fact>
    Public Sub Baslangic_TablolariYapar_DemoYazar_GirisiKaydeder()
        Dim ana As AnaFrm = ProgramıBaşlat()
        Assert.Equal("DEMO", ana.LBLdemo.Text)
        Assert.True(TabloKontrol(conn, "sözmetni"))
        Dim kurum As New ADODB.Recordset
        kurum.Open("select * from kurum", conn)
        ' Names are joined in the recordset's field order, so adding, renaming or reordering a
        ' kurum column fails this check.
        Assert.Equal("sıra kurumadi kurumkodu kurumil kurumilce kurummüdür kurumtelno kurumadres kurumvergidairesi kurumvergino kurummail",
                     String.Join(" ", Enumerable.Range(0, kurum.Fields.Count).Select(Function(i) kurum.Fields(i).Name)))
        BaglantıAcKul()
        Dim kayıtlar = Satırlar("select * from kullanıcılar", connKUL)
        BaglantıKapatKul()
        Assert.Equal("Genel|yönetici|Giriş", String.Join(";", kayıtlar.Select(Function(s) s("kultipi") & "|" & s("kuladi") & "|" & s("islem"))))
        ana.Close()
        BaglantıAcKul()
        kayıtlar = Satırlar("select * from kullanıcılar", connKUL)
        BaglantıKapatKul()
        Assert.Equal("Çıkış", kayıtlar.Last()("islem"))
    End Sub

    <Fact>
    Public Sub AnaMenu_HerEkraniAcar()
        Dim ana As AnaFrm = ProgramıBaşlat()
        Dim açılan As New List(Of String)
        Dim kaydet As Action(Of Form) = Sub(f)
                                           açılan.Add(f.GetType().Name)
                                           f.Close()
                                       End Sub
        ' The menus are clicked in the same order as the names expected below, since açılan grows
        ' in click order.
        For Each menü In {ana.MenuKurum, ana.MenuFirma, ana.MenuMalzeme, ana.Menuİhale, ana.MenuFatura, ana.Menuİhtiyac, ana.MenuDogrudanTemin, ana.MenuSözlesme, ana.MenuTemizleme, ana.MenuYedekleme, ana.MenuGeriYükleme, ana.MenuKullanıcılar}
            Cevapla(Sub() menü.PerformClick(), kaydet)
        Next
        Assert.Equal({"Frm11KurumGirisi", "Frm12FirmaGirisi", "Frm13MalzeemeGirisi", "Frm14İhaleGiris", "Frm16FaturaGirisi", "Frm17ihtiyacListesi",
                      "Frm30DogrudanTemin", "Frm40Sözlesmeler", "Frm21DataTemizleme", "Frm22Yedekleme", "Frm23GeriYükleme", "Frm26Kullanıcılar"}, açılan)
    End Sub
End Class

Public Class GirisTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Kapat()
    End Sub

    <Fact>
    Public Sub AltKullanici_Frm27IleEklenir_YanlisParolaReddedilir_DogrusuGirer()
        ProgramıBaşlat()
        Dim frm As New Frm27AltKullanıcılar
        frm.Show()
        frm.TxtGenelsifre.Text = "yanlış"
        Assert.False(frm.Button2.Enabled)
        frm.Close()
        Assert.Equal({"BİLGİ"}, AltKullanıcıEkle("ali", "p1", "p1"))

        Dim başlıklar As New List(Of String)
        ' The handlers are given in the order the windows are expected to open: a login with the
        ' wrong password p2, Tamam for what that brings up, then the right password p1.
        Dim ana = YenidenBaşlat(Giriş("AltKullanıcı", "ali", "p2"), Tamam, Giriş("AltKullanıcı", "ali", "p1"))
        Assert.Equal("AltKullanıcı", KullanıcıTipi)
        Assert.Equal("ali", KulAdı)
        Assert.True(ana.Visible)
        BaglantıAcKul()
        Dim kayıtlar = Satırlar("select * from kullanıcılar", connKUL)
        BaglantıKapatKul()
        Assert.Equal("AltKullanıcı|ali|Giriş", kayıtlar.Select(Function(s) s("kultipi") & "|" & s("kuladi") & "|" & s("islem")).Last)
    End Sub

    <Fact>
    Public Sub Giris_BitinceGirisPenceresiAtilir()
        ProgramıBaşlat()
        Dim pencere As Form = Nothing
        YenidenBaşlat(Sub(f)
                          pencere = f
                          Giriş("Genel", "yönetici", GenelParola)(f)
                      End Sub)
        Assert.True(pencere.IsDisposed)
    End Sub

    <Fact>
    Public Sub Giris_IptalProgramiKapatir()
        ProgramıBaşlat()
        Dim ana = YenidenBaşlat(Sub(f) f.Close())
        Assert.True(ana.IsDisposed)
    End Sub
End Class
