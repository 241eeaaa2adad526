''' <summary>
''' Acts as the program's main window. On load it runs its startup steps in a fixed order and then
''' requires a login before the menus can be used. Each menu item opens a separate form as a modal
''' dialog. On closing, it records the exit for a logged-in user and then closes the connection.
''' </summary>
Public Class AnaFrm

    Private Sub AnaFrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The startup steps all finish before the login dialog below is shown, so no user can
        ' reach the menus until every step has run.
        BaglantıAc()
        TablolarınKontrolü()
        TabloKontrolKullanıcı()
        KurumBilgileriYükleme()
        DemoKontrol()
        ' Cancel on the login ends the program. The dialog is disposed once the login is over.
        Using giriş As New FrmGiris
            If giriş.ShowDialog() <> DialogResult.OK Then Me.Close()
        End Using
    End Sub

    Private Sub AnaFrm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' The exit is recorded only when KulKontrol is set. This happens before the connection is
        ' closed on the next line.
        If KulKontrol Then KullanıcıİslemKayder(KullanıcıTipi, KulAdı, KulSifre, "Çıkış")
        ' The Nothing check lets the form close even if no connection object was ever created.
        If conn IsNot Nothing Then BaglantıKapat()
    End Sub

    Private Sub MenuKurum_Click(sender As Object, e As EventArgs) Handles MenuKurum.Click
        ' Each click builds a new form instance, and ShowDialog blocks this window until that form
        ' closes. Call lets the expression stand as a statement.
        Call New Frm11KurumGirisi().ShowDialog()
    End Sub

    Private Sub MenuFirma_Click(sender As Object, e As EventArgs) Handles MenuFirma.Click
        Call New Frm12FirmaGirisi().ShowDialog()
    End Sub

    Private Sub MenuMalzeme_Click(sender As Object, e As EventArgs) Handles MenuMalzeme.Click
        Call New Frm13MalzeemeGirisi().ShowDialog()
    End Sub

    Private Sub Menuİhale_Click(sender As Object, e As EventArgs) Handles Menuİhale.Click
        Call New Frm14İhaleGiris().ShowDialog()
    End Sub

    Private Sub MenuFatura_Click(sender As Object, e As EventArgs) Handles MenuFatura.Click
        Call New Frm16FaturaGirisi().ShowDialog()
    End Sub

    Private Sub Menuİhtiyac_Click(sender As Object, e As EventArgs) Handles Menuİhtiyac.Click
        Call New Frm17ihtiyacListesi().ShowDialog()
    End Sub

    Private Sub MenuDogrudanTemin_Click(sender As Object, e As EventArgs) Handles MenuDogrudanTemin.Click
        Call New Frm30DogrudanTemin().ShowDialog()
    End Sub

    Private Sub MenuSözlesme_Click(sender As Object, e As EventArgs) Handles MenuSözlesme.Click
        Call New Frm40Sözlesmeler().ShowDialog()
    End Sub

    Private Sub MenuTemizleme_Click(sender As Object, e As EventArgs) Handles MenuTemizleme.Click
        Call New Frm21DataTemizleme().ShowDialog()
    End Sub

    Private Sub MenuYedekleme_Click(sender As Object, e As EventArgs) Handles MenuYedekleme.Click
        Call New Frm22Yedekleme().ShowDialog()
    End Sub

    Private Sub MenuGeriYükleme_Click(sender As Object, e As EventArgs) Handles MenuGeriYükleme.Click
        Call New Frm23GeriYükleme().ShowDialog()
    End Sub

    Private Sub MenuKullanıcılar_Click(sender As Object, e As EventArgs) Handles MenuKullanıcılar.Click
        Call New Frm26Kullanıcılar().ShowDialog()
    End Sub
End Class
