' Builds PDF files with iTextSharp from the form's data and opens them through BelgeAç.
' BtnYazMuayeneKabulKom_Click builds one report in stages: a title block, a seven-column item
' table filled from the dtteklifler rows for DTserino marked 'ASIL TEKLİF', a totals row, an
' acceptance line, and a signature row from the dtkomisyonlar entry named in CBoxİmzaMuayeneKabul.
' AddHeaderToPDF copies every page of an existing PDF onto landscape A4 pages and calls
' PDF_üst_baslik before each one. Both methods pick an output name in the startup folder by
' deleting the earlier file, moving to a higher number when the delete fails, and call
' KurumBilgileriYükleme before building the document. When DemoBoolean is False, each stamps
' itk.jpg under every page into itkdemorapor.pdf, deletes the unstamped copy and opens the stamped
' one. Both use the form-level conn; the report also uses rs0 and rs2, and AddHeaderToPDF also
' sets pdfDoc, pdfyazar and the font fields.
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Imports System.IO
Imports System.Data.OleDb

Partial Public Class Frm30DogrudanTemin
    Inherits System.Windows.Forms.Form


    Private Sub BtnYazMuayeneKabulKom_Click(sender As Object, e As EventArgs) Handles BtnYazMuayeneKabulKom.Click
        Dim Varmı As Boolean
        Dim sayı As Integer = 0
        Dim dosyayeri As String = "muayene-kabul-tutanagi"
