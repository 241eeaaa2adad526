' Computes how much of each tendered item has been bought and prints the stock grid as a PDF
' report with a tender header on every page. StokTopla reads invoice lines from the database and
' fills the grid's purchase, remaining, percentage and status columns. YazdirStok writes the grid
' rows into a numbered temporary PDF. It then calls AddHeaderToPDFStok, which copies each page
' into a second PDF and calls PDF_üst_baslikStok before each page to add the tender details,
' column headings and page number. The form-level pdfDoc, pdfyazar, Yazi, GridStok and İhl* values
' are shared between these methods, so the writer must be set up before any header is drawn.
Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Partial Public Class Frm16FaturaGirisi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' For every grid row, sums the purchased amounts of matching invoice lines and compares that
    ''' sum with the tendered quantity in column 4. It writes the sum into column 5, the remainder
    ''' into column 6, the percentage bought into column 7 and a status text into column 8.
    ''' </summary>
    Public Sub StokTopla()

        Dim i As Integer
        Dim MalKodu As String
        Dim AlımMiktarı As Double
        Dim Miktar As Double
        Dim Stok As Double
        Dim Limit As Double
        Dim Oran As Double
        Dim sorgu As String

        With GridStok
            For i = 0 To .Rows.Count - 1
                ' Appending an empty string turns a Nothing cell into "", so the query is still
                ' well formed for a blank item code.
                MalKodu = .Rows(i).Cells(1).Value & ""
                Miktar = 0
                AlımMiktarı = 0
                Stok = 0
                Limit = 0
                Oran = 0

                ' Single quotes are doubled so that codes or record numbers containing an
                ' apostrophe do not end the SQL literal early.
                sorgu = "Select * from faturalar where kayitno='" & Replace(İhlKayıtNo, "'", "''") & "' and malkodu='" & Replace(MalKodu, "'", "''") & "'"

                rs0 = New ADODB.Recordset
                rs0.Open(sorgu, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                ' A recordset with no rows has both EOF and BOF set; the jump skips the summing
                ' but still reaches the close, so AlımMiktarı stays 0.
                If rs0.EOF And rs0.BOF Then GoTo devam
                rs0.MoveFirst()

                While rs0.EOF = False

                    ' Each invoice line with this tender record number and item code adds its
                    ' alımmiktarı to the running total.
                    AlımMiktarı += Sayı(rs0.Fields("alımmiktarı").Value)
                    rs0.MoveNext()

                End While
devam:
                rs0.Close()
                rs0 = Nothing

                Miktar = .Rows(i).Cells(4).Value & ""
                ' A zero quantity skips the row entirely, so the percentage division below never
                ' divides by zero and columns 5 to 8 keep whatever they held before.
                If Miktar = 0 Then GoTo siradaki

                ' Limit is 20 percent of the quantity. For example, Miktar 100 and AlımMiktarı 85
                ' give Limit 20, Stok 15 and Oran 85.
                Limit = Miktar * 20 / 100
                Stok = Miktar - AlımMiktarı
                Oran = (AlımMiktarı / Miktar) * 100

                .Rows(i).Cells(5).Value = AlımMiktarı
                .Rows(i).Cells(6).Value = Stok
                .Rows(i).Cells(7).Value = Oran

                ' The checks run in order and the first match wins. With Miktar 100, a total of
                ' 100 gives "ALIM BİTMİŞTİR", 125 exceeds 120 and gives "İHALE LİMİTİNİ AŞTINIZ",
                ' 110 gives "LİMİT AŞIMI", and 85 leaves 15, below the limit of 20, so it gives
                ' "STOK AZALDI". With 50 bought, no branch matches and column 8 is not written.
                If Stok = 0 Then
                    .Rows(i).Cells(8).Value = "ALIM BİTMİŞTİR"
                ElseIf (Miktar + Limit) < AlımMiktarı Then
                    .Rows(i).Cells(8).Value = "İHALE LİMİTİNİ AŞTINIZ"
                ElseIf Miktar < AlımMiktarı Then
                    .Rows(i).Cells(8).Value = "LİMİT AŞIMI"
                ElseIf Stok < Limit Then
                    .Rows(i).Cells(8).Value = "STOK AZALDI"
                End If
siradaki:
            Next
        End With

    End Sub


    ''' <summary>
    ''' Takes the PDF written by YazdirStok and rebuilds it page by page into a new A4 document,
    ''' placing PDF_üst_baslikStok's header on each page. It then either stamps an image under every
    ''' page into itkdemorapor.pdf or opens the headed file directly, depending on DemoBoolean.
    ''' </summary>
    Public Sub AddHeaderToPDFStok(ByVal KayıtDosyaAdi As String)

        Dim dosyavarmi As Boolean = False
        Dim sayfa_no As Integer = 0
        Dim sayfa_sayisi As Integer = 0
        Dim str As String = String.Empty

        Dim reader As PdfReader = Nothing
        Dim totalPages As Integer = 0
        Dim content As PdfContentByte = Nothing
        Dim page As PdfImportedPage = Nothing
        Dim pageRotation As Integer = 0

        Dim MyFont As Font = FontFactory.GetFont("Helvetica", 12, iTextSharp.text.Font.BOLD, BaseColor.BLUE)

        Dim i As Integer = 0
        Dim DosyaAdi As String
        Dim PDF_ADI As String = "İhale_stok"

