' Handles the committee, offer-total, schedule-date, approval-signatory and delete parts of the
' direct procurement form, all through ADO queries on the shared connection conn. Committee names
' from dtkomisyonlar fill the committee list and three signature combo boxes, and the selected
' committee's values fill column 2 of GridKomisyonÜyeleri. The offer combo boxes open the offer
' dialogs and recompute totals summed from dtteklifler for the current serial number, company and
' offer status. The date pickers form a chain: each ValueChanged handler sets the next picker, and
' that assignment fires the next handler, so changing the invoice date reschedules every later
' date. Each query method opens the shared rs or rs2 recordset and releases it before returning,
' so these methods must not overlap.
Imports ADODB
Imports İHALE_TAKİP.ihaleModül


Partial Public Class Frm30DogrudanTemin
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets the committee area from scratch: the grid, list and combo boxes are emptied and the
    ''' buttons disabled first, so an empty table leaves everything blank and inactive.
    ''' </summary>
    Sub KomisyonYükle()          'Genel Sayfadaki Kayıtlı Komisyon Üyelerini listeye döker
        KomisyonTemizle()
        With LBoxKomisyon
            .Items.Clear()
            CBoxİmzaYaklaşıkMaliyet.Items.Clear()
            CBoxİmzaMuayeneKabul.Items.Clear()
            CBoxİmzaPiyasaAraştırma.Items.Clear()
            BtnKomisyonDüzenle.Enabled = False
            BtnKomsiyonSec.Enabled = False
            BtnKomisyonSil.Enabled = False
            rs2 = New ADODB.Recordset
            rs2.Open("select * from dtkomisyonlar", conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            ' EOF and BOF are both true only when the query returned no rows, so the read loop is
            ' skipped.
            If rs2.EOF And rs2.BOF Then
            Else
                rs2.MoveFirst()
                While rs2.EOF = False
                    ' Concatenating with an empty string turns a Null name into "", so each list
                    ' gets exactly one entry per table row, in the same order in all four lists.
                    .Items.Add(rs2.Fields("komisyonadi").Value & "")
                    CBoxİmzaYaklaşıkMaliyet.Items.Add(rs2.Fields("komisyonadi").Value & "")
                    CBoxİmzaMuayeneKabul.Items.Add(rs2.Fields("komisyonadi").Value & "")
                    CBoxİmzaPiyasaAraştırma.Items.Add(rs2.Fields("komisyonadi").Value & "")
                    rs2.MoveNext()
                End While
            End If
            ' rs2 must be closed here, before KomisyonSec, because KomisyonSec reassigns the same
            ' rs2 variable for its own query.
            rs2.Close() : rs2 = Nothing
            If .Items.Count > 0 Then
                ' Moving from no selection to index 0 raises SelectedIndexChanged, so the handler
                ' also calls KomisyonSec; the grid ends up showing the first committee either way.
                .SelectedIndex = 0
                KomisyonSec(.SelectedItem)
                BtnKomsiyonSec.Enabled = True
                BtnKomisyonDüzenle.Enabled = True
                BtnKomisyonSil.Enabled = True
            End If
        End With
    End Sub

    Private Sub LBoxKomisyon_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LBoxKomisyon.SelectedIndexChanged
        With LBoxKomisyon
            ' Every selection change reloads the grid from the database rather than caching
            ' committee data.
            KomisyonSec(.SelectedItem)
        End With
    End Sub

    Sub KomisyonSec(xKomisyonAdi As String)      'Genel Sayfadaki Kayıtlı Komisyon Üyelerini Gridde Listeler
        ' Clearing first means a name with no matching row leaves column 2 empty instead of
        ' showing the previous committee.
        KomisyonTemizle()
        With GridKomisyonÜyeleri
            rs2 = New ADODB.Recordset
            ' Single quotes are doubled so a name such as A'B becomes 'A''B' in the SQL literal
            ' and still matches.
            rs2.Open("select * from dtkomisyonlar where komisyonadi='" & Replace(xKomisyonAdi, "'", "''") & "'", conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If rs2.EOF And rs2.BOF Then
            Else
                rs2.MoveFirst()
                ' If several rows share the name, each overwrites the grid in turn and the last
                ' row read wins.
                While rs2.EOF = False
                    For i = 0 To .Rows.Count - 1
                        ' Column 1 of each grid row holds a column name of dtkomisyonlar, and
                        ' column 2 receives that column's value for this committee. A name that is
                        ' not a column makes Fields raise an error.
                        .Rows(i).Cells(2).Value = rs2.Fields(.Rows(i).Cells(1).Value).Value & ""
                    Next
                    rs2.MoveNext()
                End While
            End If
            rs2.Close() : rs2 = Nothing
        End With
    End Sub

    Sub KomisyonTemizle()      'Genel Sayfadaki Kayıtlı Komisyon Üyelerini Gridde Temizler
        With GridKomisyonÜyeleri
            For i = 0 To .Rows.Count - 1
                .Rows(i).Cells(2).Value = ""
            Next
        End With
    End Sub

    Private Sub BtnKomisyonDüzenle_Click(sender As Object, e As EventArgs) Handles BtnKomisyonDüzenle.Click
        Dim xFrmSec As DialogResult
        ' The dialog gets the selected committee name, and the list is rebuilt only on OK, so
        ' cancelling leaves the current lists and selection unchanged.
        Dim DT As New Frm30KomisyonDüzenle(LBoxKomisyon.SelectedItem)
        xFrmSec = DT.ShowDialog()
        If xFrmSec = DialogResult.OK Then
            KomisyonYükle()
        End If
    End Sub

    Private Sub BtnKomisyonSil_Click(sender As Object, e As EventArgs) Handles BtnKomisyonSil.Click
        Dim xSTR As String
        If MsgBox(LBoxKomisyon.SelectedItem & " silinecek. EMİN MİSİNİZ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "SİLME ONAYI") = vbYes Then
            ' Every row with this committee name is deleted, not just one.
            xSTR = "delete from dtkomisyonlar where komisyonadi='" & Replace(LBoxKomisyon.SelectedItem, "'", "''") & "'"
            rs = New ADODB.Recordset
            rs.Open(xSTR, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            ' A delete statement returns no rows, so the recordset is just released rather than
            ' read or closed.
            rs = Nothing
            ' Reloading refreshes the list and all three signature combo boxes and selects the
            ' first remaining committee.
            KomisyonYükle()
        End If
    End Sub

    Private Sub BtnKomsiyonSec_Click(sender As Object, e As EventArgs) Handles BtnKomsiyonSec.Click
        txtKomisyon.Text = LBoxKomisyon.SelectedItem
    End Sub

    Private Sub BtnTeklif1_Click(sender As Object, e As EventArgs) Handles BtnTeklif1.Click
        Dim xFrmSec As DialogResult
        ' "ASIL TEKLİF" is the status key; it must match the literal used in the totals at 105 and
        ' 160, or the label sums a different set of rows.
        Dim DT As New Frm30AsilTeklif(DTserino, DTMalzemeCinsi, CBoxTeklif1.Text, "ASIL TEKLİF")
        xFrmSec = DT.ShowDialog()
        If xFrmSec = DialogResult.OK Then
            LBLteklifTutar1.Text = TekliTutarıHesapla(DTserino, CBoxTeklif1.Text, "ASIL TEKLİF").ToString("N")
            ' The dialog works on DTserino, but the save uses the text box serial number.
            DTKaydet(txtSeriNo.Text)
        End If

    End Sub

    ''' <summary>
    ''' Sums the tutar column over every dtteklifler row matching serial number, company and status.
    ''' Blank or Null amounts are skipped. For example, rows holding 100.5, Null and 20 give 120.5,
    ''' and no matching rows gives 0.
    ''' </summary>
    Function TekliTutarıHesapla(xDTseriNo As String, xFirmaAdı As String, xTeklifDurumu As String) As Double

        Dim summarystring As String
        summarystring = "select * from dtteklifler where serino='" & Replace(xDTseriNo, "'", "''") & "' and firma='" & Replace(xFirmaAdı, "'", "''") & "' and teklifdurumu='" & Replace(xTeklifDurumu, "'", "''") & "'"
        Dim TutarToplam As Double = 0

        rs2 = New ADODB.Recordset
        rs2.Open(summarystring, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rs2.EOF And rs2.BOF Then
        Else
            rs2.MoveFirst()
            While rs2.EOF = False
                If rs2.Fields("tutar").Value & "" <> "" Then
                    ' CDbl parses the stored text with the current culture's number format.
                    TutarToplam += CDbl(rs2.Fields("tutar").Value & "")
                End If
                rs2.MoveNext()
            End While
        End If
        rs2.Close() : rs2 = Nothing

        Return TutarToplam

    End Function

    ''' <summary>
    ''' Unlike TekliTutarıHesapla, there is no company filter, so the quantity is totalled across
    ''' all companies for this serial number and status.
    ''' </summary>
    Function MiktarTopla(xDTseriNo As String, xTeklifDurumu As String) As Double

        Dim summarystring As String
        summarystring = "select * from dtteklifler where serino='" & Replace(xDTseriNo, "'", "''") & "' and teklifdurumu='" & Replace(xTeklifDurumu, "'", "''") & "'"
        Dim miktartoplam As Double = 0

        rs2 = New ADODB.Recordset
        rs2.Open(summarystring, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rs2.EOF And rs2.BOF Then
        Else
            rs2.MoveFirst()
            While rs2.EOF = False
                If rs2.Fields("miktar").Value & "" <> "" Then
                    miktartoplam += CDbl(rs2.Fields("miktar").Value & "")
                End If
                rs2.MoveNext()
            End While
        End If
        rs2.Close() : rs2 = Nothing

        Return miktartoplam

    End Function

    Private Sub CBoxTeklif1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBoxTeklif1.SelectedIndexChanged
        LBLteklifTutar1.Text = TekliTutarıHesapla(DTserino, CBoxTeklif1.Text, "ASIL TEKLİF").ToString("N")
        ' The Double total is converted implicitly to text for the box.
        txtMiktar.Text = MiktarTopla(DTserino, "ASIL TEKLİF")
        With CBoxTeklif1
            ' An empty company selection disables the dialog button so no offer can be opened
            ' without a company.
            If .Text <> "" Then
                BtnTeklif1.Enabled = True
            Else
                BtnTeklif1.Enabled = False
            End If
        End With
    End Sub

    Private Sub CBoxTeklif2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBoxTeklif2.SelectedIndexChanged
        LBLteklifTutar2.Text = TekliTutarıHesapla(DTserino, CBoxTeklif2.Text, "YAN TEKLİF 1").ToString("N")
        With CBoxTeklif2
            If .Text <> "" Then
                ' The button is enabled only when both the company and the second combo box have a
                ' value. With a company but an empty second box, the enabled state is left as it
                ' was.
                If CBoxTeklif2Fazla.Text <> "" Then
                    BtnTeklif2.Enabled = True
                End If
            Else
                BtnTeklif2.Enabled = False
            End If
        End With
    End Sub

    Private Sub CBoxTeklif3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBoxTeklif3.SelectedIndexChanged
        LBLteklifTutar3.Text = TekliTutarıHesapla(DTserino, CBoxTeklif3.Text, "YAN TEKLİF 2").ToString("N")
        With CBoxTeklif3
            If .Text <> "" Then
                If CBoxTeklif3Fazla.Text <> "" Then
                    BtnTeklif3.Enabled = True
                End If
            Else
                BtnTeklif3.Enabled = False
            End If
        End With

    End Sub

    Private Sub CBoxTeklif2Fazla_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBoxTeklif2Fazla.SelectedIndexChanged
        ' Mirrors the company handler so that whichever of the two boxes is filled last enables
        ' the button.
        With CBoxTeklif2Fazla
            If .Text <> "" Then
                If CBoxTeklif2.Text <> "" Then
                    BtnTeklif2.Enabled = True
                End If
            Else
                BtnTeklif2.Enabled = False
            End If
        End With
    End Sub

    Private Sub CBoxTeklif3Fazla_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBoxTeklif3Fazla.SelectedIndexChanged
        With CBoxTeklif3Fazla
            If .Text <> "" Then
                If CBoxTeklif3.Text <> "" Then
                    BtnTeklif3.Enabled = True
                End If
            Else
                BtnTeklif3.Enabled = False
            End If
        End With


    End Sub

    Private Sub BtnTeklif2_Click(sender As Object, e As EventArgs) Handles BtnTeklif2.Click
        Dim xFrmSec As DialogResult
        If CBoxTeklif2Fazla.Text = "" Then      'Yan Teklif 2 Ana Firma Not girilmemişse not girilmese de güncel teklifi bulmak için varsayılan olarak 1 çekmemiz gerekir. 
            CBoxTeklif2Fazla.Text = "1"
        End If
        ' The second combo box's text, defaulted to "1" above, is passed to the dialog along with
        ' the status "YAN TEKLİF 1".
        Dim DT As New Frm30YanTeklif(DTserino, DTMalzemeCinsi, CBoxTeklif2.Text, "YAN TEKLİF 1", CBoxTeklif2Fazla.Text)
        xFrmSec = DT.ShowDialog()
        If xFrmSec = DialogResult.OK Then
            LBLteklifTutar2.Text = TekliTutarıHesapla(DTserino, CBoxTeklif2.Text, "YAN TEKLİF 1").ToString("N")
            DTKaydet(txtSeriNo.Text)
        End If
    End Sub

    Private Sub BtnTeklif3_Click(sender As Object, e As EventArgs) Handles BtnTeklif3.Click
        Dim xFrmSec As DialogResult
        If CBoxTeklif3Fazla.Text = "" Then      'Yan Teklif 2 Ana Firma Not girilmemişse not girilmese de güncel teklifi bulmak için varsayılan olarak 1 çekmemiz gerekir. 
            CBoxTeklif3Fazla.Text = "1"
        End If
        ' Same flow as BtnTeklif2, but with the third pair of combo boxes and the status "YAN
        ' TEKLİF 2".
        Dim DT As New Frm30YanTeklif(DTserino, DTMalzemeCinsi, CBoxTeklif3.Text, "YAN TEKLİF 2", CBoxTeklif3Fazla.Text)
        xFrmSec = DT.ShowDialog()
        If xFrmSec = DialogResult.OK Then
            LBLteklifTutar3.Text = TekliTutarıHesapla(DTserino, CBoxTeklif3.Text, "YAN TEKLİF 2").ToString("N")
            DTKaydet(txtSeriNo.Text)
        End If
    End Sub


    Private Sub DTFaturaTarihi_ValueChanged(sender As Object, e As EventArgs) Handles DTFaturaTarihi.ValueChanged
        ' Each assignment to a picker's Value fires that picker's handler, so an intermediate
        ' weekend date briefly drives the downstream dates. The corrected value then fires the
        ' handlers again and the final values win.
        DTmalzemeTalep.Value = DateAdd("d", -5, DTFaturaTarihi.Value)
        ' With vbMonday, Monday is 1 and Sunday is 7. The Sunday check runs first so a Sunday
        ' steps back to Saturday and then falls into the Saturday check. For example, a Friday
        ' invoice minus 5 days is Sunday, which ends on the previous Friday.
        If Weekday(DTmalzemeTalep.Value, vbMonday) = 7 Then        'Pazar
            DTmalzemeTalep.Value = DateAdd("d", -1, DTmalzemeTalep.Value)
        End If
        If Weekday(DTmalzemeTalep.Value, vbMonday) = 6 Then        'Cumartesi
            DTmalzemeTalep.Value = DateAdd("d", -1, DTmalzemeTalep.Value)
        End If
        ' Set last, so that the inspection date follows the invoice date whether or not the chain
        ' above, which stops where a date does not change, reached it.
        DTmuayeneKabul.Value = DTFaturaTarihi.Value
    End Sub

    Private Sub DTmalzemeTalep_ValueChanged(sender As Object, e As EventArgs) Handles DTmalzemeTalep.ValueChanged
        ' The request date is normally a weekday, so adding a day gives Tuesday to Saturday. A
        ' Friday request gives Saturday, which is moved back to the same Friday.
        DTyaklaşıkMaliyet.Value = DateAdd("d", 1, DTmalzemeTalep.Value)
        If Weekday(DTyaklaşıkMaliyet.Value, vbMonday) = 7 Then        'Pazar
            DTyaklaşıkMaliyet.Value = DateAdd("d", -1, DTyaklaşıkMaliyet.Value)
        End If
        If Weekday(DTyaklaşıkMaliyet.Value, vbMonday) = 6 Then        'Cumartesi
            DTyaklaşıkMaliyet.Value = DateAdd("d", -1, DTyaklaşıkMaliyet.Value)
        End If
    End Sub

    Private Sub DTyaklaşıkMaliyet_ValueChanged(sender As Object, e As EventArgs) Handles DTyaklaşıkMaliyet.ValueChanged
        ' This uses the same one-day-later, weekend-back rule as the earlier steps, so consecutive
        ' steps can share a date.
        DTAsılTeklif.Value = DateAdd("d", 1, DTyaklaşıkMaliyet.Value)
        If Weekday(DTAsılTeklif.Value, vbMonday) = 7 Then        'Pazar
            DTAsılTeklif.Value = DateAdd("d", -1, DTAsılTeklif.Value)
        End If
        If Weekday(DTAsılTeklif.Value, vbMonday) = 6 Then        'Cumartesi
            DTAsılTeklif.Value = DateAdd("d", -1, DTAsılTeklif.Value)
        End If
        ' The same copy is made in DTAsılTeklif's handler. Doing it here also re-syncs both
        ' side-offer dates when DTAsılTeklif keeps its value and its own handler does not fire.
        DTYanTeklif1.Value = DTAsılTeklif.Value
        DTyanTeklif2.Value = DTAsılTeklif.Value
    End Sub

    Private Sub DTAsılTeklif_ValueChanged(sender As Object, e As EventArgs) Handles DTAsılTeklif.ValueChanged
        ' The market-research date follows the main offer date, and its own handler then moves the
        ' approval date.
        DTpiyasaAraştırma.Value = DateAdd("d", 1, DTAsılTeklif.Value)
        If Weekday(DTpiyasaAraştırma.Value, vbMonday) = 7 Then        'Pazar
            DTpiyasaAraştırma.Value = DateAdd("d", -1, DTpiyasaAraştırma.Value)
        End If
        If Weekday(DTpiyasaAraştırma.Value, vbMonday) = 6 Then        'Cumartesi
            DTpiyasaAraştırma.Value = DateAdd("d", -1, DTpiyasaAraştırma.Value)
        End If
        DTYanTeklif1.Value = DTAsılTeklif.Value
        DTyanTeklif2.Value = DTAsılTeklif.Value
    End Sub

    Private Sub DTYanTeklif1_ValueChanged(sender As Object, e As EventArgs) Handles DTYanTeklif1.ValueChanged
    End Sub

    Private Sub DTpiyasaAraştırma_ValueChanged(sender As Object, e As EventArgs) Handles DTpiyasaAraştırma.ValueChanged
        ' Last link of the forward chain; its handler reschedules the inspection date.
        DTihaleOnay.Value = DateAdd("d", 1, DTpiyasaAraştırma.Value)
        If Weekday(DTihaleOnay.Value, vbMonday) = 7 Then        'Pazar
            DTihaleOnay.Value = DateAdd("d", -1, DTihaleOnay.Value)
        End If
        If Weekday(DTihaleOnay.Value, vbMonday) = 6 Then        'Cumartesi
            DTihaleOnay.Value = DateAdd("d", -1, DTihaleOnay.Value)
        End If
    End Sub

    Private Sub DTihaleOnay_ValueChanged(sender As Object, e As EventArgs) Handles DTihaleOnay.ValueChanged
        ' The inspection date is computed from the invoice date minus one day, not from the
        ' approval date. For example, a Monday invoice gives Sunday, then Saturday, then Friday.
        ' After an invoice change, the handler above overwrites this with the invoice date itself.
        DTmuayeneKabul.Value = DateAdd("d", -1, DTFaturaTarihi.Value)
        If Weekday(DTmuayeneKabul.Value, vbMonday) = 7 Then        'Pazar
            DTmuayeneKabul.Value = DateAdd("d", -1, DTmuayeneKabul.Value)
        End If
        If Weekday(DTmuayeneKabul.Value, vbMonday) = 6 Then        'Cumartesi
            DTmuayeneKabul.Value = DateAdd("d", -1, DTmuayeneKabul.Value)
        End If
    End Sub

    Private Sub DTmuayeneKabul_ValueChanged(sender As Object, e As EventArgs) Handles DTmuayeneKabul.ValueChanged
    End Sub

    Private Sub BtnOnayKaydet_Click(sender As Object, e As EventArgs) Handles BtnOnayKaydet.Click
        Dim summarystring As String
        Dim xDTfaturaTarihi As Double

        ' TabloSil and TablolarınKontrolü run before the table is opened, so their effect on
        ' dtonay is complete before the four rows are added.
        TabloSil("dtonay")
        TablolarınKontrolü()

        summarystring = "select * from dtonay"
        xDTfaturaTarihi = 0     'Başlangıç değeri

        rs2 = New ADODB.Recordset
        rs2.Open(summarystring, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' Each AddNew/Update pair writes one row. The fixed ünvan text is what tells the four
        ' signatory roles apart, and the text boxes are saved as they are, blanks included.
        rs2.AddNew()        'MÜDÜR
        rs2.Fields("ünvan").Value = "Müdür"
        rs2.Fields("adsoyad").Value = txtOnayMüdürAdSoyad.Text
        rs2.Fields("görev").Value = txtOnayMüdürGörev.Text
        rs2.Fields("birim").Value = txtOnayMüdürBirim.Text
        rs2.Update()
        rs2.AddNew()        'MÜD. YARD.
        rs2.Fields("ünvan").Value = "Müdür Yardımcısı"
        rs2.Fields("adsoyad").Value = txtOnayMüdYrdAdSoyad.Text
        rs2.Fields("görev").Value = txtOnayMüdYrdGörev.Text
        rs2.Fields("birim").Value = txtOnayMüdYrdBirim.Text
        rs2.Update()
        rs2.AddNew()        'MAL. TAL.
        rs2.Fields("ünvan").Value = "Malzeme Talep"
        rs2.Fields("adsoyad").Value = txtOnayMalzemeTalepAdSoyad.Text
        rs2.Fields("görev").Value = txtOnayMalzemeTalepGörev.Text
        rs2.Fields("birim").Value = txtOnayMalzemeTalepBirim.Text
        rs2.Update()
        rs2.AddNew()        'TEKNİK MÜD. YARD.
        rs2.Fields("ünvan").Value = "Teknik Müdür Yardımcısı"
        rs2.Fields("adsoyad").Value = txtOnayTeknikMüdYrdAdSoyad.Text
        rs2.Fields("görev").Value = txtOnayTeknikMüdYrdGörev.Text
        rs2.Fields("birim").Value = txtOnayTeknikMüdYrdBirim.Text
        rs2.Update()

        rs2.Close() : rs2 = Nothing
        MsgBox("Kayıt tamamlandı.", MsgBoxStyle.Information, "BİLGİ")

    End Sub

    Private Sub BtnSil_Click(sender As Object, e As EventArgs) Handles BtnSil.Click
        ' After the delete, the form's text boxes are cleared and the record list is reloaded.
        If MsgBox(DTserino & " seri nolu ihale silinecek.  EMİN MİSİNİZ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "SİLME ONAYI") = vbYes Then
            DTSil(DTserino)
            TxtTemizle()
            DTYükle()
        End If

    End Sub

    ''' <summary>
    ''' Removes every row for the serial number from dogrudantemin, dtmalzemeler, dtfirmalar and
    ''' dtteklifler, one statement after another. The parameter is untyped, so it arrives as Object
    ''' and is turned into text by Replace.
    ''' </summary>
    Sub DTSil(xDTseriNo)
        Dim xSTR As String
        xSTR = "delete from dogrudantemin where serino='" & Replace(xDTseriNo, "'", "''") & "'"
        rs = New ADODB.Recordset
        rs.Open(xSTR, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        rs = Nothing
        xSTR = "delete from dtmalzemeler where serino='" & Replace(xDTseriNo, "'", "''") & "'"
        rs = New ADODB.Recordset
        rs.Open(xSTR, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        rs = Nothing
        xSTR = "delete from dtfirmalar where serino='" & Replace(xDTseriNo, "'", "''") & "'"
        rs = New ADODB.Recordset
        rs.Open(xSTR, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        rs = Nothing
        xSTR = "delete from dtteklifler where serino='" & Replace(xDTseriNo, "'", "''") & "'"
        rs = New ADODB.Recordset
        rs.Open(xSTR, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        rs = Nothing
    End Sub

End Class