10:
        Dim dosya = Application.StartupPath & "\" & dosyayeri & sayı & ".pdf"
        Dim MalzemeTalep As String = DTmalzemeTalep.Value.ToShortDateString
        Try
            ' If a file with this name exists it is
            ' deleted. Any exception here, such as the file still being in use, raises the number
            ' and retries: muayene-kabul-tutanagi0.pdf, then ...1.pdf, and so on.
            Varmı = IO.File.Exists(dosya)
            If Varmı = True Then
                IO.File.Delete(dosya)
            End If
        Catch ex As Exception
            sayı = sayı + 1
            GoTo 10
        End Try
        ' KurumBilgileriYükleme runs before KurumAdı is read for the first title cell.
        KurumBilgileriYükleme()

        Dim satırSayısı = 6
        Dim pdfDoc As iTextSharp.text.Document
        Dim pdfyazar As iTextSharp.text.pdf.PdfWriter
        ' A4 with 20-point margins leaves 595 − 20 − 20 = 555 points of usable width, and every
        ' table below locks its width to that value.
        pdfDoc = New iTextSharp.text.Document(iTextSharp.text.PageSize.A4, 20, 20, 20, 20)
        Dim belgeAkışı As New System.IO.FileStream(dosya, IO.FileMode.OpenOrCreate)
        ' GetInstance ties the writer to belgeAkışı before Open, so everything later added to
        ' pdfDoc is written into that file.
        pdfyazar = iTextSharp.text.pdf.PdfWriter.GetInstance(pdfDoc, belgeAkışı)  'PDF dosyasının oluşturulacağı yer
        ' Identity-H with an embedded font writes text as Unicode glyphs, so Turkish letters such
        ' as İ and Ş in the headings render; the font is read from the Windows fonts folder.
        Dim arial As BaseFont = BaseFont.CreateFont("C:\windows\fonts\tahoma.ttf", "Identity-H", BaseFont.EMBEDDED)
        Dim font1 = New Font(arial, 14, iTextSharp.text.Font.BOLD)
        Dim font2 = New Font(arial, 10, iTextSharp.text.Font.BOLD)
        Dim font23 = New Font(arial, 9, iTextSharp.text.Font.BOLD)
        Dim font3 = New Font(arial, 8, iTextSharp.text.Font.BOLD)
        Dim font4 = New Font(arial, 7, iTextSharp.text.Font.BOLD)
        Dim font45 = New Font(arial, 6, iTextSharp.text.Font.BOLD)

        Dim font5 = New Font(arial, 8, iTextSharp.text.Font.NORMAL)
        Dim font6 = New Font(arial, 7, iTextSharp.text.Font.NORMAL)
        Dim font7 = New Font(arial, 6, iTextSharp.text.Font.NORMAL)

        ' Minimum height in points shared by every item and total cell, so short rows keep a
        ' uniform height.
        Dim SutunyükseklikSabit As Double = 15
        '#######################################################################################
        If pdfDoc.IsOpen = False Then
            ' Add needs an open document, and a Document created just above is not yet open.
            pdfDoc.Open()
        End If
        ' Two columns, each of whose cells spans both, so the title block acts as one centered
        ' column without borders.
        Dim Tablo0 As New PdfPTable(2)
        Tablo0.SpacingAfter = 1
        Tablo0.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
        Tablo0.LockedWidth = True
        Dim baslık As String = KurumAdı
        Dim sütün0 As New PdfPCell(New Phrase(baslık, font2))
        sütün0.VerticalAlignment = Element.ALIGN_MIDDLE
        sütün0.HorizontalAlignment = Element.ALIGN_CENTER
        sütün0.BorderWidth = 0.0F
        sütün0.MinimumHeight = 20.0F
        sütün0.Colspan = 2
        Tablo0.AddCell(sütün0)

        baslık = "M U A Y E N E   V E   K A B U L   B E L G E S İ"
        sütün0 = New PdfPCell(New Phrase(baslık, font1))
        sütün0.VerticalAlignment = Element.ALIGN_MIDDLE
        sütün0.HorizontalAlignment = Element.ALIGN_CENTER
        sütün0.BorderWidth = 0.0F
        sütün0.MinimumHeight = 30.0F
        sütün0.Colspan = 2
        Tablo0.AddCell(sütün0)

        pdfDoc.Add(Tablo0)

        'üst sütunlar  #######################################################################################
        Dim tutanakSütunSayısı = 7
        ' LockedWidth makes iText use TotalWidth rather than WidthPercentage for this table.
        Dim Tablo1 As New PdfPTable(tutanakSütunSayısı)
        Tablo1.WidthPercentage = 100
        Tablo1.SpacingBefore = 3
        Tablo1.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
        Tablo1.LockedWidth = True

        ' Relative widths: i=0 gets 1, i=2 gets 7, i=3 to 6 pass the last-four test and get 3, and
        ' i=1 falls to the else and gets 2. That gives 1,2,7,3,3,3,3 (sum 22), so on 555 points SR
        ' is about 25 points wide and MALZEME ADI about 177.
        Dim xSütunAralıkları(tutanakSütunSayısı - 1) As Integer
        For i As Integer = 0 To tutanakSütunSayısı - 1
            If i = 0 Then
                xSütunAralıkları(i) = 1
            ElseIf i = 2 Then
                xSütunAralıkları(i) = 7
            ElseIf i = tutanakSütunSayısı - 1 Or i = tutanakSütunSayısı - 2 Or i = tutanakSütunSayısı - 3 Or i = tutanakSütunSayısı - 4 Then
                xSütunAralıkları(i) = 3
            Else
                xSütunAralıkları(i) = 2
            End If
        Next
        Tablo1.SetWidths(xSütunAralıkları)  'sütun genişliklerini yazıyoruz

        Dim cmbŞartnameAdi As String = ""

        Dim sütün1 = New PdfPCell(New Phrase(cmbŞartnameAdi, font2))
        ' The heading spans all seven columns, and the seven header cells that follow fill exactly
        ' the next row.
        sütün1 = New PdfPCell(
                 New Phrase("SATIN ALINACAK MALIN / HİZMETİN / YAPIM İŞİNİN", font23))
        sütün1.VerticalAlignment = Element.ALIGN_MIDDLE
        sütün1.HorizontalAlignment = Element.ALIGN_CENTER
        sütün1.BorderWidth = 0.2F
        sütün1.MinimumHeight = 20.0F
        sütün1.Colspan = tutanakSütunSayısı
        sütün1.BackgroundColor = New BaseColor(Color.LightCyan)
        Tablo1.AddCell(sütün1)


        sütün1 = New PdfPCell(New Phrase("SR", font3))
        sütün1.VerticalAlignment = Element.ALIGN_MIDDLE
        sütün1.HorizontalAlignment = Element.ALIGN_CENTER
        sütün1.BorderWidth = 0.2F
        sütün1.MinimumHeight = 26.0F
        sütün1.BackgroundColor = New BaseColor(Color.LightCyan)
        Tablo1.AddCell(sütün1)
        sütün1 = New PdfPCell(New Phrase("KODU", font3))
        sütün1.VerticalAlignment = Element.ALIGN_MIDDLE
        sütün1.HorizontalAlignment = Element.ALIGN_CENTER
        sütün1.BorderWidth = 0.2F
        sütün1.BackgroundColor = New BaseColor(Color.LightCyan)
        Tablo1.AddCell(sütün1)
        sütün1 = New PdfPCell(New Phrase("MALZEME ADI", font3))
        sütün1.VerticalAlignment = Element.ALIGN_MIDDLE
        sütün1.HorizontalAlignment = Element.ALIGN_CENTER
        sütün1.BorderWidth = 0.2F
        sütün1.BackgroundColor = New BaseColor(Color.LightCyan)
        Tablo1.AddCell(sütün1)
        sütün1 = New PdfPCell(New Phrase("BİRİMİ", font3))
        sütün1.VerticalAlignment = Element.ALIGN_MIDDLE
        sütün1.HorizontalAlignment = Element.ALIGN_CENTER
        sütün1.BorderWidth = 0.2F
        sütün1.BackgroundColor = New BaseColor(Color.LightCyan)
        Tablo1.AddCell(sütün1)
        sütün1 = New PdfPCell(New Phrase("MİKTARI", font3))
        sütün1.VerticalAlignment = Element.ALIGN_MIDDLE
        sütün1.HorizontalAlignment = Element.ALIGN_CENTER
        sütün1.BorderWidth = 0.2F
        sütün1.BackgroundColor = New BaseColor(Color.LightCyan)
        Tablo1.AddCell(sütün1)

        baslık = "BİRİM FİYATI"
        sütün1 = New PdfPCell(New Phrase(baslık, font3))
        sütün1.VerticalAlignment = Element.ALIGN_MIDDLE
        sütün1.HorizontalAlignment = Element.ALIGN_CENTER
        sütün1.BorderWidth = 0.2F
        sütün1.BackgroundColor = New BaseColor(Color.LightCyan)
        Tablo1.AddCell(sütün1)
        baslık = "TUTARI"
        sütün1 = New PdfPCell(New Phrase(baslık, font3))
        sütün1.VerticalAlignment = Element.ALIGN_MIDDLE
        sütün1.HorizontalAlignment = Element.ALIGN_CENTER
        sütün1.BorderWidth = 0.2F
        sütün1.BackgroundColor = New BaseColor(Color.LightCyan)
        Tablo1.AddCell(sütün1)

        ' Tablo2 reuses xSütunAralıkları, so its cells line up under these headings even though
        ' they are separate tables.
        pdfDoc.Add(Tablo1)  'tabloyu belgeye ekle


        'satırlar  #######################################################################################
        Dim Tablo2 As New PdfPTable(tutanakSütunSayısı)
        Tablo2.WidthPercentage = 100
        Tablo2.SpacingAfter = 1
        Tablo2.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
        Tablo2.LockedWidth = True
        Tablo2.SetWidths(xSütunAralıkları)  'sütun genişliklerini yazıyoruz
        '#####

        Dim satırsrs As Integer = 1
        Dim sütunicerik As String
        ' Despite their names, TOPLAM_birimFiyat and TOPLAM_tutar hold only the current row's
        ' price and amount; TOPLAM_miktar and GENELTOPLAM are the running sums.
        Dim TOPLAM_birimFiyat As Double = 0, TOPLAM_miktar As Double = 0, TOPLAM_tutar As Double = 0, TOPLAM_p As Double = 0, TOPLAM_k As Double = 0, TOPLAM_np As Double = 0, GENELTOPLAM As Double = 0

        ' Single quotes in DTserino are doubled so the value stays inside the SQL string literal.
        Dim sorgu As String = "select * from dtteklifler where serino='" & Replace(DTserino, "'", "''") & "' and teklifdurumu='ASIL TEKLİF'"
        rs0 = New ADODB.Recordset
        rs0.Open(sorgu, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1)
        ' And binds looser than =, so this reads EOF And (BOF = True). When both are true the
        ' query returned no rows, and the table then holds only a TOPLAM row of zeros.
        If rs0.EOF And rs0.BOF = True Then
        Else
            rs0.MoveFirst()
            ' Each pass adds exactly seven cells (SR, code, name, unit, quantity, price, amount),
            ' so one record fills one table row.
            Try
            Do While rs0.EOF <> True
                ' SR is a running counter starting at 1, not a database field.
                sütunicerik = satırsrs.ToString
                sütün1 = New PdfPCell(New Phrase(sütunicerik, font6))
                sütün1.HorizontalAlignment = Element.ALIGN_CENTER
                sütün1.VerticalAlignment = Element.ALIGN_MIDDLE
                sütün1.MinimumHeight = SutunyükseklikSabit
                sütün1.BorderWidth = 0.2F
                Tablo2.AddCell(sütün1)
                satırsrs = satırsrs + 1
                ' Appending "" turns a DBNull field into an empty string, so a missing code, name
                ' or unit prints as a blank cell.
                sütunicerik = rs0.Fields("malkodu").Value & ""
                sütün1 = New PdfPCell(New Phrase(sütunicerik, font6))
                sütün1.HorizontalAlignment = Element.ALIGN_LEFT
                sütün1.VerticalAlignment = Element.ALIGN_MIDDLE
                sütün1.MinimumHeight = SutunyükseklikSabit
                sütün1.BorderWidth = 0.2F
                Tablo2.AddCell(sütün1)
                sütunicerik = rs0.Fields("maladi").Value & ""
                sütün1 = New PdfPCell(New Phrase(sütunicerik, font6))
                sütün1.HorizontalAlignment = Element.ALIGN_LEFT
                sütün1.VerticalAlignment = Element.ALIGN_MIDDLE
                sütün1.MinimumHeight = SutunyükseklikSabit
                sütün1.BorderWidth = 0.2F
                Tablo2.AddCell(sütün1)
                sütunicerik = rs0.Fields("birim").Value & ""
                sütün1 = New PdfPCell(New Phrase(sütunicerik, font6))
                sütün1.HorizontalAlignment = Element.ALIGN_CENTER
                sütün1.VerticalAlignment = Element.ALIGN_MIDDLE
                sütün1.MinimumHeight = SutunyükseklikSabit
                sütün1.BorderWidth = 0.2F
                Tablo2.AddCell(sütün1)
                ' A null miktar, fiyat or tutar becomes "", and CDbl of "" throws, which sends
                ' control to the Catch.
                TOPLAM_miktar += CDbl(rs0.Fields("miktar").Value & "")
                sütunicerik = rs0.Fields("miktar").Value & ""
                sütün1 = New PdfPCell(New Phrase(sütunicerik, font6))
                sütün1.HorizontalAlignment = Element.ALIGN_CENTER
                sütün1.VerticalAlignment = Element.ALIGN_MIDDLE
                sütün1.MinimumHeight = SutunyükseklikSabit
                sütün1.BorderWidth = 0.2F
                Tablo2.AddCell(sütün1)
                TOPLAM_birimFiyat = CDbl(rs0.Fields("fiyat").Value & "")
                ' Example: 1234.5 formatted with "N" prints as 1,234.50 under en-US or 1.234,50
                ' under tr-TR, because grouping and decimal signs follow the current culture.
                sütunicerik = TOPLAM_birimFiyat.ToString("N")  'sayı formatı para gibi yapılır
                sütün1 = New PdfPCell(New Phrase(sütunicerik, font6))
                sütün1.HorizontalAlignment = Element.ALIGN_CENTER
                sütün1.VerticalAlignment = Element.ALIGN_MIDDLE
                sütün1.MinimumHeight = SutunyükseklikSabit
                sütün1.BorderWidth = 0.2F
                Tablo2.AddCell(sütün1)
                TOPLAM_tutar = CDbl(rs0.Fields("tutar").Value & "")
                sütunicerik = TOPLAM_tutar.ToString("N")  'sayı formatı para gibi yapılır
                sütün1 = New PdfPCell(New Phrase(sütunicerik, font6))
                sütün1.HorizontalAlignment = Element.ALIGN_CENTER
                sütün1.VerticalAlignment = Element.ALIGN_MIDDLE
                sütün1.MinimumHeight = SutunyükseklikSabit
                sütün1.BorderWidth = 0.2F
                Tablo2.AddCell(sütün1)
                ' Example: two rows with tutar 150 and 249.5 leave GENELTOPLAM at 399.5, shown in
                ' the total row as 399.50 with the culture's separators.
                GENELTOPLAM += TOPLAM_tutar
                rs0.MoveNext()
            Loop
            Catch ex As Exception
                ' On any error inside the loop the recordset, document and stream are closed
                ' before the exception is rethrown, so the file handle is released; the partial
                ' PDF stays on disk.
                rs0.Close()
                rs0 = Nothing
                pdfDoc.Close()
                belgeAkışı.Close()
                Throw
            End Try
        End If
