'PDF üretme EK KÜTÜPHANELER =========================
Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf
'==================================================
Partial Public Class Frm16FaturaGirisi
    Inherits System.Windows.Forms.Form

#Region " FATURA TUTARLARI YAZDIRMA PDF (Genel) "
    '-------------------------------------------------------
    '-------------------------------------------------------

    '-------------------------------------------------------
    ' HEADER ' büyük başlık -Faturaya ait
    '-------------------------------------------------------
    Private Sub PDF_üst_baslikGenelFatura(ByVal xSayfaSayısı As Integer)

        '----------------------------------------------------------------------------------
        'Parametreler
        '----------------------------------------------------------------------------------
        Dim YaziTipi As iTextSharp.text.pdf.BaseFont = iTextSharp.text.pdf.BaseFont.CreateFont("C:\windows\fonts\tahoma.ttf", iTextSharp.text.pdf.BaseFont.IDENTITY_H, iTextSharp.text.pdf.BaseFont.EMBEDDED)
        ' Style 1 is bold and 0 normal, the same as iTextSharp.text.Font.BOLD and iTextSharp.text.Font.NORMAL.
        Dim Font14Bold As iTextSharp.text.Font = New iTextSharp.text.Font(YaziTipi, 14, 1)
        ' Font8 is used for the field labels and Font8Bold for their values, so each label and
        ' value pair differs only in weight. Font7Bold sets the column headings.
        Dim Font8Bold As iTextSharp.text.Font = New iTextSharp.text.Font(YaziTipi, 8, 1)
        Dim Font8 As iTextSharp.text.Font = New iTextSharp.text.Font(YaziTipi, 8, 0)
        Dim Font7Bold As iTextSharp.text.Font = New iTextSharp.text.Font(YaziTipi, 7, iTextSharp.text.Font.BOLD)
        ' The LightBlue fill is the background of the column-heading cells below.
        ' YazdirFaturaGenel builds the same LightBlue for its totals row, so both shades match.
        Dim MyColor As BaseColor = New BaseColor(System.Drawing.Color.LightBlue)
        Dim satiradeti As Integer = 25
        Dim Yazi As String = ""
        Dim SatirSayısı As Integer = 1

        '----------------------------------------------------------------------------------
        ' Satır1: Firma Adı
        '----------------------------------------------------------------------------------
        Dim pdftable1 As New PdfPTable(4)
        ' Draws the report heading on the current page in three parts: the title and tender
        ' details in pdftable1, then the column-heading row in pdftable3, then the "Sayfa n / m"
        ' text at the page foot. It adds to pdfDoc and writes through pdfyazar and cb, so these
        ' must be set and the document open before the call.
        pdftable1.SpacingAfter = 1
        ' The table width is the page width minus the side margins, so the table spans exactly the
        ' text area. LockedWidth makes iText use this absolute width instead of its default
        ' percentage width.
        pdftable1.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
        pdftable1.SpacingBefore = 1
        pdftable1.LockedWidth = True
        ' Relative widths 3:9:3:3 make 18 parts, and the second column gets half of them. In a
        ' 555-pt text area that is 277.5 pt for it and 92.5 pt for each other column, and it holds
        ' the longer values: record number, tender name and company.
        Dim rowTableWidths() As Single = New Single() {3, 9, 3, 3}
        pdftable1.SetWidths(rowTableWidths)

        ' Yazdır1 : Firma-Adı ve adresi,
        ' ..............................
        Yazi = "İ H A L E   F A T U R A   T U T A R L A R I"
        Dim cel As PdfPCell = New PdfPCell(New Phrase(Yazi, Font14Bold))
        cel.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        cel.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        cel.BorderWidth = 0
        ' Spanning all four columns makes the title fill the first row by itself, so the label and
        ' value cells that follow start on a fresh row.
        cel.Colspan = 4
        pdftable1.AddCell(cel)

        ' Yazdır2 : İHALE KAYIT NO:
        ' ..........................
        Yazi = "İHALE KAYIT NO:"
        ' From here cells fill rows left to right, four per row. Kayıt no and tutarı share row
        ' two, adı and başlangıç row three, firma and bitiş row four. Moving one AddCell call
        ' shifts every later cell into a different column.
        cel = New PdfPCell(New Phrase(Yazi, Font8))
        cel.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        cel.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        cel.BorderWidth = 0
        pdftable1.AddCell(cel)

        'Yazdır3: kayıt nu değeri
        Yazi = İhlKayıtNo
        ' The tender fields are printed as the strings the form holds at the time of the call. The
        ' tender amount here goes in as it is, while YazdirFaturaGenel passes it through
        ' FormatNumber in its comparison table.
        cel = New PdfPCell(New Phrase(Yazi, Font8Bold))
        cel.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        cel.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        cel.BorderWidth = 0
        pdftable1.AddCell(cel)

        'Yazdır4
        Yazi = "İHALE TUTARI:"
        cel = New PdfPCell(New Phrase(Yazi, Font8))
        cel.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        cel.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        cel.BorderWidth = 0
        pdftable1.AddCell(cel)

        'Yazdır4
        Yazi = İhlTutarı
        cel = New PdfPCell(New Phrase(Yazi, Font8Bold))
        cel.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        cel.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        cel.BorderWidth = 0
        pdftable1.AddCell(cel)


        'Yazdır5
        Yazi = "İHALE ADI:"
        cel = New PdfPCell(New Phrase(Yazi, Font8))
        cel.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        cel.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        cel.BorderWidth = 0
        pdftable1.AddCell(cel)

        'Yazdır4
        Yazi = İhlAdi
        cel = New PdfPCell(New Phrase(Yazi, Font8Bold))
        cel.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        cel.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        cel.BorderWidth = 0
        pdftable1.AddCell(cel)


        'Yazdır6 - Sipariş tarihi 
        Yazi = "BAŞLANGIÇ TARİHİ:"
        cel = New PdfPCell(New Phrase(Yazi, Font8))
        cel.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        cel.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        cel.BorderWidth = 0
        pdftable1.AddCell(cel)

        'Yazdır6 - Sipariş tarihi 
        Yazi = İhlBaşTarih
        cel = New PdfPCell(New Phrase(Yazi, Font8Bold))
        cel.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        cel.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        cel.BorderWidth = 0
        pdftable1.AddCell(cel)


        'Yazdır5 - alan Firma
        Yazi = "İHALEYİ ALAN FİRMA:"
        cel = New PdfPCell(New Phrase(Yazi, Font8))
        cel.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        cel.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        cel.BorderWidth = 0
        pdftable1.AddCell(cel)

        'Yazdır6 - Sipariş tarihi 
        Yazi = İhlFirma
        cel = New PdfPCell(New Phrase(Yazi, Font8Bold))
        cel.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        cel.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        cel.BorderWidth = 0
        pdftable1.AddCell(cel)

        'yazdır6
        Yazi = "BİTİŞ TARİHİ:"
        cel = New PdfPCell(New Phrase(Yazi, Font8))
        cel.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        cel.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        cel.BorderWidth = 0
        pdftable1.AddCell(cel)

        'yazdır6
        Yazi = İhlBitTarih
        cel = New PdfPCell(New Phrase(Yazi, Font8Bold))
        cel.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        cel.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        cel.BorderWidth = 0
        pdftable1.AddCell(cel)
        ' The tender block is added as its own table, so the column headings that follow start
        ' below it after its 1-pt spacing.
        pdfDoc.Add(pdftable1)

        '=================================================================
        '----------------------------------------------------------------------------------
        ' 3. satır: Sırasıyla 
        ' a. Sıra no 
        ' b. Fatura tarihi 
        ' c. Fatura No
        ' d. Fatura tutarı (KDV HARİÇ)
        ' e. Fatura tutarı Kdv
        ' f. Fatura tutarı (kdv dahil) 
        '----------------------------------------------------------------------------------
        '=================================================================
        Dim kolonadedi As Integer = 7
        ' This table has seven columns with the same width pattern as pdftable6 in
        ' YazdirFaturaGenel. The headings line up with the invoice rows only while both loops
        ' produce identical ratios.
        Dim pdftable3 As New PdfPTable(kolonadedi)
        pdftable3.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
        pdftable3.LockedWidth = True
        Dim RowTableWidths3(kolonadedi - 1) As Integer

        'Kolon  1-2-3-4  -5-6 oranlarını
        For i = 0 To kolonadedi - 1
            ' The loop yields ratios {2, 4, 4, 3, 3, 3, 5}, 24 parts in all. At 555 pt, SIRA is
            ' about 46 pt, the date and number columns 92.5 pt each, the three amounts about 69.4
            ' pt each and AÇIKLAMA about 116 pt.
            If i = 0 Then
                RowTableWidths3(i) = 2
            ElseIf i = 1 Or i = 2 Then
                RowTableWidths3(i) = 4
            ElseIf i = kolonadedi - 1 Then
                RowTableWidths3(i) = 5
            Else
                RowTableWidths3(i) = 3
            End If
        Next
        pdftable3.SetWidths(RowTableWidths3)
        '==============Tablo satırı başlığını oluşturalım
        'SIRA
        Yazi = "SIRA"
        cel = New PdfPCell(New Phrase(Yazi, Font7Bold))
        ' MinimumHeight 25 gives the heading row room for the two-line labels built with
        ' vbNewLine, such as TUTAR over (KDV HARİÇ).
        cel.VerticalAlignment = PdfPCell.ALIGN_MIDDLE : cel.HorizontalAlignment = PdfPCell.ALIGN_CENTER : cel.MinimumHeight = 25 : cel.BorderWidth = 0.3 : cel.BackgroundColor = MyColor
        pdftable3.AddCell(cel)
        '
        'FATURA TARİHİ
        Yazi = "FATURA TARİHİ"
        cel = New PdfPCell(New Phrase(Yazi, Font7Bold))
        cel.VerticalAlignment = PdfPCell.ALIGN_MIDDLE : cel.HorizontalAlignment = PdfPCell.ALIGN_CENTER : cel.MinimumHeight = 25 : cel.BorderWidth = 0.3 : cel.BackgroundColor = MyColor
        pdftable3.AddCell(cel)
        '
        'FATURA NO
        Yazi = "FATURA NO"
        cel = New PdfPCell(New Phrase(Yazi, Font7Bold))
        cel.VerticalAlignment = PdfPCell.ALIGN_MIDDLE : cel.HorizontalAlignment = PdfPCell.ALIGN_CENTER : cel.MinimumHeight = 25 : cel.BorderWidth = 0.3 : cel.BackgroundColor = MyColor
        pdftable3.AddCell(cel)
        '
        'TUTAR (KDV HARİÇ)
        Yazi = "TUTAR" & vbNewLine & "(KDV HARİÇ)"
        ' vbNewLine inside the phrase breaks the label onto a second line within the same cell.
        cel = New PdfPCell(New Phrase(Yazi, Font7Bold))
        cel.VerticalAlignment = PdfPCell.ALIGN_MIDDLE : cel.HorizontalAlignment = PdfPCell.ALIGN_CENTER : cel.MinimumHeight = 25 : cel.BorderWidth = 0.3 : cel.BackgroundColor = MyColor
        pdftable3.AddCell(cel)
        '
        'KDV TUTARI
        Yazi = "KDV TUTARI"
        cel = New PdfPCell(New Phrase(Yazi, Font7Bold))
        cel.VerticalAlignment = PdfPCell.ALIGN_MIDDLE : cel.HorizontalAlignment = PdfPCell.ALIGN_CENTER : cel.MinimumHeight = 25 : cel.BorderWidth = 0.3 : cel.BackgroundColor = MyColor
        pdftable3.AddCell(cel)
        '
        'TOPLAM TUTAR (KDV DAHİL)
        Yazi = "TOPLAM TUTAR" & vbNewLine & "(KDV DAHİL)"
        cel = New PdfPCell(New Phrase(Yazi, Font7Bold))
        cel.VerticalAlignment = PdfPCell.ALIGN_MIDDLE : cel.HorizontalAlignment = PdfPCell.ALIGN_CENTER : cel.MinimumHeight = 25 : cel.BorderWidth = 0.3 : cel.BackgroundColor = MyColor
        pdftable3.AddCell(cel)
        '
        'AÇIKLAMA
        Yazi = "AÇIKLAMA"
        cel = New PdfPCell(New Phrase(Yazi, Font7Bold))
        cel.VerticalAlignment = PdfPCell.ALIGN_MIDDLE : cel.HorizontalAlignment = PdfPCell.ALIGN_CENTER : cel.MinimumHeight = 25 : cel.BorderWidth = 0.3 : cel.BackgroundColor = MyColor
        ' This seventh cell completes the heading row. iText writes only rows whose cells add up
        ' to the table's column count.
        pdftable3.AddCell(cel)

        '=================================================================
        'Tabloyu yapıştıralım
        '=================================================================
        pdfDoc.Add(pdftable3)

        '------------------------------------------------------------
        ' En alta " Sayfa 1/2" yapıştır
        '------------------------------------------------------------
        Dim SayfaNu As String = "Sayfa " & pdfyazar.PageNumber & " / " & xSayfaSayısı
        ' The text shows the writer's current page number against the total passed in. On the
        ' second of three pages it reads "Sayfa 2 / 3".
        Dim SayfaNuGenislik As Single = YaziTipi.GetWidthPoint(SayfaNu, 8)

        ' Helvetica with CP1252 is enough for this text, which holds only ASCII letters, digits
        ' and a slash. It is a standard PDF font, so nothing is embedded.
        Dim helvetica As BaseFont = BaseFont.CreateFont(BaseFont.HELVETICA, BaseFont.CP1252, BaseFont.NOT_EMBEDDED)
        ' DirectContent draws at absolute page coordinates, outside the flow of tables and
        ' unaffected by the margins.
        cb = pdfyazar.DirectContent
        Dim template As PdfTemplate = cb.CreateTemplate(100, 100)
        Dim footerTemplate As PdfTemplate = cb.CreateTemplate(10, 10)
        ' GetRight(60) is 60 pt in from the right edge and GetBottom(10) is 10 pt above the bottom
        ' edge. On an A4 page, 595 pt wide, the text starts at x 535, y 10, inside a 20-pt bottom
        ' margin.
        Dim x1 As Single = pdfDoc.PageSize.GetRight(60)
        Dim y As Single = pdfDoc.PageSize.GetBottom(10)

        ' BeginText and EndText must bracket the font, matrix and ShowText calls, because PDF text
        ' operators are only valid inside a text block.
        cb.BeginText()
        cb.SetFontAndSize(helvetica, 8)
        cb.SetTextMatrix(x1, y)
        cb.ShowText(SayfaNu)
        cb.EndText()
        ' The width is measured again in Helvetica, the font the text was actually drawn in, so
        ' the placement below uses it rather than the earlier Tahoma width.
        SayfaNuGenislik = helvetica.GetWidthPoint(SayfaNu, 8)
        ' The 10 x 10 template goes at x1 plus the text width on the same baseline, right where
        ' "Sayfa n / m" ends, e.g. x 535 + w, y 10.
        cb.AddTemplate(footerTemplate, (x1 + SayfaNuGenislik), y)

    End Sub

    '-------------------------------------------------------
    ' FATURALARA AİT OLANLARI YAZDIRDALIM 
    '-------------------------------------------------------
    Public Sub YazdirFaturaGenel()

        ' Builds the invoice-amount report in these steps: pick a free file name in the startup
        ' folder, write one row per GridFaturalar row with amounts summed from the database, add a
        ' totals row and a paid-versus-tender comparison, close the file, hand its path to
        ' AddHeaderToPDFGenelFatura, then delete it. The wait cursor is restored on the method's
        ' last line.
        Me.Cursor = Cursors.WaitCursor

        Dim Varmi As Boolean
        Dim PDFTarihDosyaAdi As String
        ' This is the suffix of the file name. It starts at 0, so the first name tried is
        ' fatura-tutarları0.pdf.
        Dim xxx As Integer = 0
        Dim TabloAdı As String = "fatura-tutarları"

        '----------------------------------------------------------
        'Eğer PDF dosyası deltop hata verece, olduğunu kontrol edelim
        '----------------------------------------------------------
