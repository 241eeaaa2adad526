''' <summary>
''' Drives the contract form Frm40Sözlesmeler through its controls against a freshly seeded
''' database, then checks both the form's fields and the stored rows. Aç seeds an institution, a
''' firm, two materials of one kind and an open tender with one priced material, then opens the form
''' through Aç2. Aç2 alone reopens the form over whatever is already stored, so a test that adds
''' rows first closes the form and then calls Aç2. Yeni and İhaledenKaydet chain the steps a new
''' contract needs: start a new contract, choose the procedure, make the first tender row current,
''' fetch its data and save.
''' </summary>
Public Class SozlesmeTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Kapat runs on Dispose, so each test ends with the program closed even when an assertion
        ' failed.
        Kapat()
    End Sub

    ''' <summary>
    ''' Set only by Aç2, and every helper below reads it, so Aç or Aç2 must run before them.
    ''' </summary>
    Private frm As Frm40Sözlesmeler

    Private Sub Aç()
        ProgramıBaşlat()
        conn.Execute("insert into kurum (kurumadi, kurumil, kurumilce, kurummüdür) values ('Fen Lisesi', 'Ankara', 'Çankaya', 'Ayşe Yılmaz')")
        conn.Execute("insert into firma (kodu, adi, il, ilce) values ('F1', 'Alfa', 'İzmir', 'Bornova')")
        conn.Execute("insert into malzemecinsi (cins) values ('GIDA')")
        conn.Execute("insert into malzeme (kodu, cinsi, adi, birimi, kdv) values ('ML0001', 'GIDA', 'Un', 'KİLOGRAM', '10')")
        conn.Execute("insert into malzeme (kodu, cinsi, adi, birimi, kdv) values ('ML0002', 'GIDA', 'Şeker', 'KİLOGRAM', '10')")
        ' The tender's firm field holds the code and name joined by a hyphen, and the tests expect
        ' exactly that text as the contractor name.
        conn.Execute("insert into ihale (kayitno, türü, adi, firma) values ('2026/1', 'AÇIK İHALE', 'Gıda alımı', 'F1-Alfa')")
        ' Only ML0001 is in the tender, at price 12.5; ML0002 is of the same kind but unpriced,
        ' which lets later steps tell the contract's materials from the rest of the kind.
        conn.Execute("insert into ihalemalzeme (kayitno, cins, malkodu, maladi, birim, miktar, fiyat) values ('2026/1', 'GIDA', 'ML0001', 'Un', 'KİLOGRAM', '100', '12.5')")
        Aç2()
    End Sub

    Private Sub Aç2()
        frm = New Frm40Sözlesmeler
        frm.Show()
    End Sub

    Private Function Yeni() As List(Of String)
        ' Returns what Cevapla collects while BtnYeni is clicked; tests compare it with message
        ' titles, such as UYARI when no more contracts may be opened.
        Return Cevapla(Sub() Tıkla(frm.BtnYeni))
    End Function

    Private Sub İhaledenKaydet()
        Yeni()
        frm.TxtihaleUsul.Text = "AÇIK İHALE"
        frm.Gridİhaleler.CurrentCell = frm.Gridİhaleler.Rows(0).Cells(1)
        Tıkla(frm.BtnİhaleBilgiGetir)
        ' Same steps the first test takes by hand, with the save message answered and nothing
        ' asserted.
        Cevapla(Sub() Tıkla(frm.BtnKaydet))
    End Sub

    <Fact>
    Public Sub Sozlesme_IhaledenYeni_Yuklenici_Malzemeler_Kaydedilir_Secilir_Silinir()
        Aç()
        ' Opening loads the institution as the authority.
        Assert.Equal("Fen Lisesi", frm.txtİdareAdi.Text)
        Yeni()
        ' Numbers are SÖZ plus three digits, so with no stored contracts the first proposed is
        ' SÖZ001.
        Assert.Equal("SÖZ001", frm.txtSözNo.Text)
        frm.TxtihaleUsul.Text = "AÇIK İHALE"
        Assert.True(frm.BtnİhaleBilgiGetir.Enabled)
        frm.Gridİhaleler.CurrentCell = frm.Gridİhaleler.Rows(0).Cells(1)
        Tıkla(frm.BtnİhaleBilgiGetir)
        Assert.Equal("Gıda alımı", frm.txtİsadi.Text)
        Assert.Equal("F1-Alfa", frm.txtYükleniciAdi.Text)
        Assert.Equal("İzmir", frm.txtYükleniciİl.Text)
        ' Cells 3 and 6 hold the material code and price; one row shows only the tender's material
        ' came across.
        Assert.Equal("ML0001 12.5", String.Join(";", frm.GridMalzemeler.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(3).Value & " " & r.Cells(6).Value)))
        Assert.Equal({"BİLGİ"}, Cevapla(Sub() Tıkla(frm.BtnKaydet)))
        Dim söz = Satırlar("select * from sözlesmeler").Single()
        ' The saved row takes the tender number, the contractor's name and city, and the
        ' institution name as the authority.
        Assert.Equal("SÖZ001|2026/1|F1-Alfa|İzmir|Fen Lisesi", String.Join("|", söz("sözno"), söz("ihlkayıtno"), söz("yükleniciadi"), söz("yükleniciil"), söz("idareadi")))
        Assert.Equal("SÖZ001 ML0001 12.5", String.Join(";", Satırlar("select * from sözmalzemeler").Select(Function(s) s("sözno") & " " & s("malkodu") & " " & s("fiyat"))))

        ' Materials of a kind are shown with the contract's own ticked.
        frm.CBoxCins.Text = "GIDA"
        Tıkla(frm.BtnGöster)
        ' Cell 1 is the tick column: ML0001 is ticked because the saved contract has it, ML0002 is
        ' listed but unticked.
        Assert.Equal("ML0001 True;ML0002 False", String.Join(";", frm.GridMalzemeler.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(3).Value & " " & r.Cells(1).Value)))
        frm.TxtMalzemeAdi.Text = "şe"
        ' The name filter hides rows without a match, and "şe" matches Şeker despite the capital
        ' Ş, leaving only the second row visible.
        Assert.Equal({False, True}, frm.GridMalzemeler.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Visible))
        ' A material ticked that has no price yet is saved as well.
        frm.GridMalzemeler.Rows(1).Cells(1).Value = True
        Assert.Equal({"BİLGİ"}, Cevapla(Sub() Tıkla(frm.BtnKaydet)))
        Assert.Equal("ML0001;ML0002", String.Join(";", Satırlar("select * from sözmalzemeler").Select(Function(s) s("malkodu"))))

        ' A second contract; selecting the first one again from the list.
        İhaledenKaydet()
        Assert.Equal("SÖZ002", frm.txtSözNo.Text)
        frm.GridSözlesmeler.CurrentCell = frm.GridSözlesmeler.Rows(0).Cells(1)
        ' The click event is raised after the current cell is set, the way a user's click both
        ' selects the row and fires the handler.
        Olay(frm.GridSözlesmeler, "OnCellClick", New DataGridViewCellEventArgs(1, 0))
        Assert.Equal("SÖZ001", frm.txtSözNo.Text)
        Assert.Equal("Gıda alımı", frm.txtİsadi.Text)

        ' A new, unsaved contract is what Sil acts on, not the one selected before.
        Yeni()
        Assert.Equal("SÖZ003", frm.txtSözNo.Text)
        ' The unsaved SÖZ003 is the target, so the two stored contracts remain.
        Cevapla(Sub() Tıkla(frm.BtnSil), Evet)
        Assert.Equal(2, Satırlar("select * from sözlesmeler").Count)

        frm.GridSözlesmeler.CurrentCell = frm.GridSözlesmeler.Rows(0).Cells(1)
        Olay(frm.GridSözlesmeler, "OnCellClick", New DataGridViewCellEventArgs(1, 0))
        ' Deleting the selected stored contract after Evet shows UYARI and also removes its rows
        ' from sözmalzemeler.
        Assert.Equal({"UYARI"}, Cevapla(Sub() Tıkla(frm.BtnSil), Evet))
        Assert.Equal("SÖZ002", Satırlar("select * from sözlesmeler").Single()("sözno"))
        Assert.Empty(Satırlar("select * from sözmalzemeler where sözno='SÖZ001'"))
        ' The first contract's number is free again, but the next one proposed is past every number in the list.
        Yeni()
        Assert.Equal("SÖZ003", frm.txtSözNo.Text)
    End Sub

    <Fact>
    Public Sub Sozlesme_Demoda_OndanFazlasiAcilamaz()
        Aç()
        ' Closed before the inserts so that the form reopened by Aç2 reads all ten contracts.
        frm.Close()
        For i As Integer = 1 To 10
            ' i.ToString("000") yields SÖZ001 through SÖZ010, ten contracts in all.
            conn.Execute("insert into sözlesmeler (sözno) values ('SÖZ" & i.ToString("000") & "')")
        Next
        Aç2()
        ' An eleventh is refused with a single UYARI and no row is added.
        Assert.Equal({"UYARI"}, Yeni())
        Assert.Equal(10, Satırlar("select * from sözlesmeler").Count)
    End Sub

    <Fact>
    Public Sub Sozlesme_DogrudanTeminKaydindan()
        Aç()
        ' The record's tanim and nitelik are expected joined by a space as the work name, and
        ' yükfirma as the contractor.
        conn.Execute("insert into dogrudantemin (serino, kayıtno, tanim, nitelik, yükfirma) values ('NDT1', '7', 'Kırtasiye', 'alımı', 'F1-Alfa')")
        ' Two offers for the same material: only the ASIL TEKLİF one at price 3 reaches the grid,
        ' not the YAN TEKLİF at 4.
        conn.Execute("insert into dtteklifler (serino, teklifdurumu, cins, malkodu, maladi, birim, fiyat) values ('NDT1', 'ASIL TEKLİF', 'GIDA', 'ML0002', 'Şeker', 'KİLOGRAM', '3')")
        conn.Execute("insert into dtteklifler (serino, teklifdurumu, cins, malkodu, maladi, birim, fiyat) values ('NDT1', 'YAN TEKLİF 1', 'GIDA', 'ML0002', 'Şeker', 'KİLOGRAM', '4')")
        Yeni()
        frm.TxtihaleUsul.Text = "22/D (DOĞRUDAN TEMİN)"
        frm.Gridİhaleler.CurrentCell = frm.Gridİhaleler.Rows(0).Cells(1)
        Tıkla(frm.BtnİhaleBilgiGetir)
        Assert.Equal("NDT1|7|Kırtasiye alımı|F1-Alfa", String.Join("|", frm.txtSeriNo.Text, frm.txtİhlKayıtNo.Text, frm.txtİsadi.Text, frm.txtYükleniciAdi.Text))
        Assert.Equal("ML0002 3", String.Join(";", frm.GridMalzemeler.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(3).Value & " " & r.Cells(6).Value)))
    End Sub

    <Fact>
    Public Sub SozlesmeMetni_Uretilir_Kaydedilir_PDFler_ExcelDemoda()
        Aç()
        İhaledenKaydet()
        Tıkla(frm.BtnSözlesmeBilgiGetir)
        ' The generated text has 34 rows, and row 0's cell 3 carries the authority's name.
        Assert.Equal(34, frm.GridSözlesmeMetni.Rows.Count)
        Assert.Contains("Fen Lisesi", CStr(frm.GridSözlesmeMetni.Rows(0).Cells(3).Value))
        Assert.Equal({"BİLGİ"}, Cevapla(Sub() Tıkla(frm.BtnSözlesmeGüncelle)))
        ' Updating stores all 34 rows under the contract number, which is why the reopened form
        ' shows them again.
        Assert.Equal(34, Satırlar("select * from sözmetni where sözno='SÖZ001'").Count)
        frm.Close()
        Aç2()
        Assert.Equal(34, frm.GridSözlesmeMetni.Rows.Count)

        RaporuSil()
        Cevapla(Sub() Tıkla(frm.BtnSözYazdır))
        ' The contract printout runs past one page, while the list printout below fits on one.
        Assert.True(RaporSayfaları() > 1)
        Assert.Contains("SÖZLEŞMENİN TARAFLARI", RaporMetni())

        RaporuSil()
        Cevapla(Sub() Tıkla(frm.BtnListeYazdır))
        Assert.Equal(1, RaporSayfaları())
        Assert.Contains("Gıda alımı", RaporMetni())

        ' Excel export answers with a single UYARI message.
        Assert.Equal({"UYARI"}, Cevapla(Sub() Tıkla(frm.BtnExcel)))

        ' A contract with no text yet shows none, not the one selected before it.
        İhaledenKaydet()
        ' Row 0 is clicked before row 1, so SÖZ001's text is loaded first and an empty grid
        ' afterwards proves SÖZ002's load cleared it.
        For Each satır In {0, 1}
            frm.GridSözlesmeler.CurrentCell = frm.GridSözlesmeler.Rows(satır).Cells(1)
            Olay(frm.GridSözlesmeler, "OnCellClick", New DataGridViewCellEventArgs(1, satır))
        Next
        Assert.Equal("SÖZ002", frm.txtSözNo.Text)
        Assert.Equal(0, frm.GridSözlesmeMetni.Rows.Count)
    End Sub
End Class
