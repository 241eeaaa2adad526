''' <summary>
''' Two test classes drive the data-clearing and backup forms against the program's database. The
''' clearing test ticks two table boxes, answers two confirmations and a save dialog, then checks
''' those tables are emptied and recreated, an unticked one is kept, and the backup still holds the
''' old rows. The backup test saves a backup, changes a table, restores it, and then points both
''' forms at the running database file itself. Each class calls Kapat on Dispose.
''' </summary>
Public Class VeriTemizlemeTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Kapat()
    End Sub

    <Fact>
    Public Sub SecilenTablolarBosaltilir_DigerleriKalir_OncesindeYedekAlinabilir()
        ProgramıBaşlat()
        conn.Execute("insert into firma (kodu, adi) values ('F1', 'Alfa')")
        conn.Execute("insert into malzeme (kodu, adi) values ('ML0001', 'Un')")
        conn.Execute("insert into dtonay (adsoyad) values ('Ayşe')")
        Dim yedek = Path.Combine(Application.StartupPath, "temizlik-öncesi.itk")
        ' Deleted first so the later check reads only the backup written in this run.
        File.Delete(yedek)
        Dim frm As New Frm21DataTemizleme
        frm.Show()
        ' The clear button starts disabled before any table box is ticked.
        Assert.False(frm.BtnTemizle.Enabled)
        frm.CheckBox2.Checked = True
        frm.CheckBox7.Checked = True
        ' Evet, Evet and the chosen file answer the two UYARI prompts and the save dialog, after
        ' which two BİLGİ messages follow.
        Assert.Equal({"UYARI", "UYARI", "YEDEK VERİ TABANI KAYDET", "BİLGİ", "BİLGİ"},
                     Cevapla(Sub() frm.BtnTemizle.PerformClick(), Evet, Evet, DosyaSeç(yedek)))
        Assert.Empty(Satırlar("select * from firma"))
        Assert.Empty(Satırlar("select * from dtonay"))
        ' malzeme's box was not ticked, so its row stays.
        Assert.Single(Satırlar("select * from malzeme"))
        ' The emptied tables are made again with their columns.
        Assert.True(TabloKontrol(conn, "dtonay"))
        Dim önceki As New ADODB.Connection
        önceki.Open("Data Source=" & yedek)
        ' The backup taken before clearing still has the firm row the cleared table lost.
        Assert.Single(Satırlar("select * from firma", önceki))
        önceki.Close()

        frm.BtnSeç.PerformClick()
        Assert.True(frm.CheckBox8.Checked)
        ' Answering Hayır at the first prompt clears nothing, so malzeme keeps its row even with
        ' more boxes ticked.
        Cevapla(Sub() frm.BtnTemizle.PerformClick(), Hayır)
        Assert.Single(Satırlar("select * from malzeme"))
    End Sub
End Class

Public Class YedekTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Kapat()
    End Sub

    <Fact>
    Public Sub Yedeklenir_SonraGeriYuklenir()
        ProgramıBaşlat()
        conn.Execute("insert into firma (kodu, adi) values ('F1', 'Alfa')")
        Dim yedek = Path.Combine(Application.StartupPath, "yedek.itk")
        File.Delete(yedek)
        Dim frm As New Frm22Yedekleme
        frm.Show()
        Assert.Equal({"YEDEK VERİ TABANI KAYDET", "BİLGİ"}, Cevapla(Sub() frm.BtnYedekle.PerformClick(), DosyaSeç(yedek)))
        Assert.True(File.Exists(yedek))
        frm.Close()

        conn.Execute("delete from firma")
        conn.Execute("insert into firma (kodu, adi) values ('F2', 'Beta')")
        Dim geri As New Frm23GeriYükleme
        geri.Show()
        ' The restore form's button is also named BtnYedekle and opens a dialog with the same
        ' title.
        Assert.Equal({"YEDEK VERİ TABANI KAYDET", "BİLGİ"}, Cevapla(Sub() geri.BtnYedekle.PerformClick(), DosyaSeç(yedek)))
        ' F1 is back and F2 gone, so restoring replaced the table's rows rather than adding to
        ' them.
        Assert.Equal("F1", Satırlar("select * from firma").Single()("kodu"))

        ' The running database itself chosen as the backup or the restored file loses nothing.
        Dim veritabanı = Path.Combine(Application.StartupPath, "dataitkp.mdb")
        frm = New Frm22Yedekleme
        frm.Show()
        ' Choosing the running database as target brings an overwrite prompt titled Save, answered
        ' Evet, then HATA UYARISI, and the firm data is unchanged.
        Assert.Equal({"YEDEK VERİ TABANI KAYDET", "Save", "HATA UYARISI"}, Cevapla(Sub() frm.BtnYedekle.PerformClick(), DosyaSeç(veritabanı), Evet))
        Assert.Equal("F1", Satırlar("select * from firma").Single()("kodu"))
        Assert.Equal({"YEDEK VERİ TABANI KAYDET", "BİLGİ"}, Cevapla(Sub() geri.BtnYedekle.PerformClick(), DosyaSeç(veritabanı)))
        Assert.Equal("F1", Satırlar("select * from firma").Single()("kodu"))
    End Sub
End Class