50:
        ' Reached on the normal path, including when there are no rows; rs0 is form-level, so it
        ' is closed and cleared here.
        rs0.Close()
        rs0 = Nothing

        '#####
        sütunicerik = "TOPLAM"
        ' Colspan 4 covers SR, code, name and unit; with the quantity sum, a blank price cell and
        ' the grand total, the row has exactly seven cells.
        sütün1 = New PdfPCell(New Phrase(sütunicerik, font4))
        sütün1.HorizontalAlignment = Element.ALIGN_CENTER
        sütün1.VerticalAlignment = Element.ALIGN_MIDDLE
        sütün1.MinimumHeight = SutunyükseklikSabit
        sütün1.BorderWidth = 0.2F
        sütün1.Colspan = 4
        Tablo2.AddCell(sütün1)

        satırsrs = satırsrs + 1
        ' The quantity sum uses plain ToString, so it prints without grouping or fixed decimals,
        ' unlike the amounts.
        sütunicerik = TOPLAM_miktar.ToString
        sütün1 = New PdfPCell(New Phrase(sütunicerik, font4))
        sütün1.HorizontalAlignment = Element.ALIGN_CENTER
        sütün1.VerticalAlignment = Element.ALIGN_MIDDLE
        sütün1.MinimumHeight = SutunyükseklikSabit
        sütün1.BorderWidth = 0.2F
        Tablo2.AddCell(sütün1)
        sütunicerik = ""
        sütün1 = New PdfPCell(New Phrase(sütunicerik, font4))
        sütün1.HorizontalAlignment = Element.ALIGN_CENTER
        sütün1.VerticalAlignment = Element.ALIGN_MIDDLE
        sütün1.MinimumHeight = SutunyükseklikSabit
        sütün1.BorderWidth = 0.2F
        Tablo2.AddCell(sütün1)
        sütunicerik = GENELTOPLAM.ToString("N")
        sütün1 = New PdfPCell(New Phrase(sütunicerik, font4))
        sütün1.HorizontalAlignment = Element.ALIGN_CENTER
        sütün1.VerticalAlignment = Element.ALIGN_MIDDLE
        sütün1.MinimumHeight = SutunyükseklikSabit
        sütün1.BorderWidth = 0.2F
        Tablo2.AddCell(sütün1)

        pdfDoc.Add(Tablo2)  'tabloyu belgeye ekle

        '###################################################################################
        Dim Tablo3 As New PdfPTable(1)
        Tablo3.HorizontalAlignment = Element.ALIGN_LEFT
        Tablo3.SpacingBefore = 5
        Tablo3.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
        Tablo3.LockedWidth = True
        sütunicerik = "       Muayene ve Teslim Alma Komisyonumuzca yukarıda yazılı -MAL ALIMI- sayım yaparak ve kontrol ederek eksiksiz olarak teslim almıştır."
        sütün1 = New PdfPCell(New Phrase(sütunicerik, font5))
        sütün1.HorizontalAlignment = Element.ALIGN_LEFT
        sütün1.VerticalAlignment = Element.ALIGN_MIDDLE
        sütün1.Border = 0
        sütün1.MinimumHeight = SutunyükseklikSabit
        Tablo3.AddCell(sütün1)
        ' The date comes from DTmuayeneKabul and goes on its own line under the text.
        sütunicerik = "Niteliklerine Uygundur" & vbNewLine & DTmuayeneKabul.Value.ToShortDateString
        sütün1 = New PdfPCell(New Phrase(sütunicerik, font3))
        sütün1.HorizontalAlignment = Element.ALIGN_CENTER
        sütün1.VerticalAlignment = Element.ALIGN_MIDDLE
        sütün1.Border = 0
        sütün1.MinimumHeight = SutunyükseklikSabit
        Tablo3.AddCell(sütün1)
        pdfDoc.Add(Tablo3)  'tabloyu belgeye ekle


        '######################################### 
        Dim başkanÜyeler(5) As String
        ' başkanÜyeler has six slots (0 to 5), but only 0 to 4 are filled; slot 5 stays Nothing
        ' and fails the <> "" tests, because VB compares Nothing as an empty string.
        Dim başkan As String = ""

        Dim ÇizelgedekiKomisyonAdı = CBoxİmzaMuayeneKabul.Text
        ' The committee name is quote-escaped the same way. If several rows share the name, the
        ' loop leaves the last row's values in place.
        Dim sqldizge = "select * from dtkomisyonlar where komisyonadi='" & Replace(ÇizelgedekiKomisyonAdı, "'", "''") & "'"
        rs2 = New ADODB.Recordset
        rs2.Open(sqldizge, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1)
        ' With no matching committee, başkan stays empty and no member slot is set, so the
        ' signature table becomes a single president column.
        If rs2.EOF And rs2.BOF = True Then
        Else
            rs2.MoveFirst()
            Do While rs2.EOF <> True
                başkan = rs2.Fields("başkan").Value & ""
                başkanÜyeler(0) = rs2.Fields("Üye1").Value & ""
                başkanÜyeler(1) = rs2.Fields("Üye2").Value & ""
                başkanÜyeler(2) = rs2.Fields("Üye3").Value & ""
                başkanÜyeler(3) = rs2.Fields("Üye4").Value & ""
                başkanÜyeler(4) = rs2.Fields("Üye5").Value & ""
                rs2.MoveNext()
            Loop
        End If
