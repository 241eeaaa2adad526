''' <summary>
''' Drives the needs list screen: Aç seeds one material kind with two materials and four firms,
''' opens the form, ticks all rows and transfers them with BtnAktar into the cost table grid
''' GridCetvel. FirmaSeç imitates a double-click on a firm row by raising the grid's protected
''' OnCellDoubleClick through Olay, and returns the titles of any dialogs shown. The tests then
''' check firm columns, price averages and totals, committee saving, clearing and the printed
''' report.
''' </summary>
Public Class IhtiyacListesiTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Kapat()
    End Sub

    Private frm As Frm17ihtiyacListesi

    Private Sub Aç()
        ProgramıBaşlat()
        conn.Execute("insert into malzemecinsi (cins) values ('GIDA')")
        conn.Execute("insert into malzeme (kodu, cinsi, adi, birimi, kdv) values ('ML0001', 'GIDA', 'Un', 'KİLOGRAM', '10')")
        conn.Execute("insert into malzeme (kodu, cinsi, adi, birimi, kdv) values ('ML0002', 'GIDA', 'Şeker', 'KİLOGRAM', '10')")
        For Each firma In {"F1 Alfa", "F2 Beta", "F3 Gama", "F4 Delta"}
            ' Each entry is split on its space into code and name.
            conn.Execute("insert into firma (kodu, adi) values ('" & firma.Split(" "c)(0) & "', '" & firma.Split(" "c)(1) & "')")
        Next
        frm = New Frm17ihtiyacListesi
        frm.Show()
        ' All rows are ticked before BtnAktar, so both materials reach the cost table, Un first
        ' and Şeker second.
        frm.CBoxTümü.Checked = True
        frm.BtnAktar.PerformClick()
    End Sub

    Private Function FirmaSeç(satır As Integer) As List(Of String)
        ' The current cell is moved to the row, as a real double-click would, before the event is
        ' raised for the same column and row.
        frm.GridFirmalar.CurrentCell = frm.GridFirmalar.Rows(satır).Cells(1)
        Return Cevapla(Sub() Olay(frm.GridFirmalar, "OnCellDoubleClick", New DataGridViewCellEventArgs(1, satır)))
    End Function

    <Fact>
    Public Sub MaliyetCetveli_UcFirma_OrtalamaFiyat_Komisyon()
        Aç()
        Assert.Equal("Un;Şeker", String.Join(";", frm.GridCetvel.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(3).Value)))
        ' Firms are sorted by name: Alfa, Beta, Delta, Gama. A fourth one is refused.
        For i As Integer = 0 To 2
            Assert.Empty(FirmaSeç(i))
        Next
        ' Only three firm columns exist, 6 to 8; a fourth choice brings a warning.
        Assert.Equal({"UYARI"}, FirmaSeç(3))
        ' A chosen firm's column header shows its code and name on two lines.
        Assert.Equal("F1" & vbCrLf & "Alfa|F2" & vbCrLf & "Beta|F4" & vbCrLf & "Delta", String.Join("|", {6, 7, 8}.Select(Function(n) frm.GridCetvel.Columns(n).HeaderText)))
        ' Double-clicking a chosen firm frees its column for another.
        FirmaSeç(1)
        ' The freed column goes back to its default header, and the next firm chosen takes it.
        Assert.Equal("FİRMA2", frm.GridCetvel.Columns(7).HeaderText)
        FirmaSeç(3)
        Assert.Equal("F3" & vbCrLf & "Gama", frm.GridCetvel.Columns(7).HeaderText)

        ' Column 5 is the quantity, columns 6 to 8 the three firms' prices.
        Gir(frm.GridCetvel, 0, 5, "5")
        Gir(frm.GridCetvel, 0, 6, "10")
        Gir(frm.GridCetvel, 0, 7, "12")
        Gir(frm.GridCetvel, 0, 8, "14")
        ' Column 9 is the average price, (10 + 12 + 14) / 3 = 12, and column 10 is quantity times
        ' it, 5 × 12 = 60.
        Assert.Equal({12.0, 60.0}, {frm.GridCetvel.Rows(0).Cells(9).Value, frm.GridCetvel.Rows(0).Cells(10).Value})
        Gir(frm.GridCetvel, 1, 5, "2")
        Gir(frm.GridCetvel, 1, 6, "3")
        ' With one price of 3 entered the average is 3 / 3 = 1: the sum is divided by three
        ' whether or not all prices are entered.
        Assert.Equal(1.0, frm.GridCetvel.Rows(1).Cells(9).Value)
        ' The grand total sums column 10: 60 + 2 × 1 = 62.
        Assert.Equal(Format(62.0, "N"), frm.LBLgenToplam.Text)

        frm.BtnYeni.PerformClick()
        frm.CboxKomisyonAdi.Text = "Satın Alma"
        frm.txtBaskan.Text = "Ayşe"
        frm.txtÜye1.Text = "Mehmet"
        ' Button2 saves the committee and shows one information message.
        Assert.Equal({"BİLGİ"}, Cevapla(Sub() frm.Button2.PerformClick()))
        ' The saved committee stays selected, and saving it again updates it.
        Assert.Equal("Satın Alma", frm.CboxKomisyonAdi.Text)
        frm.txtÜye1.Text = "Ali"
        Cevapla(Sub() frm.Button2.PerformClick())
        ' One row after two saves shows that the second save updated it.
        Dim komisyon = Satırlar("select * from cetvelkomisyonlar").Single()
        Assert.Equal("Satın Alma|Ayşe|Ali", komisyon("komisyonadi") & "|" & komisyon("Başkan") & "|" & komisyon("Üye1"))
        ' It is listed when the screen opens again.
        frm.Close()
        frm = New Frm17ihtiyacListesi
        frm.Show()
        ' The saved committee fills the fields when the screen opens.
        Assert.Equal("Ali", frm.txtÜye1.Text)

        RaporuSil()
        ' The reopened form starts with an empty cost table, so the rows are transferred again and
        ' a Şeker price is entered before printing from tab 3.
        frm.TabControl1.SelectedIndex = 0
        frm.CBoxTümü.Checked = True
        frm.BtnAktar.PerformClick()
        Gir(frm.GridCetvel, 1, 5, "2")
        Gir(frm.GridCetvel, 1, 6, "3")
        frm.TabControl1.SelectedIndex = 3
        Cevapla(Sub() frm.BtnYazdır.PerformClick())
        Assert.Equal(1, RaporSayfaları())
        Dim metin = RaporMetni()
        Assert.Contains("Şeker", metin)
        ' The committee name is printed followed by BAŞKANI for its chair.
        Assert.Contains("Satın Alma BAŞKANI", metin)
    End Sub

    <Fact>
    Public Sub MaliyetCetveli_Temizlenir()
        Aç()
        FirmaSeç(0)
        Gir(frm.GridCetvel, 0, 5, "5")
        Gir(frm.GridCetvel, 0, 6, "10")
        frm.TabControl1.SelectedIndex = 3
        ' Answered No, the warning leaves both rows; answered Yes, it empties the grid, zeroes the
        ' total and resets the first firm header.
        Assert.Equal({"UYARI"}, Cevapla(Sub() frm.BtnTemizle.PerformClick(), Hayır))
        Assert.Equal(2, frm.GridCetvel.Rows.Count)
        Assert.Equal({"UYARI"}, Cevapla(Sub() frm.BtnTemizle.PerformClick(), Evet))
        Assert.Equal(0, frm.GridCetvel.Rows.Count)
        Assert.Equal(Format(0.0, "N"), frm.LBLgenToplam.Text)
        Assert.Equal("FİRMA1", frm.GridCetvel.Columns(6).HeaderText)
    End Sub
End Class
