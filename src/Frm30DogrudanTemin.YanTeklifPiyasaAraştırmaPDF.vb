' Builds a landscape A4 market price research report as a PDF with iTextSharp and then opens it.
' The report is filled from form controls and from one commission record read through the shared
' conn and rs2. The report button's handler runs in a fixed order: it finds a writable numbered
' file name in the startup folder, writes seven tables top to bottom, and closes the document. It
' then either opens that file, or stamps an image under every page into a second file, deletes the
' first and opens the copy. The two side-offer buttons only pass a file prefix, a firm name, a
' heading and a date to YazdirTeklif.
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.IO
Partial Public Class Frm30DogrudanTemin
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Hands YazdirTeklif a file-name prefix, the text of the second offer combo box, a heading and
    ''' the side-offer-1 date as a short date string. The second offer box is the same one shown in
    ''' the second price column of the research table built below.
    ''' </summary>
    Private Sub BtnYazYanTekilf1_Click(sender As Object, e As EventArgs) Handles BtnYazYanTekilf1.Click
        YazdirTeklif("Yan-Teklif-1-", CBoxTeklif2.Text, "YAN TEKLİF 1", DTYanTeklif1.Value.ToShortDateString)
    End Sub
    ''' <summary>
    ''' Same as the first side-offer button, but with the third offer box and the second side-offer
    ''' date, so each side offer carries the firm shown in its own price column.
    ''' </summary>
    Private Sub BtnYazYanTekilf2_Click(sender As Object, e As EventArgs) Handles BtnYazYanTekilf2.Click
        YazdirTeklif("Yan-Teklif-2-", CBoxTeklif3.Text, "YAN TEKLİF 2", DTyanTeklif2.Value.ToShortDateString)
    End Sub
    ''' <summary>
    ''' Adds the tables to belge one after another, and the order of the belge.Add calls is the
    ''' order they appear on the page. Every table locks its width to the page width minus both
    ''' margins, so all of them line up edge to edge.
    ''' </summary>
    Private Sub BtnYazPiyasaArastirma_Click(sender As Object, e As EventArgs) Handles BtnYazPiyasaArastirma.Click

        ' Suffix tried for the output file name. It starts at 0 and grows only when an existing
        ' file with that suffix cannot be deleted.
        Dim numara As Integer = 0
        Dim Dosya As String = "piyasa-arastirma-"
        Dim DosyaAdi As String
        Dim Tarih1 As String
        ' Ends at the first name whose file is absent or could be deleted. Example:
        ' piyasa-arastirma-0.pdf is held open elsewhere, so Delete throws, numara becomes 1 and
        ' piyasa-arastirma-1.pdf is tried. Deleting first means OpenOrCreate below always starts
        ' from an empty file instead of writing over an older report's bytes.
        Do
            DosyaAdi = Application.StartupPath & "\" & Dosya & numara & ".pdf"
            Tarih1 = DTmalzemeTalep.Value.ToShortDateString

            Try
                If System.IO.File.Exists(DosyaAdi) Then
                    System.IO.File.Delete(DosyaAdi)
                End If
            Catch ex As Exception
                numara = numara + 1
                Continue Do
            End Try
            Exit Do
        Loop
        ' Called before KurumAdı is read for the first heading cell.
        KurumBilgileriYükleme()
        Dim UyeSayisi As Integer = 6
        ' A4 rotated is 842 × 595 pt, so with 20 pt margins every table below that locks its width
        ' is 802 pt wide.
        Dim belge As New Document(PageSize.A4.Rotate, 20, 20, 20, 20)
        Dim belgeAkışı As New FileStream(DosyaAdi.ToString, FileMode.OpenOrCreate)
        Dim writer As PdfWriter = PdfWriter.GetInstance(belge, belgeAkışı)
        ' Identity-H encoding with the font embedded lets Turkish letters such as ı, ş and ğ print
        ' as typed. The font path is fixed to the Windows fonts folder.
        Dim BaseFont As BaseFont = BaseFont.CreateFont("C:\windows\fonts\tahoma.ttf", BaseFont.IDENTITY_H, True)


        ' The third Font argument is the iText style: 1 makes the fnBaslik fonts bold, and 0 keeps
        ' the fnH fonts below normal weight.
        Dim fnBaslik1 As New Font(BaseFont, 16, 1)
        Dim fnBaslik2 As New Font(BaseFont, 12, 1)
        Dim fnBaslik3 As New Font(BaseFont, 9, 1)
        Dim fnBaslik4 As New Font(BaseFont, 8, 1)
        Dim fnBaslik5 As New Font(BaseFont, 7, 1)
        Dim fnBaslik6 As New Font(BaseFont, 6, 1)

        Dim fnH1 As New Font(BaseFont, 8, 0)


        Dim fnH12 As New Font(BaseFont, 7, 0)

        Dim fnH13 As New Font(BaseFont, 6, 0)

        Dim YukseklikYazi As Double = 33

        If Not belge.IsOpen Then
            belge.Open()
        End If

        ' Both cells span the two columns, so this table is just two stacked, borderless, centred
        ' lines: the institution name and the report title.
        Dim table As New PdfPTable(2)

        table.SpacingAfter = 1.0F
        ' LockedWidth makes iText use this TotalWidth in points rather than a percentage of the
        ' page.
        table.TotalWidth = belge.PageSize.Width - belge.LeftMargin - belge.RightMargin
        table.LockedWidth = True

        Dim YazıKurum As String = KurumAdı
        Dim KurumCell As PdfPCell = New PdfPCell(New Phrase(YazıKurum, fnBaslik2))
        KurumCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        KurumCell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        KurumCell.BorderWidth = 0.0
        KurumCell.MinimumHeight = YukseklikYazi

        KurumCell.Colspan = 2
        table.AddCell(KurumCell)

        YazıKurum = "PİYASA FİYAT ARAŞTIRMA TUTANAĞI"
        KurumCell = New PdfPCell(New Phrase(YazıKurum, fnBaslik1))
        KurumCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        KurumCell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        KurumCell.BorderWidth = 0.0
        KurumCell.MinimumHeight = YukseklikYazi

        KurumCell.Colspan = 2
        table.AddCell(KurumCell)
        belge.Add(table)

        Dim table2 As New PdfPTable(2)

        table2.SpacingAfter = 1.0F
        table2.SpacingBefore = 5.0F
        table2.TotalWidth = belge.PageSize.Width - belge.LeftMargin - belge.RightMargin
        table2.LockedWidth = True

        ' Relative widths 2:4 give the label column a third of 802 pt (about 267 pt) and the value
        ' column the other two thirds.
        Dim width As Single() = {2, 4}
        table2.SetWidths(width)

        ' Cells go in label/value pairs, one pair per row. An unpaired cell would leave the last
        ' row incomplete, and iText does not draw incomplete rows by default.
        Dim YazıKurum2 As String = "Yapılan İş / Mal / Hizmetin Adı, Niteliği :"
        Dim KurumCell2 As PdfPCell = New PdfPCell(New Phrase(YazıKurum2, fnH1))
        KurumCell2.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        KurumCell2.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        KurumCell2.BorderWidth = 0.2
        KurumCell2.MinimumHeight = YukseklikYazi

        table2.AddCell(KurumCell2)

        YazıKurum2 = txtNitelik.Text
        KurumCell2 = New PdfPCell(New Phrase(YazıKurum2, fnBaslik3))
        KurumCell2.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        KurumCell2.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        KurumCell2.BorderWidth = 0.2
        KurumCell2.MinimumHeight = YukseklikYazi

        table2.AddCell(KurumCell2)

        YazıKurum2 = "Alım ve Yetkilendirilen Görevlilere İlişkin Onay Belgesi / Görevlendirme Onayı Tarih ve No.su :"
        KurumCell2 = New PdfPCell(New Phrase(YazıKurum2, fnH1))
        KurumCell2.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        KurumCell2.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        KurumCell2.BorderWidth = 0.2
        KurumCell2.MinimumHeight = YukseklikYazi

        table2.AddCell(KurumCell2)

        ' Only the research date from DTpiyasaAraştırma goes into the value cell of the approval
        ' row.
        YazıKurum2 = DTpiyasaAraştırma.Value.ToShortDateString
        KurumCell2 = New PdfPCell(New Phrase(YazıKurum2, fnBaslik3))
        KurumCell2.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        KurumCell2.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        KurumCell2.BorderWidth = 0.2
        KurumCell2.MinimumHeight = YukseklikYazi
        table2.AddCell(KurumCell2)
        belge.Add(table2)

        Dim x As Integer = 5

        ' Weights 1:6:3:3:3 add up to 16 parts. On 802 pt that gives the row number about 50 pt,
        ' the item about 301 pt and each of the three offers about 150 pt.
        Dim table3 As New PdfPTable(5)
        table3.WidthPercentage = 100
        table3.SpacingBefore = 3.0F
        table3.TotalWidth = belge.PageSize.Width - belge.LeftMargin - belge.RightMargin
        table3.LockedWidth = True

        Dim width3 As Single() = {1, 6, 3, 3, 3}
        table3.SetWidths(width3)


        Dim YazıKurum3 As String = ""
        Dim KurumCell3 As PdfPCell = New PdfPCell(New Phrase(YazıKurum3, fnBaslik4))


        ' The header takes two rows. SR and the item caption span both rows, the caption spans the
        ' three offer columns in row one, and the three firm names fill row two under it, so five
        ' header cells complete two rows.
        YazıKurum3 = "SR"
        KurumCell3 = New PdfPCell(New Phrase(YazıKurum3, fnBaslik3))
        KurumCell3.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        KurumCell3.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        KurumCell3.BorderWidth = 0.2
        KurumCell3.MinimumHeight = YukseklikYazi

        KurumCell3.Rowspan = 2
        KurumCell3.BackgroundColor = New BaseColor(System.Drawing.Color.LightCyan)
        table3.AddCell(KurumCell3)

        YazıKurum3 = "Mal / Hizmet / Yapım İşi"
        KurumCell3 = New PdfPCell(New Phrase(YazıKurum3, fnBaslik4))
        KurumCell3.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        KurumCell3.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        KurumCell3.Rowspan = 2
        KurumCell3.BorderWidth = 0.2
        KurumCell3.MinimumHeight = YukseklikYazi
        KurumCell3.BackgroundColor = New BaseColor(System.Drawing.Color.LightCyan)
        table3.AddCell(KurumCell3)

        YazıKurum3 = "Kişi / Firmalar ve Fiyat Teklifleri"
        KurumCell3 = New PdfPCell(New Phrase(YazıKurum3, fnBaslik4))
        KurumCell3.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        KurumCell3.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        KurumCell3.MinimumHeight = YukseklikYazi
        KurumCell3.BorderWidth = 0.2
        KurumCell3.Colspan = 3
        KurumCell3.BackgroundColor = New BaseColor(System.Drawing.Color.LightCyan)
        table3.AddCell(KurumCell3)

        ' Firm names are taken from the three offer combo boxes in order. Their prices in the data
        ' row come from LBLteklifTutar1 to 3 in the same order, so each name sits above its own
        ' amount.
        YazıKurum3 = CBoxTeklif1.Text
        KurumCell3 = New PdfPCell(New Phrase(YazıKurum3, fnBaslik4))
        KurumCell3.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        KurumCell3.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        KurumCell3.MinimumHeight = YukseklikYazi
        KurumCell3.BorderWidth = 0.2
        KurumCell3.BackgroundColor = New BaseColor(System.Drawing.Color.LightCyan)
        table3.AddCell(KurumCell3)

        YazıKurum3 = CBoxTeklif2.Text
        KurumCell3 = New PdfPCell(New Phrase(YazıKurum3, fnBaslik4))
        KurumCell3.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        KurumCell3.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        KurumCell3.MinimumHeight = YukseklikYazi
        KurumCell3.BorderWidth = 0.2
        KurumCell3.BackgroundColor = New BaseColor(System.Drawing.Color.LightCyan)
        table3.AddCell(KurumCell3)

        YazıKurum3 = CBoxTeklif3.Text
        KurumCell3 = New PdfPCell(New Phrase(YazıKurum3, fnBaslik4))
        KurumCell3.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        KurumCell3.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        KurumCell3.MinimumHeight = YukseklikYazi
        KurumCell3.BorderWidth = 0.2
        KurumCell3.BackgroundColor = New BaseColor(System.Drawing.Color.LightCyan)
        table3.AddCell(KurumCell3)
        '//Sıra Birinci Kalem 


        YazıKurum3 = "1"
        ' Single fixed data row: a row number, a fixed item caption and the three offer amounts
        ' exactly as the form labels show them, with no number formatting done here.
        KurumCell3 = New PdfPCell(New Phrase(YazıKurum3, fnBaslik4))
        KurumCell3.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        KurumCell3.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        KurumCell3.MinimumHeight = YukseklikYazi
        KurumCell3.BorderWidth = 0.2
        table3.AddCell(KurumCell3)

        YazıKurum3 = "Birinci Kalem Mal/Hizmet Yapım İşi"
        KurumCell3 = New PdfPCell(New Phrase(YazıKurum3, fnBaslik4))
        KurumCell3.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        KurumCell3.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        KurumCell3.MinimumHeight = YukseklikYazi
        KurumCell3.BorderWidth = 0.2
        table3.AddCell(KurumCell3)

        YazıKurum3 = LBLteklifTutar1.Text
        KurumCell3 = New PdfPCell(New Phrase(YazıKurum3, fnBaslik3))
        KurumCell3.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        KurumCell3.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        KurumCell3.BorderWidth = 0.2
        KurumCell3.MinimumHeight = YukseklikYazi
        table3.AddCell(KurumCell3)

        YazıKurum3 = LBLteklifTutar2.Text
        KurumCell3 = New PdfPCell(New Phrase(YazıKurum3, fnBaslik3))
        KurumCell3.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        KurumCell3.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        KurumCell3.MinimumHeight = YukseklikYazi
        KurumCell3.BorderWidth = 0.2
        table3.AddCell(KurumCell3)

        YazıKurum3 = LBLteklifTutar3.Text
        KurumCell3 = New PdfPCell(New Phrase(YazıKurum3, fnBaslik3))
        KurumCell3.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        KurumCell3.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        KurumCell3.MinimumHeight = YukseklikYazi
        KurumCell3.BorderWidth = 0.2
        table3.AddCell(KurumCell3)

        belge.Add(table3)


        ' Result table using the same two-row header scheme, but with weights 1:3:3:6:3. This
        ' makes the address column the widest, about 301 pt of 802.
        Dim table5 As New PdfPTable(5)
        table5.WidthPercentage = 100
        table5.SpacingBefore = 5.0F
        table5.TotalWidth = belge.PageSize.Width - belge.LeftMargin - belge.RightMargin
        table5.LockedWidth = True

        Dim width5 As Single() = {1, 3, 3, 6, 3}
        table5.SetWidths(width5)

        'Sıra1 
        KurumCell3 = New PdfPCell(New Phrase("SR", fnBaslik3))

        KurumCell3.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        KurumCell3.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        KurumCell3.BorderWidth = 0.2
        KurumCell3.MinimumHeight = YukseklikYazi

        KurumCell3.Rowspan = 2

        KurumCell3.BackgroundColor = New BaseColor(System.Drawing.Color.LightCyan)
        table5.AddCell(KurumCell3)

        YazıKurum3 = "Mal / Hizmet / Yapım İşi"
        KurumCell3 = New PdfPCell(New Phrase(YazıKurum3, fnBaslik4))
        KurumCell3.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        KurumCell3.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        KurumCell3.BorderWidth = 0.2
        KurumCell3.MinimumHeight = YukseklikYazi
        KurumCell3.Rowspan = 2
        KurumCell3.BackgroundColor = New BaseColor(System.Drawing.Color.LightCyan)
        table5.AddCell(KurumCell3)

        YazıKurum3 = "Uygun Görülen Kişi / Firma / Firmalar"
        KurumCell3 = New PdfPCell(New Phrase(YazıKurum3, fnBaslik4))
        KurumCell3.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        KurumCell3.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        KurumCell3.BorderWidth = 0.2
        KurumCell3.MinimumHeight = YukseklikYazi
        KurumCell3.Colspan = 3
        KurumCell3.BackgroundColor = New BaseColor(System.Drawing.Color.LightCyan)
        table5.AddCell(KurumCell3)

        YazıKurum3 = "Adı"
        KurumCell3 = New PdfPCell(New Phrase(YazıKurum3, fnBaslik4))
        KurumCell3.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        KurumCell3.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        KurumCell3.MinimumHeight = YukseklikYazi
        KurumCell3.BorderWidth = 0.2
        KurumCell3.BackgroundColor = New BaseColor(System.Drawing.Color.LightCyan)
        table5.AddCell(KurumCell3)

        YazıKurum3 = "Adresi"
        KurumCell3 = New PdfPCell(New Phrase(YazıKurum3, fnBaslik4))
        KurumCell3.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        KurumCell3.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        KurumCell3.MinimumHeight = YukseklikYazi
        KurumCell3.BorderWidth = 0.2
        KurumCell3.BackgroundColor = New BaseColor(System.Drawing.Color.LightCyan)
        table5.AddCell(KurumCell3)

        YazıKurum3 = "Teklif Ettiği Fiyat"
        KurumCell3 = New PdfPCell(New Phrase(YazıKurum3, fnBaslik4))
        KurumCell3.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        KurumCell3.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        KurumCell3.MinimumHeight = YukseklikYazi
        KurumCell3.BorderWidth = 0.2
        KurumCell3.BackgroundColor = New BaseColor(System.Drawing.Color.LightCyan)
        table5.AddCell(KurumCell3)


        '//Sıra Birinci Kalem 


        YazıKurum3 = "1"
        KurumCell3 = New PdfPCell(New Phrase(YazıKurum3, fnBaslik4))
        KurumCell3.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        KurumCell3.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        KurumCell3.MinimumHeight = YukseklikYazi
        KurumCell3.BorderWidth = 0.2

        table5.AddCell(KurumCell3)

        YazıKurum3 = "Birinci Kalem Mal/Hizmet Yapım İşi"
        KurumCell3 = New PdfPCell(New Phrase(YazıKurum3, fnBaslik4))
        KurumCell3.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        KurumCell3.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        KurumCell3.BorderWidth = 0.2
        KurumCell3.MinimumHeight = YukseklikYazi
        table5.AddCell(KurumCell3)

        ' The chosen firm's name and address come from the text boxes, and its price cell repeats
        ' LBLteklifTutar1.
        YazıKurum3 = TxtFirmaAdi.Text
        KurumCell3 = New PdfPCell(New Phrase(YazıKurum3, fnBaslik4))
        KurumCell3.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        KurumCell3.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        KurumCell3.BorderWidth = 0.2
        KurumCell3.MinimumHeight = YukseklikYazi
        table5.AddCell(KurumCell3)

        YazıKurum3 = TxtFirmaAdres.Text
        KurumCell3 = New PdfPCell(New Phrase(YazıKurum3, fnBaslik4))
        KurumCell3.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        KurumCell3.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        KurumCell3.BorderWidth = 0.2
        KurumCell3.MinimumHeight = YukseklikYazi
        table5.AddCell(KurumCell3)

        YazıKurum3 = LBLteklifTutar1.Text
        KurumCell3 = New PdfPCell(New Phrase(YazıKurum3, fnBaslik3))
        KurumCell3.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        KurumCell3.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        KurumCell3.MinimumHeight = YukseklikYazi
        KurumCell3.BorderWidth = 0.2
        table5.AddCell(KurumCell3)


        belge.Add(table5)

        ' One full-width, borderless cell holds the legal statement. The leading spaces in the
        ' string indent its first line.
        Dim table6 As New PdfPTable(1)
        table6.HorizontalAlignment = Element.ALIGN_LEFT
        table6.SpacingBefore = 5.0F
        table6.TotalWidth = belge.PageSize.Width - belge.LeftMargin - belge.RightMargin
        table6.LockedWidth = True
        Dim satir As String = ""

        satir = "       4734 sayılı Kamu İhale Kanununun 22. maddesi uyarınca doğrudan temin usulü ile yapılacak alımlara ilişkin yapılan piyasa araştırmasında firmalarca/kişilerce teklif edilen fiyatlar tarafımca/tarafımızca değerlendirilerek yukarıda adı ve adresleri belirtilen kişi/firma/firmalardan alınması uygun görülmüştür."

        Dim TeklifCell As PdfPCell = New PdfPCell(New Phrase(satir, fnH1))
        TeklifCell.HorizontalAlignment = Element.ALIGN_LEFT
        TeklifCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        TeklifCell.Border = 0
        TeklifCell.MinimumHeight = 30 '//Boyunu değiştiriyor
        table6.AddCell(TeklifCell)
        belge.Add(table6)


        ' Two notes joined with vbNewLine print as two lines inside one borderless cell.
        Dim Table7 As New PdfPTable(1)
        Table7.HorizontalAlignment = Element.ALIGN_LEFT
        Table7.SpacingBefore = 4.0F
        Table7.TotalWidth = belge.PageSize.Width - belge.LeftMargin - belge.RightMargin
        Table7.LockedWidth = True
        satir = "Piyasa fiyat araştırması yapılacak kişi / firma yer sayısına ihale yetkilisi karar verebilecektir."
        satir = satir & vbNewLine & "Piyasa fiyat araştırması için görevlendirilecek personelin sayısına ihale yetkilisi karar verebilecektir. "
        Dim satır1 As PdfPCell = New PdfPCell(New Phrase(satir, fnH1))
        satır1.HorizontalAlignment = Element.ALIGN_LEFT
        satır1.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        satır1.Border = 0
        Table7.AddCell(satır1)
        belge.Add(Table7)



        '//İmza tablosu 

        Dim uyeler(5) As String

        ' If no commission row matches, BaskanAd stays empty and the uyeler entries stay Nothing.
        ' The signature table then has only the chairman cell.
        Dim BaskanAd As String = ""
        Dim KomisyonÜyeleri As String = CBoxİmzaPiyasaAraştırma.Text
        rs2 = New ADODB.Recordset
        ' Apostrophes in the selected commission name are doubled, so a name like X'Y becomes X''Y
        ' and stays inside the SQL string literal.
        Dim Sorgu As String = "select * from dtkomisyonlar where komisyonadi='" & KomisyonÜyeleri.Replace("'", "''") & "'"
        rs2.Open(Sorgu, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' EOF and BOF both true means the query returned no rows.
        If rs2.EOF And rs2.BOF Then
            'kayıt yok
        Else
            rs2.MoveFirst()
            ' Each matching row overwrites the same variables, so when commission names are
            ' duplicated the last row read wins. Only slots 0 to 4 are filled; uyeler(5) stays
            ' Nothing.
            Do Until rs2.EOF
                BaskanAd = rs2.Fields("başkan").Value & ""
                uyeler(0) = rs2.Fields("Üye1").Value & ""
                uyeler(1) = rs2.Fields("Üye2").Value & ""
                uyeler(2) = rs2.Fields("Üye3").Value & ""
                uyeler(3) = rs2.Fields("Üye4").Value & ""
                uyeler(4) = rs2.Fields("Üye5").Value & ""
                rs2.MoveNext()
            Loop
        End If

        ' rs2 is a field shared across the class. It is closed and cleared here before the PDF
        ' work continues.
        rs2.Close()
        rs2 = Nothing


        ' One column for the chairman plus one for each non-empty member. Nothing compares equal
        ' to "" in a VB string comparison, so unfilled slots are skipped. Example: members 1 to 3
        ' filled and 4 to 5 blank gives 4 columns.
        Dim SutunSayisi As Integer = 1

        For Say As Integer = 0 To uyeler.Count - 1
            If Not uyeler(Say) = "" Then
                SutunSayisi += 1
            End If
        Next

        ' Counting the columns first means the cells added below fill exactly one complete row, so
        ' iText draws it.
        Dim table8 As New PdfPTable(SutunSayisi)
        table8.HorizontalAlignment = Element.ALIGN_LEFT
        table8.SpacingBefore = 7.0F
        table8.TotalWidth = belge.PageSize.Width - belge.LeftMargin - belge.RightMargin
        table8.LockedWidth = True

        ' The chairman cell shows three lines: the research date, the chairman's name, and the
        ' commission name followed by "Başkanı".
        satir = DTpiyasaAraştırma.Value.ToShortDateString & vbCrLf & BaskanAd & vbCrLf & KomisyonÜyeleri & " Başkanı"

        Dim imzabaslik As PdfPCell = New PdfPCell(New Phrase(satir, fnH1))
        imzabaslik.HorizontalAlignment = Element.ALIGN_CENTER
        imzabaslik.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        imzabaslik.Border = 0
        imzabaslik.MinimumHeight = 44

        table8.AddCell(imzabaslik)

        ' Uses the same emptiness test as the count above, so the number of member cells is always
        ' SutunSayisi - 1.
        For Sıra As Integer = 0 To uyeler.Count - 1
            If Not uyeler(Sıra) = "" Then

                satir = uyeler(Sıra) & vbCrLf & "Üye"
                'sınır kaldırıldı
                imzabaslik = New PdfPCell(New Phrase(satir, fnH1))
                imzabaslik.HorizontalAlignment = Element.ALIGN_CENTER
                imzabaslik.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                imzabaslik.Border = 0
                imzabaslik.MinimumHeight = 44
                table8.AddCell(imzabaslik)
            End If
        Next

        belge.Add(table8)

        ' The document is closed first so the PDF is completely written before PdfReader reopens
        ' DosyaAdi below.
        belge.Close()
        belgeAkışı.Close()

        Dim pdfokuyucu As PdfReader
        Dim pdfdamgala As PdfStamper
        Dim image As iTextSharp.text.Image
        Dim overcontent As PdfContentByte
        Dim arkapage As Rectangle
        Dim sonsayfa As Integer = 0


        Dim yazi As String
        Dim resim As String


        ' When DemoBoolean is False, the report is copied into a fixed-name file with an image
        ' drawn under every page, and that copy is opened. Otherwise the report is opened as
        ' written.
        If DemoBoolean = False Then

            pdfokuyucu = Nothing
            pdfdamgala = Nothing
            image = Nothing
            overcontent = Nothing
            arkapage = Nothing

            Dim yukarı As Single
            Dim sağ As Single

            sonsayfa = 0

            resim = Application.StartupPath & "\" & "itk.jpg"  'resim eklemek için
            yazi = Application.StartupPath & "\" & "itkdemorapor.pdf"

            ' The reader takes the report just written as its input. The stamped result goes to
            ' yazi, which has the same name on every run, unlike the numbered source file.
            pdfokuyucu = New PdfReader(DosyaAdi)  'orjinal

            ' The size with rotation is the landscape 842 × 595 pt box, so the centering below
            ' matches the page as it is displayed.
            arkapage = pdfokuyucu.GetPageSizeWithRotation(1)
            Dim damgaAkışı As New FileStream(yazi, FileMode.Create)
            pdfdamgala = New PdfStamper(pdfokuyucu, damgaAkışı)

            ' If the image file is missing, the method shows the message, deletes the generated
            ' report and returns without opening any document.
            If File.Exists(resim) = False Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", vbCritical, "UYARI")
                System.IO.File.Delete(DosyaAdi)
                Exit Sub
            End If

            image = iTextSharp.text.Image.GetInstance(resim)

            ' An image larger than the page in either direction is scaled to fit while keeping its
            ' proportions. The offsets are half of the leftover space. Example: a 400 × 300 image
            ' on the 842 × 595 page is placed at x = 221, y = 147.5.
            If image.Width > arkapage.Width OrElse image.Height > arkapage.Height Then
                image.ScaleToFit(arkapage.Width, arkapage.Height)
                sağ = (arkapage.Width - image.ScaledWidth) / 2
                yukarı = (arkapage.Height - image.ScaledHeight) / 2
            Else
                sağ = (arkapage.Width - image.Width) / 2
                yukarı = (arkapage.Height - image.Height) / 2
            End If

            image.SetAbsolutePosition(sağ, yukarı)

            sonsayfa = pdfokuyucu.NumberOfPages
            For i As Integer = 1 To sonsayfa
                ' Under-content is drawn beneath the page's own text and tables, so the image sits
                ' behind them on every page from 1 to NumberOfPages.
                overcontent = pdfdamgala.GetUnderContent(i)
                overcontent.AddImage(image)
            Next

            ' Closing the stamper writes the output file. The reader is closed after it, and then
            ' the unstamped source is deleted so only the stamped copy remains.
            pdfdamgala.Close()
            damgaAkışı.Close()
            pdfokuyucu.Close()

            If File.Exists(DosyaAdi) = True Then
                File.Delete(DosyaAdi)
            End If

            ' BelgeAç is given the stamped file, since the source was just deleted.
            BelgeAç(yazi)

        Else
            BelgeAç(DosyaAdi)
        End If
    End Sub

End Class