100:
        rs2.Close()
        rs2 = Nothing

        ' The count starts at 1 for the president. For example, with Üye1 and Üye3 filled it
        ' reaches 3, and the loop below adds exactly that many member cells after the president's,
        ' so the row is complete.
        Dim üyesayısı As Integer = 1
        For i = 0 To başkanÜyeler.Count - 1
            If başkanÜyeler(i) <> "" Then
                üyesayısı = üyesayısı + 1
            End If
        Next
        Dim Tablo4 As New PdfPTable(üyesayısı)
        Tablo4.HorizontalAlignment = Element.ALIGN_LEFT
        Tablo4.SpacingBefore = 7
        Tablo4.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
        Tablo4.LockedWidth = True
        ' This cell uses the DTpiyasaAraştırma date rather than the acceptance date, then the
        ' president's name and the committee name with " Başkanı".
        sütunicerik = DTpiyasaAraştırma.Value.ToShortDateString & vbNewLine & başkan & vbNewLine & ÇizelgedekiKomisyonAdı & " Başkanı"
        sütün1 = New PdfPCell(New Phrase(sütunicerik, font5))
        sütün1.HorizontalAlignment = Element.ALIGN_CENTER
        sütün1.VerticalAlignment = Element.ALIGN_MIDDLE
        sütün1.Border = 0
        sütün1.MinimumHeight = 44
        Tablo4.AddCell(sütün1)
        For i = 0 To başkanÜyeler.Count - 1
            If başkanÜyeler(i) <> "" Then
                sütunicerik = başkanÜyeler(i) & vbNewLine & "Üye"
                sütün1 = New PdfPCell(New Phrase(sütunicerik, font5))
                sütün1.HorizontalAlignment = Element.ALIGN_CENTER
                sütün1.VerticalAlignment = Element.ALIGN_MIDDLE
                sütün1.Border = 0
                sütün1.MinimumHeight = 44
                Tablo4.AddCell(sütün1)
            End If
        Next

        pdfDoc.Add(Tablo4)
        ' Closing the document finishes the PDF, and closing the stream releases the file so the
        ' stamping step can read it back.
        pdfDoc.Close()
        belgeAkışı.Close()

        ' When DemoBoolean is False the finished report is reread and stamped into
        ' itkdemorapor.pdf; otherwise the plain file is opened as is.
        If DemoBoolean = False Then
            Dim ılkpdf As PdfReader = Nothing
            Dim temppdf As PdfStamper = Nothing
            Dim image As Image = Nothing
            Dim canvas As PdfContentByte = Nothing
            Dim rectangle As Rectangle = Nothing
            Dim x As Single
            Dim y As Single
            Dim sayfaSayısı As Integer = 0
            Dim ResimDosyası As String = Application.StartupPath & "\itk.jpg"
            Dim damgalıPDF As String = Application.StartupPath & "\itkdemorapor.pdf"
            ılkpdf = New PdfReader(dosya)
            rectangle = ılkpdf.GetPageSizeWithRotation(1)
            ' FileMode.Create overwrites any earlier itkdemorapor.pdf; the stamper copies the
            ' reader's pages into that stream and writes them on Close.
            Dim damgaAkışı As New FileStream(damgalıPDF, FileMode.Create)
            temppdf = New PdfStamper(ılkpdf, damgaAkışı)
            Varmı = File.Exists(ResimDosyası)
            ' Without itk.jpg a message is shown, the unstamped report is deleted, and no document
            ' is opened.
            If Varmı = False Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
                IO.File.Delete(dosya)
                Exit Sub
            End If
            image = Image.GetInstance(ResimDosyası)
            ' Centering on A4 (595 × 842): a 200 × 100 image lands at x = 197.5, y = 371. A 1190 ×
            ' 842 image is first scaled, with its proportions kept, to 595 × 421, giving x = 0, y
            ' = 210.5.
            If image.Width > rectangle.Width OrElse image.Height > rectangle.Height Then
                image.ScaleToFit(rectangle.Width, rectangle.Height)
                x = (rectangle.Width - image.ScaledWidth) / 2
                y = (rectangle.Height - image.ScaledHeight) / 2
            Else
                x = (rectangle.Width - image.Width) / 2
                y = (rectangle.Height - image.Height) / 2
            End If
            image.SetAbsolutePosition(x, y)
            sayfaSayısı = ılkpdf.NumberOfPages
            For aa = 1 To sayfaSayısı
                ' GetUnderContent draws beneath the existing page content, so the report text
                ' stays on top of the image on every page.
                canvas = temppdf.GetUnderContent(aa)
                canvas.AddImage(image)
            Next
            temppdf.Close()
            damgaAkışı.Close()
            ılkpdf.Close()
            ' After stamping, only itkdemorapor.pdf is kept and opened.
            Varmı = File.Exists(dosya)
            If Varmı = True Then
                IO.File.Delete(dosya)
            End If
            BelgeAç(damgalıPDF)
        Else
            BelgeAç(dosya)
        End If