' Any exception while replacing an existing file
' moves on to the next numbered name. After this block the chosen name does not exist as a file.
hata:
10:     DosyaAdi = Application.StartupPath & "\" & PDF_ADI & i & ".pdf"
        Try
            dosyavarmi = File.Exists(DosyaAdi)
            If dosyavarmi = True Then
                File.Delete(DosyaAdi)
            End If
        Catch ex As Exception
            i = i + 1
            GoTo hata
        End Try

        KurumBilgileriYükleme()

        reader = New PdfReader(KayıtDosyaAdi)
        totalPages = reader.NumberOfPages

        ' pdfDoc and pdfyazar are form-level because PDF_üst_baslikStok reads their page size,
        ' margins and current page number. They must therefore be assigned before the page loop
        ' calls it.
        pdfDoc = New Document(PageSize.A4, 20, 20, 20, 20)

        Dim belgeAkışı As New FileStream(DosyaAdi, FileMode.OpenOrCreate)
        pdfyazar = PdfWriter.GetInstance(pdfDoc, belgeAkışı)

        arial = BaseFont.CreateFont("C:\windows\fonts\arial.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)

        ' These assign the form-level font fields. PDF_üst_baslikStok declares local fonts with
        ' the same names, so the header does not use these.
        font0 = New Font(arial, 18, 1)                  'ana başlık
        font1 = New Font(arial, 8, 1)                   'tablo kurum bilgileri
        font2 = New Font(arial, 7, 1)                   'tablo başlıkları
        font3 = New Font(arial, 7, 0)                   'tablo hücre yazım
        font4 = New Font(arial, 6, 0)                   'alt

        With pdfDoc
            .AddCreationDate()
            .AddProducer()
            .Open()
        End With

        content = pdfyazar.DirectContent
        ' For each source page, the header tables are first added through pdfDoc into the top of
        ' the current page. The imported page is then drawn as a template from the page origin,
        ' and NewPage moves on to the next page. The source pages were laid out with a 105-point
        ' top margin, which leaves room above their rows for this header.
        For sayfa_no = 1 To totalPages
            PDF_üst_baslikStok(totalPages)
            If (totalPages >= sayfa_no) Then
                Dim sayfa As Integer = sayfa_no
                page = pdfyazar.GetImportedPage(reader, sayfa)
                pageRotation = reader.GetPageRotation(sayfa)
                ' A 90-degree page is drawn with the matrix (0, -1, 1, 0) and shifted up by its
                ' rotated height. A 270-degree page uses the opposite matrix with fixed offsets of
                ' 60 and -30 points. Unrotated pages are drawn as they are.
                If (pageRotation = 90) Then
                    content.AddTemplate(page, 0, -1.0F, 1.0F, 0, 0, reader.GetPageSizeWithRotation(sayfa).Height)
                ElseIf (pageRotation = 270) Then
                    content.AddTemplate(page, 0, 1.0F, -1.0F, 0, reader.GetPageSizeWithRotation(sayfa).Width + 60, -30)
                Else
                    content.AddTemplate(page, 0, 0)
                End If
            End If
            pdfDoc.NewPage()
        Next

        ' The document and its stream are closed here so that the finished file can be reopened
        ' for stamping below.
        reader.Close()
        pdfDoc.Close()
        belgeAkışı.Close()

        If DemoBoolean = False Then

            Dim stampReader As PdfReader = Nothing
            Dim stamper As PdfStamper = Nothing
            Dim watermarkImage As Image = Nothing
            Dim waterContent As PdfContentByte = Nothing
            Dim pageRect As Rectangle = Nothing
            Dim xPosition As Single
            Dim yPosition As Single
            Dim pageNumbers As Integer = 0

            Dim ImagePath As String = Application.StartupPath & "\itk.jpg"
            Dim PdfPath As String = Application.StartupPath & "\itkdemorapor.pdf"
            stampReader = New PdfReader(DosyaAdi)
            ' The size of the first page alone is used to centre the image on every page.
            pageRect = stampReader.GetPageSizeWithRotation(1)
            Dim damgaAkışı As New FileStream(PdfPath, FileMode.Create)
            stamper = New PdfStamper(stampReader, damgaAkışı)
            dosyavarmi = File.Exists(ImagePath)
            ' Without the image file, a message is shown, the headed file is deleted and the
            ' method returns without opening any document.
            If dosyavarmi = False Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", vbCritical, "UYARI")
                dosyavarmi = File.Exists(DosyaAdi)
                If dosyavarmi Then File.Delete(DosyaAdi)
                Exit Sub
            End If

            watermarkImage = Image.GetInstance(ImagePath)
            ' ScaleToFit keeps the aspect ratio. For example, an 800×1000 image on a 595×842 page
            ' becomes 595×743.75, so x is 0 and y is (842−743.75)/2 = 49.125.
            If watermarkImage.Width > pageRect.Width OrElse watermarkImage.Height > pageRect.Height Then
                watermarkImage.ScaleToFit(pageRect.Width, pageRect.Height)
                xPosition = (pageRect.Width - watermarkImage.ScaledWidth) / 2
                yPosition = (pageRect.Height - watermarkImage.ScaledHeight) / 2
            Else
                xPosition = (pageRect.Width - watermarkImage.Width) / 2
                yPosition = (pageRect.Height - watermarkImage.Height) / 2
            End If
            watermarkImage.SetAbsolutePosition(xPosition, yPosition)
            pageNumbers = stampReader.NumberOfPages
            For pageNo As Integer = 1 To pageNumbers
                ' GetUnderContent draws beneath the existing page content, so the report text
                ' stays on top of the image.
                waterContent = stamper.GetUnderContent(pageNo)
                waterContent.AddImage(watermarkImage)
            Next
            stamper.Close()
            damgaAkışı.Close()

            reader.Close()

            ' Only the stamped copy is kept and passed to BelgeAç; the intermediate headed file is
            ' removed.
            dosyavarmi = File.Exists(DosyaAdi)
            If dosyavarmi = True Then File.Delete(DosyaAdi)

            BelgeAç(PdfPath)

        Else

            ' Without stamping, the headed file itself is passed to BelgeAç and is not deleted.
            BelgeAç(DosyaAdi)

        End If

100:
    End Sub

    ''' <summary>
    ''' Adds to pdfDoc a four-column information table, then a row of grid column headings, then a
    ''' "Sayfa n / total" text near the bottom right corner. xSayfaSayısı supplies the total page
    ''' count.
    ''' </summary>
    Private Sub PDF_üst_baslikStok(ByVal xSayfaSayısı As Integer)

        Dim arial As BaseFont = iTextSharp.text.pdf.BaseFont.CreateFont("C:\windows\fonts\tahoma.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)

        Dim font0 As Font = New Font(arial, 14, 1)   'ana başlık font
        Dim font1 As Font = New Font(arial, 8, 1)    'tablo kurum bilgileri
        Dim font1C As Font = New Font(arial, 8, 0)   'tablo kurum bilgileri
        Dim font2 As Font = New Font(arial, 7, 1)    'tablo başlıkları
        Dim BG As BaseColor = New BaseColor(Color.LightBlue)

        Dim Tmsra As Integer = 25                    'tablo bölümü
        Dim Tsayfa As Integer = 1
        Dim j As Integer

        ' The relative widths 3:9:3:3 on an A4 page with 20-point margins (555 points usable) give
        ' columns of 92.5, 277.5, 92.5 and 92.5 points.
        Dim MyTable = New PdfPTable(4)
        MyTable.SpacingAfter = 1
        MyTable.TotalWidth = (pdfDoc.PageSize.Width - (pdfDoc.LeftMargin + pdfDoc.RightMargin))
        MyTable.SpacingBefore = 1
        MyTable.LockedWidth = True

        Dim GenislikYuzdeleri As Single() = New Single(3) {3, 9, 3, 3}
        MyTable.SetWidths(GenislikYuzdeleri)

        ' Yazi is a form-level field reused for every cell's text in this class.
        Yazi = "İ H A L E   S T O K   D U R U M U"

        Dim pdfCell As PdfPCell = New PdfPCell(New Phrase(Yazi, font0))
        pdfCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        pdfCell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        pdfCell.BorderWidth = 0
        ' The title spans all four columns. The label and value cells that follow alternate, so
        ' six label/value pairs fill three rows of two pairs each.
        pdfCell.Colspan = 4
        MyTable.AddCell(pdfCell)

        Yazi = "İHALE KAYIT NO:"
        pdfCell = New PdfPCell(New Phrase(Yazi, font1C))
        pdfCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        pdfCell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        pdfCell.BorderWidth = 0
        MyTable.AddCell(pdfCell)

        Yazi = İhlKayıtNo
        pdfCell = New PdfPCell(New Phrase(Yazi, font1))
        pdfCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        pdfCell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        pdfCell.BorderWidth = 0
        MyTable.AddCell(pdfCell)

        Yazi = "İHALE TUTARI:"
        pdfCell = New PdfPCell(New Phrase(Yazi, font1C))
        pdfCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        pdfCell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        pdfCell.BorderWidth = 0
        MyTable.AddCell(pdfCell)

        Yazi = İhlTutarı
        pdfCell = New PdfPCell(New Phrase(Yazi, font1))
        pdfCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        pdfCell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        pdfCell.BorderWidth = 0
        MyTable.AddCell(pdfCell)

        Yazi = "İHALE ADI:"
        pdfCell = New PdfPCell(New Phrase(Yazi, font1C))
        pdfCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        pdfCell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        pdfCell.BorderWidth = 0
        MyTable.AddCell(pdfCell)

        Yazi = İhlAdi
        pdfCell = New PdfPCell(New Phrase(Yazi, font1))
        pdfCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        pdfCell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        pdfCell.BorderWidth = 0
        MyTable.AddCell(pdfCell)

        Yazi = "BAŞLANGIÇ TARİHİ:"
        pdfCell = New PdfPCell(New Phrase(Yazi, font1C))
        pdfCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        pdfCell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        pdfCell.BorderWidth = 0
        MyTable.AddCell(pdfCell)

        Yazi = İhlBaşTarih
        pdfCell = New PdfPCell(New Phrase(Yazi, font1))
        pdfCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        pdfCell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        pdfCell.BorderWidth = 0
        MyTable.AddCell(pdfCell)

        Yazi = "İHALEYİ ALAN FİRMA:"
        pdfCell = New PdfPCell(New Phrase(Yazi, font1C))
        pdfCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        pdfCell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        pdfCell.BorderWidth = 0
        MyTable.AddCell(pdfCell)

        Yazi = İhlFirma
        pdfCell = New PdfPCell(New Phrase(Yazi, font1))
        pdfCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        pdfCell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        pdfCell.BorderWidth = 0
        MyTable.AddCell(pdfCell)

        Yazi = "BİTİŞ TARİHİ:"
        pdfCell = New PdfPCell(New Phrase(Yazi, font1C))
        pdfCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        pdfCell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        pdfCell.BorderWidth = 0
        MyTable.AddCell(pdfCell)

        Yazi = İhlBitTarih
        pdfCell = New PdfPCell(New Phrase(Yazi, font1))
        pdfCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        pdfCell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        pdfCell.BorderWidth = 0
        MyTable.AddCell(pdfCell)

        pdfDoc.Add(MyTable)

        Dim cc As Integer = GridStok.ColumnCount

        Dim MyTable3 = New PdfPTable(cc)
        MyTable3.TotalWidth = (pdfDoc.PageSize.Width - (pdfDoc.LeftMargin + pdfDoc.RightMargin))
        MyTable3.LockedWidth = True
        MyTable3.SpacingBefore = 3

        ' The same width scheme as in YazdirStok keeps these headings aligned with the data
        ' columns. For 9 columns the weights are 1, 2, 6, 3, 3, 3, 3, 2, 4. Because the first
        ' three indexes are tested first, a grid with three or fewer columns never reaches the
        ' last-column rules.
        Dim GenislikYuzdeleri1(cc - 1) As Integer

        For j = 0 To cc - 1
            If j = 0 Then
                GenislikYuzdeleri1(j) = 1
            ElseIf j = 1 Then
                GenislikYuzdeleri1(j) = 2
            ElseIf j = 2 Then
                GenislikYuzdeleri1(j) = 6
            ElseIf j = cc - 1 Then
                GenislikYuzdeleri1(j) = 4
            ElseIf j = cc - 2 Then
                GenislikYuzdeleri1(j) = 2
            Else
                GenislikYuzdeleri1(j) = 3
            End If
        Next

        MyTable3.SetWidths(GenislikYuzdeleri1)

        With GridStok
            For j = 0 To .ColumnCount - 1
                ' Headings come from the grid's column headers, so adding or removing grid columns
                ' changes both this row and the column count.
                Yazi = .Columns(j).HeaderText
                pdfCell = New PdfPCell(New Phrase(Yazi, font2))
                pdfCell.VerticalAlignment = Element.ALIGN_MIDDLE
                pdfCell.HorizontalAlignment = Element.ALIGN_CENTER
                pdfCell.MinimumHeight = 25
                pdfCell.BorderWidth = 0.3
                pdfCell.BackgroundColor = BG
                MyTable3.AddCell(pdfCell)
            Next
        End With
        pdfDoc.Add(MyTable3)

        ' pdfyazar.PageNumber is the page currently being written, so page 2 of 5 shows "Sayfa 2 /
        ' 5".
        Dim pageText As String = "Sayfa " & pdfyazar.PageNumber & " / " & xSayfaSayısı
        Dim textLength As Single = arial.GetWidthPoint(pageText, 8)
        Dim textBase As BaseFont = iTextSharp.text.pdf.BaseFont.CreateFont(BaseFont.HELVETICA, BaseFont.CP1252, BaseFont.NOT_EMBEDDED)

        cb = pdfyazar.DirectContent

        Dim nTemplate As PdfTemplate = cb.CreateTemplate(100.0F, 100.0F)
        Dim nTemplate2 As PdfTemplate = cb.CreateTemplate(10, 10)

        ' The page text starts 60 points left of the right edge and 10 points above the bottom,
        ' drawn directly on the page outside the table flow.
        Dim xPosition As Single = pdfDoc.PageSize.GetRight(60)
        Dim yPosition As Single = pdfDoc.PageSize.GetBottom(10)

        cb.BeginText()
        cb.SetFontAndSize(textBase, 8)
        cb.SetTextMatrix(xPosition, yPosition)
        cb.ShowText(pageText)
        cb.EndText()

        textLength = textBase.GetWidthPoint(pageText, 8)
        ' An empty 10×10 template is placed immediately after the drawn text, using the text's
        ' width in the Helvetica font.
        cb.AddTemplate(nTemplate2, xPosition + textLength, yPosition)

    End Sub

    ''' <summary>
    ''' Writes every grid row into a temporary numbered PDF with no header, then hands that file to
    ''' AddHeaderToPDFStok and deletes it afterwards.
    ''' </summary>
    Public Sub YazdirStok()

        Me.Cursor = Cursors.WaitCursor

        Dim dosyavarmi As Boolean
        Dim sayacdosya As Integer = 0
        Dim DosyaAdi As String
        Dim PDF_ADI As String = "stok"

' As in AddHeaderToPDFStok, a name that cannot be deleted is skipped by increasing the number, so
' a file that is still open elsewhere does not stop the export.
hata:
10:     DosyaAdi = Application.StartupPath & "\" & PDF_ADI & sayacdosya & ".pdf"
        Try
            dosyavarmi = File.Exists(DosyaAdi)
            If dosyavarmi = True Then
                File.Delete(DosyaAdi)
            End If
        Catch ex As Exception
            sayacdosya = sayacdosya + 1
            GoTo hata
        End Try

        Dim ArtıSayfa As Integer = 6
        ' The 105-point top margin leaves blank space at the top of each page, where
        ' AddHeaderToPDFStok later draws the header.
        Dim doc As New Document(PageSize.A4, 20.0F, 20.0F, 105.0F, 20.0F)
        Dim belgeAkışı As New FileStream(DosyaAdi.ToString(), FileMode.Create)
        Dim writer As PdfWriter = PdfWriter.GetInstance(doc, belgeAkışı)
        Dim arial As BaseFont = iTextSharp.text.pdf.BaseFont.CreateFont("C:\windows\fonts\tahoma.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)

        Dim font0 As Font = New Font(arial, 14, 1)   'ana başlık font
        Dim font1 As Font = New Font(arial, 9, 1)    'tablo kurum bilgileri
        Dim font12 As Font = New Font(arial, 8, 1)    'tablo kurum bilgileri
        Dim font2 As Font = New Font(arial, 7, 1)    'tablo başlıkları
        Dim font3 As Font = New Font(arial, 8, 0)    'tablo hücre yazım
        Dim font31 As Font = New Font(arial, 7, 0)   'tablo hücre yazım
        Dim font4 As Font = New Font(arial, 7, 2)   'alt yazım font
        Dim font6 As Font = New Font(arial, 6, 0)
        Dim BG As BaseColor = New BaseColor(Color.LightBlue)

        Dim i As Integer

        If doc.IsOpen = False Then doc.Open()

        Dim ch As Integer = 1
        Dim cc As Integer = GridStok.ColumnCount

        Dim MyTable3 = New PdfPTable(cc)
        MyTable3.TotalWidth = (doc.PageSize.Width - (doc.LeftMargin + doc.RightMargin))
        MyTable3.LockedWidth = True
        MyTable3.SpacingBefore = 3
        Dim GenislikYuzdeleri1(cc - 1) As Integer

        For i = 0 To cc - 1
            If i = 0 Then
                GenislikYuzdeleri1(i) = 1
            ElseIf i = 1 Then
                GenislikYuzdeleri1(i) = 2
            ElseIf i = 2 Then
                GenislikYuzdeleri1(i) = 6
            ElseIf i = cc - 1 Then
                GenislikYuzdeleri1(i) = 4
            ElseIf i = cc - 2 Then
                GenislikYuzdeleri1(i) = 2
            Else
                GenislikYuzdeleri1(i) = 3
            End If
        Next
        MyTable3.SetWidths(GenislikYuzdeleri1)

        ' This initial cell is never added; every grid cell below replaces it.
        Dim pdfCell As PdfPCell = New PdfPCell(New Phrase(Yazi, font0))

        With GridStok
            For Tsatır = 0 To .Rows.Count - 1
                For Tsutun = 0 To .ColumnCount - 1
                    ' Columns from index 4 up to the second-to-last are numeric and are formatted
                    ' with two decimals, right-aligned. Empty cells are passed through
                    ' unformatted. The first four columns and the last (status) column are centred
                    ' text, except that column 2 is left-aligned.
                    If Tsutun > 3 And Tsutun < .ColumnCount - 1 Then
                        If (.Rows(Tsatır).Cells(Tsutun).Value & "") <> "" Then
                            Yazi = FormatNumber(.Rows(Tsatır).Cells(Tsutun).Value, 2)
                        Else
                            Yazi = .Rows(Tsatır).Cells(Tsutun).Value
                        End If
                        pdfCell = New PdfPCell(New Phrase(Yazi, font31))
                        pdfCell.HorizontalAlignment = PdfPCell.ALIGN_RIGHT
                    Else
                        Yazi = .Rows(Tsatır).Cells(Tsutun).Value
                        pdfCell = New PdfPCell(New Phrase(Yazi, font31))
                        pdfCell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
                        If Tsutun = 2 Then : pdfCell.HorizontalAlignment = PdfPCell.ALIGN_LEFT : End If
                    End If
                    pdfCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                    pdfCell.MinimumHeight = 20
                    pdfCell.BorderWidth = 0.3
                    MyTable3.AddCell(pdfCell)
                Next
            Next
        End With
        ' No heading row is added here, because PDF_üst_baslikStok adds headings on every page of
        ' the final file.
        doc.Add(MyTable3)

        ' The document and stream must be closed before AddHeaderToPDFStok opens the same file
        ' with a PdfReader.
        doc.Close()
        belgeAkışı.Close()

        AddHeaderToPDFStok(DosyaAdi)

        ' The temporary file is deleted once the headed or stamped copy exists, because
        ' AddHeaderToPDFStok has already closed its reader on it.
        If File.Exists(DosyaAdi) Then File.Delete(DosyaAdi)

        Me.Cursor = Cursors.Default

    End Sub


End Class