Hatatekrar:
        ' PDF Yazdığımız Dosyanın Adı
        PDFTarihDosyaAdi = Application.StartupPath & "\" & TabloAdı & xxx & ".pdf"

        ' Any exception while checking or deleting an existing file sends
        ' control back to Hatatekrar with the counter raised. The report then moves to the next
        ' name, e.g. fatura-tutarları1.pdf. There is no retry limit.
        Try
            'Pdf dosyası daha önce üretilmiş olabilir o değilse kısmı.
            Varmi = File.Exists(PDFTarihDosyaAdi)
            ' Removing an earlier file lets each run reuse the same suffix. The name changes only
            ' when the check or the deletion fails.
            If Varmi = True Then
                File.Delete(PDFTarihDosyaAdi)
            End If
        Catch ex As Exception
            xxx = xxx + 1
            GoTo Hatatekrar
        End Try

        '-------------------------------------------------------------------------
        ' PDF İşlemleri Yapalım
        '-------------------------------------------------------------------------
        Dim SutunSayisi As Integer = 6
        ' PDF belgesi nesnesi oluştur belge boyutu ve kenar boşlukları
        Dim pdfDoc As Document = New Document(PageSize.A4, 20, 20, 102, 20)
        ' Belge için PDFWriter’ı başlat
        Dim belgeAkışı As New FileStream(PDFTarihDosyaAdi.ToString, FileMode.Create)
        ' The writer binds pdfDoc to the stream, which FileMode.Create opened as an empty file. A4
        ' with 20-pt side and bottom margins and a 102-pt top margin leaves 595 - 40 = 555 pt of
        ' width for every table below, and a 102-pt band above the content on each page.
        Dim pdfyazar As PdfWriter = PdfWriter.GetInstance(pdfDoc, belgeAkışı)
        '------------------------------------------------------------------------------
        ' Yazı Karekterleri
        '------------------------------------------------------------------------------
        Dim YaziTipi As iTextSharp.text.pdf.BaseFont = iTextSharp.text.pdf.BaseFont.CreateFont("C:\windows\fonts\tahoma.ttf", iTextSharp.text.pdf.BaseFont.IDENTITY_H, iTextSharp.text.pdf.BaseFont.EMBEDDED)
        ' Tahoma with IDENTITY_H and embedding can show Turkish letters such as İ, Ş and Ğ. The
        ' font file must exist at that path, or CreateFont throws.
        Dim Font14Bold As iTextSharp.text.Font = New iTextSharp.text.Font(YaziTipi, 14, 1)
        Dim Font9Bold As iTextSharp.text.Font = New iTextSharp.text.Font(YaziTipi, 9, 1)
        Dim Font8Bold As iTextSharp.text.Font = New iTextSharp.text.Font(YaziTipi, 8, 1)
        Dim Font7Bold As iTextSharp.text.Font = New iTextSharp.text.Font(YaziTipi, 7, iTextSharp.text.Font.BOLD)
        Dim Font8 As iTextSharp.text.Font = New iTextSharp.text.Font(YaziTipi, 8, 0)
        Dim Font7 As iTextSharp.text.Font = New iTextSharp.text.Font(YaziTipi, 7, 0)
        Dim Font7Italic As iTextSharp.text.Font = New iTextSharp.text.Font(YaziTipi, 7, iTextSharp.text.Font.ITALIC)
        Dim Font6 As iTextSharp.text.Font = New iTextSharp.text.Font(YaziTipi, 6, 0)
        Dim MyColor As BaseColor = New BaseColor(System.Drawing.Color.LightBlue)

        'BELGEYİ AÇALIM
        If pdfDoc.IsOpen = False Then
            ' Content can only be added to an open document, so Open must come before the first
            ' Add.
            pdfDoc.Open()
        End If

        '================================================================================
        'ANA TABLOMUZ
        '--------------------------------------------------------------------------------
        ' Satır 4: Tabloyu Oluşturalım
        ' Sayfa başlarında isim ilan no olsun dendiği için
        '================================================================================
        Dim kolonadedi As Integer = 7
        ' Invoice rows go into this table and the totals into pdftable7. Both use
        ' RowTableWidths10, so their columns line up with each other and with the pdftable3
        ' headings of PDF_üst_baslikGenelFatura.
        Dim pdftable6 As New PdfPTable(kolonadedi)
        pdftable6.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
        pdftable6.LockedWidth = True
        'Eni ayarlamak için gerekliler
        Dim RowTableWidths10(kolonadedi - 1) As Integer
        'Kolon  1-2-3-4  -5-6 oranlarını
        For i = 0 To kolonadedi - 1
            ' This is the same ratio loop as in the heading method: {2, 4, 4, 3, 3, 3, 5}.
            ' Changing one loop without the other misaligns headings and data.
            If i = 0 Then
                RowTableWidths10(i) = 2
            ElseIf i = 1 Or i = 2 Then
                RowTableWidths10(i) = 4
            ElseIf i = kolonadedi - 1 Then
                RowTableWidths10(i) = 5
            Else
                RowTableWidths10(i) = 3
            End If
        Next
        pdftable6.SetWidths(RowTableWidths10)

        ' These running sums of the three amounts across all invoices feed both the totals row and
        ' the comparison table.
        Dim OdenenToplamKdvsiz As Double = 0
        Dim OdenenToplamKdv As Double = 0
        Dim OdenenToplamKdvli As Double = 0

        '----------------------------------------------------------------------------------
        ' Ana Tabloya Verileri Aktaralım
        '----------------------------------------------------------------------------------
        Dim cel As PdfPCell = New PdfPCell(New Phrase(Yazi, Font14Bold))

        ' The report gets one table row per grid row, in grid order. An empty grid gives no
        ' invoice rows and leaves all three totals at 0.
        With GridFaturalar
            For i As Integer = 0 To .Rows.Count - 1

                'faturalara ait tutar değerini alalım         
                PDFFaturaTutarıAl(İhlKayıtNo, .Rows(i).Cells(2).Value)

                'SIRA
                Yazi = .Rows(i).Cells(0).Value
                ' PDFFaturaTutarıAl has just reloaded PdfKDVsiz, PdfKDV and PdfKDVli for the
                ' invoice number in this row's third cell. The amount cells below read those
                ' fields, so the call must stay ahead of them.
                cel = New PdfPCell(New Phrase(Yazi, Font7))
                cel.VerticalAlignment = PdfPCell.ALIGN_MIDDLE : cel.HorizontalAlignment = PdfPCell.ALIGN_LEFT : cel.MinimumHeight = 15 : cel.BorderWidth = 0.3
                pdftable6.AddCell(cel)

                'FATURA TARİHİ
                Yazi = .Rows(i).Cells(1).Value
                cel = New PdfPCell(New Phrase(Yazi, Font7))
                cel.VerticalAlignment = PdfPCell.ALIGN_MIDDLE : cel.HorizontalAlignment = PdfPCell.ALIGN_LEFT : cel.MinimumHeight = 15 : cel.BorderWidth = 0.3
                pdftable6.AddCell(cel)

                'FATURA NO
                Yazi = .Rows(i).Cells(2).Value
                cel = New PdfPCell(New Phrase(Yazi, Font7))
                cel.VerticalAlignment = PdfPCell.ALIGN_MIDDLE : cel.HorizontalAlignment = PdfPCell.ALIGN_LEFT : cel.MinimumHeight = 15 : cel.BorderWidth = 0.3
                pdftable6.AddCell(cel)

                'TUTAR (KDV HARİÇ)
                Yazi = FormatNumber(CDbl(PdfKDVsiz.ToString), 2, , , True)
                ' FormatNumber with two decimals and digit grouping follows the current culture:
                ' 1234.5 prints as 1.234,50 under tr-TR and 1,234.50 under en-US. Amounts are
                ' right-aligned so their decimals line up.
                cel = New PdfPCell(New Phrase(Yazi, Font7))
                cel.VerticalAlignment = PdfPCell.ALIGN_MIDDLE : cel.HorizontalAlignment = PdfPCell.ALIGN_RIGHT : cel.MinimumHeight = 15 : cel.BorderWidth = 0.3
                pdftable6.AddCell(cel)

                'KDV TUTARI
                Yazi = FormatNumber(CDbl(PdfKDV.ToString), 2, , , True)
                cel = New PdfPCell(New Phrase(Yazi, Font7))
                cel.VerticalAlignment = PdfPCell.ALIGN_MIDDLE : cel.HorizontalAlignment = PdfPCell.ALIGN_RIGHT : cel.MinimumHeight = 15 : cel.BorderWidth = 0.3
                pdftable6.AddCell(cel)

                'TOPLAM TUTAR (KDV DAHİL)
                Yazi = FormatNumber(CDbl(PdfKDVli.ToString), 2, , , True)
                cel = New PdfPCell(New Phrase(Yazi, Font7))
                cel.VerticalAlignment = PdfPCell.ALIGN_MIDDLE : cel.HorizontalAlignment = PdfPCell.ALIGN_RIGHT : cel.MinimumHeight = 15 : cel.BorderWidth = 0.3
                pdftable6.AddCell(cel)

                'AÇIKLAMA BOŞ BIRAKILDI.
                Yazi = ""
                ' Each row still gets an AÇIKLAMA cell, left empty, as the seventh cell that
                ' completes the row.
                cel = New PdfPCell(New Phrase(Yazi, Font7))
                cel.VerticalAlignment = PdfPCell.ALIGN_MIDDLE : cel.HorizontalAlignment = PdfPCell.ALIGN_RIGHT : cel.MinimumHeight = 15 : cel.BorderWidth = 0.3
                pdftable6.AddCell(cel)

                '----------------------------------------------------------------------------------
                'Sütun Toplamları Hazırlayalım.
                '----------------------------------------------------------------------------------
                OdenenToplamKdvsiz = OdenenToplamKdvsiz + PdfKDVsiz
                ' Each invoice's three amounts are added to the report totals right after its row
                ' is written.
                OdenenToplamKdv = OdenenToplamKdv + PdfKDV
                OdenenToplamKdvli = OdenenToplamKdvli + PdfKDVli

                'SONUÇLARI 2 BASAMAĞA YUVARLAYALIM
                OdenenToplamKdvsiz = Math.Round(OdenenToplamKdvsiz, 2)
                ' Rounding after every addition keeps each total free of a floating-point tail,
                ' e.g. 0.1 + 0.2 becomes 0.3 rather than 0.30000000000000004. Math.Round rounds
                ' exact midpoints to even by default.
                OdenenToplamKdv = Math.Round(OdenenToplamKdv, 2)
                OdenenToplamKdvli = Math.Round(OdenenToplamKdvli, 2)

            Next i
        End With


        '----------------------------------------------------------------------------------
        ' Sayfaya yapıştalım
        '----------------------------------------------------------------------------------
        pdfDoc.Add(pdftable6)

        '----------------------------------------------------------------------------------
        ' Satır 5: En Alta Sütun Toplamlarını Yazdıralım
        '----------------------------------------------------------------------------------
        Dim pdftable7 As New PdfPTable(kolonadedi)

        ' The totals table uses the same width and ratios as pdftable6, so each total sits under
        ' its column.
        pdftable7.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
        pdftable7.LockedWidth = True
        pdftable7.SetWidths(RowTableWidths10)

        '------------------------------ satır b aşlığı ------------------------------
        'TOPLAM
        Yazi = "TOPLAM"
        cel = New PdfPCell(New Phrase(Yazi, Font7Bold))
        ' Colspan 3 covers SIRA, FATURA TARİHİ and FATURA NO. With the three totals and the empty
        ' AÇIKLAMA cell that makes 3 + 4 = 7 columns, one full row.
        cel.VerticalAlignment = PdfPCell.ALIGN_MIDDLE : cel.HorizontalAlignment = PdfPCell.ALIGN_CENTER : cel.MinimumHeight = 15 : cel.BorderWidth = 0.3 : cel.Colspan = 3 : cel.BackgroundColor = MyColor
        pdftable7.AddCell(cel)

        'TUTAR (KDV HARİÇ)
        Yazi = FormatNumber(CDbl(OdenenToplamKdvsiz.ToString), 2, , , True)
        cel = New PdfPCell(New Phrase(Yazi, Font7Bold))
        cel.VerticalAlignment = PdfPCell.ALIGN_MIDDLE : cel.HorizontalAlignment = PdfPCell.ALIGN_RIGHT : cel.MinimumHeight = 15 : cel.BorderWidth = 0.3 : cel.BackgroundColor = MyColor
        pdftable7.AddCell(cel)

        'KDV TUTARI
        Yazi = FormatNumber(CDbl(OdenenToplamKdv.ToString), 2, , , True)
        cel = New PdfPCell(New Phrase(Yazi, Font7Bold))
        cel.VerticalAlignment = PdfPCell.ALIGN_MIDDLE : cel.HorizontalAlignment = PdfPCell.ALIGN_RIGHT : cel.MinimumHeight = 15 : cel.BorderWidth = 0.3 : cel.BackgroundColor = MyColor
        pdftable7.AddCell(cel)

        'TOPLAM TUTAR (KDV DAHİL)
        Yazi = FormatNumber(CDbl(OdenenToplamKdvli.ToString), 2, , , True)
        cel = New PdfPCell(New Phrase(Yazi, Font7Bold))
        cel.VerticalAlignment = PdfPCell.ALIGN_MIDDLE : cel.HorizontalAlignment = PdfPCell.ALIGN_RIGHT : cel.MinimumHeight = 15 : cel.BorderWidth = 0.3 : cel.BackgroundColor = MyColor
        pdftable7.AddCell(cel)

        'AÇIKLAMA
        Yazi = ""
        cel = New PdfPCell(New Phrase(Yazi, Font7Bold))
        cel.VerticalAlignment = PdfPCell.ALIGN_MIDDLE : cel.HorizontalAlignment = PdfPCell.ALIGN_RIGHT : cel.MinimumHeight = 15 : cel.BorderWidth = 0.3 : cel.BackgroundColor = MyColor
        pdftable7.AddCell(cel)

        'tABLOYU SAYFAYA YAPIŞTIRALIM
        pdfDoc.Add(pdftable7)

        '----------------------------------------------------------------------------------
        ' Satır 6: EN ALTTAKİ TABLO İhale tutarını- ödenen tutarla karşılaştırma yapalım
        '----------------------------------------------------------------------------------
        Dim pdftable8 As New PdfPTable(2)

        'Eni ayarlamak için gerekliler
        Dim RowTableWidths6() As Single = New Single() {4, 2}
        ' Two columns at 4:2 give the label two thirds of the width, 370 of 555 pt, and the value
        ' 185 pt. SpacingBefore 3 separates this table from the totals row.
        pdftable8.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
        pdftable8.SpacingBefore = 3
        pdftable8.LockedWidth = True
        pdftable8.SetWidths(RowTableWidths6)

        'İHALENİN KDV HARİÇ TUTARI 
        Yazi = "İHALENİN KDV HARİÇ TUTARI :"
        cel = New PdfPCell(New Phrase(Yazi, Font7Bold))
        cel.VerticalAlignment = PdfPCell.ALIGN_MIDDLE : cel.HorizontalAlignment = PdfPCell.ALIGN_LEFT : cel.MinimumHeight = 15 : cel.BorderWidth = 0.3
        pdftable8.AddCell(cel)

        'DEĞERİ
        Yazi = FormatNumber(CDbl(İhlTutarı.ToString), 2, , , True)
        ' İhlTutarı is a string converted by CDbl under the current culture. A value that is not
        ' numeric makes CDbl throw here and again in the percentage below.
        cel = New PdfPCell(New Phrase(Yazi, Font7Bold))
        cel.VerticalAlignment = PdfPCell.ALIGN_MIDDLE : cel.HorizontalAlignment = PdfPCell.ALIGN_RIGHT : cel.MinimumHeight = 15 : cel.BorderWidth = 0.3
        pdftable8.AddCell(cel)

        'ÖDENEN FATURALARIN KDV HARİÇ TUTARI 
        Yazi = "ÖDENEN FATURALARIN KDV HARİÇ TUTARI :"
        cel = New PdfPCell(New Phrase(Yazi, Font7Bold))
        cel.VerticalAlignment = PdfPCell.ALIGN_MIDDLE : cel.HorizontalAlignment = PdfPCell.ALIGN_LEFT : cel.MinimumHeight = 15 : cel.BorderWidth = 0.3
        pdftable8.AddCell(cel)

        'DEĞERİ
        Yazi = FormatNumber(CDbl(OdenenToplamKdvsiz.ToString), 2, , , True)
        cel = New PdfPCell(New Phrase(Yazi, Font7Bold))
        cel.VerticalAlignment = PdfPCell.ALIGN_MIDDLE : cel.HorizontalAlignment = PdfPCell.ALIGN_RIGHT : cel.MinimumHeight = 15 : cel.BorderWidth = 0.3
        pdftable8.AddCell(cel)

        'elimizdeki ilk dataset deki bilgileri yazdıralım =============================
        Yazi = "ÖDENEN FATURALARIN KDV HARİÇ TUTARI / İHALE TUTARI ORANI (%):"
        cel = New PdfPCell(New Phrase(Yazi, Font7Bold))
        cel.VerticalAlignment = PdfPCell.ALIGN_MIDDLE : cel.HorizontalAlignment = PdfPCell.ALIGN_LEFT : cel.MinimumHeight = 15 : cel.BorderWidth = 0.3
        pdftable8.AddCell(cel)

        ' This is the paid share of the tender in percent. For example, 45,000 paid against a
        ' tender of 60,000 gives 45000 / 60000 * 100 = 75, printed as 75,00 under tr-TR.
        Dim OranYuzde As Double = OdenenToplamKdvsiz / CDbl(İhlTutarı) * 100

        'DEĞERİ
        Yazi = FormatNumber(CDbl(OranYuzde.ToString), 2, , , True)
        cel = New PdfPCell(New Phrase(Yazi, Font7Bold))
        cel.VerticalAlignment = PdfPCell.ALIGN_MIDDLE : cel.HorizontalAlignment = PdfPCell.ALIGN_RIGHT : cel.MinimumHeight = 15 : cel.BorderWidth = 0.3
        pdftable8.AddCell(cel)

        ' The comparison table is the last content added to the document.
        pdfDoc.Add(pdftable8)


        '-----------------------------BURADA BELGEYİ KAPATMAMIZ LAZIMMIŞ ----------------
        'AKSİ HALDE DOSYA KILITLI VE SİLME, TARIH BASMA YAPILAMIYOR.......
        pdfDoc.Close()
        ' pdfDoc.Close writes the rest of the PDF through the writer into belgeAkışı, so the
        ' stream is closed only after it.
        belgeAkışı.Close()


        ' Called only after the document and its stream are closed, so the file can be read from
        ' its path.
        AddHeaderToPDFGenelFatura(PDFTarihDosyaAdi)


        ' After AddHeaderToPDFGenelFatura has used the path, the file this method wrote is
        ' deleted. Unlike the check at the start, this Delete is not inside a Try, so a failure
        ' goes to the caller.
        Varmi = File.Exists(PDFTarihDosyaAdi)
        If Varmi = True Then
            File.Delete(PDFTarihDosyaAdi)
        End If

        '------------------------------------------------------------------------------------------
        Me.Cursor = Cursors.Default
    End Sub
    '-------------------------------------------------------
    ' faturaların her biri için ödenen tutarı alalım
    '-------------------------------------------------------
    Public Sub PDFFaturaTutarıAl(ByVal xİhlKayıtno As String, ByVal xFaturaNo As String)
        ' Sums tutar, kdv and toplam over every faturalar record with the given record and invoice
        ' numbers, storing them in PdfKDVsiz, PdfKDV and PdfKDVli for YazdirFaturaGenel to read
        ' right after the call. Resetting them first means an invoice with no records reports 0
        ' rather than the previous invoice's amounts.
        PdfKDVsiz = 0
        PdfKDV = 0
        PdfKDVli = 0

        ' Faturanın alt kalemlerinin toplamlarını bul
        Dim ssql1 As String = "select * from faturalar where kayitno='" & Replace(xİhlKayıtno, "'", "''") & "' and faturano='" & Replace(xFaturaNo, "'", "''") & "'"
        ' Each single quote in the inputs is doubled, so 12'A becomes 12''A inside the SQL literal
        ' and stays one value. rs0 is a form-level recordset that StokAl also uses, and both
        ' normal exits here close it and set it to Nothing.
        rs0 = New ADODB.Recordset
        rs0.Open(ssql1, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' A recordset with both EOF and BOF true is empty, and the method returns with the three
        ' totals still at 0.
        If rs0.EOF And rs0.BOF Then
            rs0.Close() : rs0 = Nothing
            Exit Sub
        End If
        rs0.MoveFirst()

        Do While Not rs0.EOF
            ' Appending "" turns a DBNull into an empty string, which CDbl cannot convert, so
            ' these columns must hold numbers. Non-null values pass through the current culture's
            ' number format both ways.
            PdfKDVsiz = PdfKDVsiz + CDbl(rs0.Fields("tutar").Value & "")
            PdfKDV = PdfKDV + CDbl(rs0.Fields("kdv").Value & "")
            PdfKDVli = PdfKDVli + CDbl(rs0.Fields("toplam").Value & "")
            rs0.MoveNext()
        Loop
        rs0.Close() : rs0 = Nothing
    End Sub
#End Region

#Region " STOK YAZDIRMA PDF "
    '-------------------------------------------------------
    '-------------------------------------------------------
    '-------------------------------------------------------
    '-------------------------------------------------------
    '-------------------------------------------------------
    'GridStoğa Veri Almak ===============================================================
    Private Sub BtnStokYazdir_Click(sender As Object, e As EventArgs) Handles BtnStokYazdir.Click
        StokAl(İhlKayıtNo)  'GridStoğa kayıtları yazar, birinci para almak için
        ' YazdirStok runs only after StokAl has rebuilt GridStok, so it prints the grid as StokAl
        ' and StokTopla left it.
        YazdirStok()
    End Sub
    ''' <summary>
    ''' Fills GridStok with the materials recorded for one tender in ihalemalzeme, one row per
    ''' distinct malkodu, sorted by code and numbered from 1, then calls StokTopla. The grid is
    ''' cleared first, so repeated calls do not stack rows.
    ''' </summary>
    Public Sub StokAl(ByVal xİhlKayıtNo As String)
        '-------------------------------------------------------------
        'Kaydın Gerçek kalemleri kayıtlı ise onları listelesin
        '-------------------------------------------------------------
        ' Genel malzeme tablosundan değil de o işe ait olan ihalemaddeleri grid göstermek için
        '-------------------------------------------------------------
        With Me.GridStok
            .Rows.Clear()
            Dim ssql As String = "select * from ihalemalzeme where kayitno='" & Replace(xİhlKayıtNo, "'", "''") & "'"
            rs0 = New ADODB.Recordset
            rs0.Open(ssql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' ÖNEMLİ .....
            If Not (rs0.EOF And rs0.BOF) Then
                rs0.MoveFirst()
                Dim i As Integer
                While rs0.EOF <> True
                    ' This scans the existing rows for one that already holds this malkodu; if one
                    ' is found, GoTo atlat jumps straight to MoveNext. So the first record for a
                    ' code wins, and later duplicates are dropped with their name, unit and
                    ' quantity. Two A10 records with quantities 5 and 8 give one row showing 5.
                    For i = 0 To .Rows.Count - 1
                        If .Rows(i).Cells(1).Value = rs0.Fields("malkodu").Value & "" Then
                            GoTo atlat
                        End If
                    Next
                    ' The new row's index equals the row count before adding, and its sequence
                    ' number is one more. With 3 rows present, the row goes to index 3 and shows
                    ' 4.
                    Dim rowNumber As Integer = .Rows.Count
                    Dim sirano As Integer = rowNumber + 1
                    Dim mylist As String() = {sirano.ToString}
                    ' Rows.Add with a one-element array fills only the first column. The other
                    ' cells are then set by index on that same row.
                    .Rows.Add(mylist)
                    .Rows(rowNumber).Cells(1).Value = rs0.Fields("malkodu").Value & ""   ' malzeme kodu
                    .Rows(rowNumber).Cells(2).Value = rs0.Fields("maladi").Value & ""    ' malzeme adı
                    .Rows(rowNumber).Cells(3).Value = rs0.Fields("birim").Value & ""     ' birim
                    .Rows(rowNumber).Cells(4).Value = rs0.Fields("miktar").Value & ""    ' sipariş miktarı
atlat:
                    rs0.MoveNext()
                End While
            End If
            rs0.Close() : rs0 = Nothing

            'gridi kodlara göre sıralayalım
            .Sort(.Columns(1), System.ComponentModel.ListSortDirection.Ascending)
            ' Sorting by code moves rows, so the sequence numbers given on insertion are rewritten
            ' from 1 in the new order. The codes are stored as strings, so the sort is textual and
            ' 10 comes before 9.
            For i As Integer = 0 To .Rows.Count - 1
                .Rows(i).Cells(0).Value = i + 1
            Next i

        End With

        ' Ana işlemi yapalım================================================================================
        StokTopla() 'toplam satırını ekleyecek.
        '----------------------------------------------------------------------------------------------------
    End Sub
#End Region

End Class