200:
    End Sub

    ''' <summary>
    ''' Shows Frm30ListeYazdir modally and passes its SözlesmeTürü to ListeYazdir only when the
    ''' dialog returns OK; any other result does nothing.
    ''' </summary>
    Private Sub BtnYazdir_Click(sender As Object, e As EventArgs) Handles BtnYazdir.Click
        Dim frmListe = New Frm30ListeYazdir
        Dim result As DialogResult = frmListe.ShowDialog()
        If (result = DialogResult.OK) Then
            ListeYazdir(frmListe.SözlesmeTürü)
        End If
    End Sub

    ''' <summary>
    ''' The output follows the same steps as the report: pick a file name, write it, then either
    ''' stamp it or open it directly.
    ''' </summary>
    Public Sub AddHeaderToPDF(ByVal KayıtDosyaAdi As String, ByVal xSözTürü As String)
        Dim Varmı As Boolean
        Dim i As Integer = 0
        Dim j As Integer = 0
        Dim yazı As String = String.Empty
        Dim reader As PdfReader = Nothing
        Dim numOfPages As Integer = 0
        Dim content As PdfContentByte = Nothing
        Dim importedPage As PdfImportedPage = Nothing
        Dim pageRotation As Integer = 0
        Dim maviFont As Font = FontFactory.GetFont(FontFactory.HELVETICA, 12, iTextSharp.text.Font.BOLD, BaseColor.BLUE)
        Dim Sayı As Integer = 0
        Dim DosyaYeri As String = "dogrudan_temin_ihaleler"
