''' <summary>
''' Checks the user records screen, where KayıtlarıGöster opens the form and loads the records, and
''' the adding of sub-users. The general user sees every record and can use Button1, while a
''' sub-user sees only its own and cannot.
''' </summary>
Public Class KullaniciTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Kapat()
    End Sub

    Private Function KayıtlarıGöster() As Frm26Kullanıcılar
        Dim frm As New Frm26Kullanıcılar
        frm.Show()
        ' Button2 loads the records into GridKullanıclar, which the tests read.
        frm.Button2.PerformClick()
        Return frm
    End Function

    <Fact>
    Public Sub KullaniciKayitlari_GenelHepsini_AltKullaniciKendininkiniGorur_PDF()
        ProgramıBaşlat()
        ' Adding the sub-user is recorded as the general user's AltKullanıcı Tanımlama entry, the
        ' second row below.
        AltKullanıcıEkle("ali", "p1", "p1")

        Dim genel = KayıtlarıGöster()
        Assert.True(genel.Button1.Enabled)
        Assert.Equal("Genel yönetici Giriş;Genel yönetici AltKullanıcı Tanımlama",
                     String.Join(";", genel.GridKullanıclar.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(1).Value & " " & r.Cells(2).Value & " " & r.Cells(3).Value)))
        ' The first row is coloured light green.
        Assert.Equal(Drawing.Color.LightGreen, genel.GridKullanıclar.Rows(0).DefaultCellStyle.BackColor)
        RaporuSil()
        Cevapla(Sub() genel.Button4.PerformClick())
        Assert.Equal(1, RaporSayfaları())
        Assert.Contains("AltKullanıcı Tanımlama", RaporMetni())

        ' The program restarts logged in as the sub-user, whose only row is its own login.
        YenidenBaşlat(Giriş("AltKullanıcı", "ali", "p1"))
        Dim alt = KayıtlarıGöster()
        Assert.False(alt.Button1.Enabled)
        Assert.Equal("AltKullanıcı ali Giriş", String.Join(";", alt.GridKullanıclar.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(1).Value & " " & r.Cells(2).Value & " " & r.Cells(3).Value)))
    End Sub

    <Fact>
    Public Sub AltKullanici_ParolalarFarkliysaEklenmez()
        ProgramıBaşlat()
        Assert.Equal({"UYARI"}, AltKullanıcıEkle("ali", "p1", "p2"))
        ' Sub-users are kept in a separate database reached through connKUL, opened and closed
        ' around the query.
        BaglantıAcKul()
        Assert.Empty(Satırlar("select * from altkullanıcılar", connKUL))
        BaglantıKapatKul()
    End Sub
End Class