10:
        ' Same delete-or-renumber scheme as the report: dogrudan_temin_ihaleler0.pdf, then 1.pdf,
        ' and so on.
        Dim Dosya As String = Application.StartupPath & "\" & DosyaYeri & Sayı & ".pdf"
        Try
            Varmı = File.Exists(Dosya)
            If Varmı = True Then
                File.Delete(Dosya)
            End If
        Catch ex As Exception
            Sayı += 1
            GoTo 10
        End Try
        KurumBilgileriYükleme()

        ' The source PDF is opened before the output file is created, and its page count drives
        ' the copy loop.
        reader = New PdfReader(KayıtDosyaAdi)
        numOfPages = reader.NumberOfPages

        '******************************************************************
        pdfDoc = New iTextSharp.text.Document(iTextSharp.text.PageSize.A4.Rotate(), 20, 20, 20, 20)
        ' The document just created is A4 turned to landscape, 842 × 595 points. pdfDoc, pdfyazar,
        ' arial and font0 to font4 are form-level fields assigned here, not locals, so they stay
        ' set after this method returns.
        Dim belgeAkışı As New System.IO.FileStream(Dosya, FileMode.OpenOrCreate)
        pdfyazar = PdfWriter.GetInstance(pdfDoc, belgeAkışı)  'PDF Belgesinin hangi dosyaya yazdırılacağı bilgisi 
        arial = BaseFont.CreateFont("C:\windows\fonts\arial.ttf", "Identity-H", BaseFont.EMBEDDED)
        font0 = New Font(arial, 18, iTextSharp.text.Font.BOLD)
        font1 = New Font(arial, 8, iTextSharp.text.Font.BOLD)
        font2 = New Font(arial, 7, iTextSharp.text.Font.BOLD)
        font3 = New Font(arial, 7, iTextSharp.text.Font.NORMAL)
        font4 = New Font(arial, 6, iTextSharp.text.Font.NORMAL)

        With pdfDoc
            .AddCreationDate()
            .AddProducer()
            .Open()
        End With

        '*******************************************************************
        content = pdfyazar.DirectContent
        ' DirectContent draws at absolute page coordinates, ignoring the 20-point margins.
        For i = 1 To numOfPages
            ' PDF_üst_baslik runs before each page is placed and receives the total page count,
            ' not the current index.
            PDF_üst_baslik(numOfPages, xSözTürü)
            If numOfPages >= i Then
                importedPage = pdfyazar.GetImportedPage(reader, i)
                pageRotation = reader.GetPageRotation(i)
                ' For rotation 90 the matrix maps (x, y) to (y, H − x), where H is the rotated
                ' page height. A 595 × 842 portrait page gives H = 595: corner (0,0) goes to
                ' (0,595) and (595,842) to (842,0), filling the landscape page.
                If pageRotation = 90 Then
                    content.AddTemplate(importedPage, 0, -1, 1, 0, 0, reader.GetPageSizeWithRotation(i).Height)
                ElseIf pageRotation = 270 Then
                    ' For rotation 270 it maps (x, y) to (W + 60 − y, x − 30), with W the rotated
                    ' width. With W = 842, (0,0) lands at (902,−30) and (595,842) at (60,565), so
                    ' the page sits 60 points right of and 30 points below an exact fit.
                    content.AddTemplate(importedPage, 0, 1, -1, 0, reader.GetPageSizeWithRotation(i).Width + 60, -30)
                Else
                    ' Unrotated pages are drawn at the origin without transformation.
                    content.AddTemplate(importedPage, 0, 0)
                End If
            End If
            ' Ends the current page, so each source page gets its own output page.
            pdfDoc.NewPage()    'Bir sonraki sayfaya geçmeyi sağlayan kod
        Next i

        reader.Close()
        pdfDoc.Close()
        belgeAkışı.Close()
        '*******************************************************************
        If DemoBoolean = False Then
            Dim ılkpdf As PdfReader = Nothing
            Dim temppdf As PdfStamper = Nothing
            Dim image As Image = Nothing
            Dim canvas As PdfContentByte = Nothing
            Dim rectangle As Rectangle = Nothing
            Dim x As Single
            Dim y As Single
            Dim sayfaSayısı As Integer = 0
            Dim ResimDosyası As String = Application.StartupPath & "\itk.jpg"
            Dim damgalıPDF As String = Application.StartupPath & "\itkdemorapor.pdf"
            ' The stamping reads the landscape output, so the centering uses 842 × 595. For
            ' example, a 200 × 100 image lands at x = 321, y = 247.5.
            ılkpdf = New PdfReader(Dosya)
            rectangle = ılkpdf.GetPageSizeWithRotation(1)
            Dim damgaAkışı As New FileStream(damgalıPDF, FileMode.Create)
            temppdf = New PdfStamper(ılkpdf, damgaAkışı)
            Varmı = File.Exists(ResimDosyası)
            If Varmı = False Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
                ' The unstamped output is deleted only after checking that it exists, and then no
                ' document is opened.
                Varmı = File.Exists(Dosya)
                If Varmı = True Then
                    IO.File.Delete(Dosya)
                End If
                Exit Sub
            End If
            image = Image.GetInstance(ResimDosyası)
            If image.Width > rectangle.Width OrElse image.Height > rectangle.Height Then
                image.ScaleToFit(rectangle.Width, rectangle.Height)
                x = (rectangle.Width - image.ScaledWidth) / 2
                y = (rectangle.Height - image.ScaledHeight) / 2
            Else
                x = (rectangle.Width - image.Width) / 2
                y = (rectangle.Height - image.Height) / 2
            End If
            image.SetAbsolutePosition(x, y)
            sayfaSayısı = ılkpdf.NumberOfPages
            For aa = 1 To sayfaSayısı
                canvas = temppdf.GetUnderContent(aa)
                canvas.AddImage(image)
            Next
            temppdf.Close()
            damgaAkışı.Close()
            reader.Close()
            ' After stamping, only itkdemorapor.pdf remains and is opened.
            If File.Exists(Dosya) = True Then
                IO.File.Delete(Dosya)
            End If
            BelgeAç(damgalıPDF)
        Else
            BelgeAç(Dosya)
        End If
        '*******************************************************************
100:
    End Sub

End Class
