' Handles the invoice entry form's new, delete, print and tender-selection actions, and builds a
' PDF of invoice details. Selecting a tender row stores its record number, name, firm and amount
' in shared form fields, which the reload routines and the PDF header read later. DahaÖnceAlınan
' adds the quantities from earlier invoice lines for the same tender and material into grid column
' 5. BtnYeni runs it for every row before TabloHesapla. Printing reads an existing PDF and redraws
' each of its pages under a header built from the form fields and the grid's column titles, then
' opens the result, or first stamps a watermark image under every page. The query and the delete
' both reuse the form-level recordset rs1 and the connection conn.
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Imports System.IO

Partial Public Class Frm16FaturaGirisi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sums the quantities of earlier invoices into column 5 of one GridMalzemeler row. The
    ''' existing value is added to, not replaced, so running it twice on the same row counts the
    ''' purchases twice.
    ''' </summary>
    Public Sub DahaÖnceAlınan(ByVal xRowİnd As Int32, ByVal xİhlKayıtNo As String, ByVal xFaturaTarihi As String, ByVal xFaturaNo As String)
        Dim xMalKodu As String
        Dim SatırNo1 As Double
        Dim sql As String

        ' The date is only tested for emptiness here. The query below does not filter on it.
        If xFaturaTarihi = "" Then Exit Sub

        ' An empty number adds nothing.
        If xFaturaNo = "" Then Exit Sub

        With GridMalzemeler
            ' Column 1 holds the material code used as the malkodu filter.
            xMalKodu = .Rows(xRowİnd).Cells(1).Value.ToString
            'daha önceki alımları hesapla
            sql = "select * from faturalar where kayitno='" & Replace(xİhlKayıtNo, "'", "''") & "' and malkodu='" & Replace(xMalKodu, "'", "''") & "'"
            ' Apostrophes in both values are doubled in the query text so they stay inside the SQL
            ' literals. The query returns every invoice line of this tender for this material,
            ' across all dates and numbers.
            rs1 = New ADODB.Recordset
            rs1.Open(sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' When EOF and BOF are both true, the result set is empty and column 5 keeps its
            ' current value.
            If rs1.EOF And rs1.BOF Then
            Else
                rs1.MoveFirst()
                Do While Not rs1.EOF
                    ' Drops the first three characters of faturano and converts the rest to a
                    ' number, so that remainder must be numeric. For example, "ABC123" gives
                    ' Mid(…, 4, 3) = "123", which becomes 123.
                    SatırNo1 = Mid(rs1.Fields("faturano").Value & "", 4, rs1.Fields("faturano").Value.Length - 3)
                    ' Only invoices numbered strictly below xFaturaNo count, so the current
                    ' invoice is excluded. The string is converted to a number for the comparison,
                    ' so it must be numeric. A DBNull quantity adds nothing.
                    If SatırNo1 < xFaturaNo Then .Rows(xRowİnd).Cells(5).Value = CDbl(.Rows(xRowİnd).Cells(5).Value) + Sayı(rs1.Fields("alımmiktarı").Value)
                    rs1.MoveNext()
                Loop
            End If
            rs1.Close()
            rs1 = Nothing
        End With

    End Sub

    ''' <summary>
    ''' A new invoice comes after every saved one, so DahaÖnceAlınan counts them all (a number
    ''' above any other) into freshly loaded quantities.
    ''' </summary>
    Private Sub BtnYeni_Click(sender As Object, e As EventArgs) Handles BtnYeni.Click
        ' Resets the entry fields to today's date and a blank number, then rebuilds the material
        ' rows for the current tender.
        DTfaturaTarihi.Value = Now.Date
        DTFaturaNo.Text = ""

        ' The grid must be reloaded before the loop, because the loop reads GridMalzemeler's rows
        ' and column 5 accumulates onto whatever values the reload leaves.
        İhaleMalzemeleri(İhlKayıtNo)

        FaturaTarihi = DTfaturaTarihi.Value
        FaturaNo = ""
        With GridMalzemeler
            For i = 0 To .Rows.Count - 1
                ' Positive infinity is passed instead of the just-cleared FaturaNo. Its string
                ' form is not empty, so the early exit on an empty number is not taken.
                DahaÖnceAlınan(i, İhlKayıtNo, FaturaTarihi, Double.PositiveInfinity)
                ' Runs after the accumulation, so the row's calculation sees the updated column 5.
                TabloHesapla(i)
            Next
        End With
    End Sub

    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Close()
    End Sub

    Private Sub Frm16FaturaGirisi_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' For a form 1000 pixels wide and 600 high, GBox0 becomes 300 wide and GBox1 becomes 300
        ' high.
        GBox0.Width = Me.Width * 3 / 10
        GBox1.Height = Me.Height / 2
    End Sub

    Private Sub Gridİhaleler_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Gridİhaleler.CellContentClick

    End Sub

    Private Sub Gridİhaleler_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles Gridİhaleler.CellClick
        With Gridİhaleler
            ' No row is selected, for example before the grid has data, so nothing is loaded.
            If .CurrentCell Is Nothing Then Exit Sub
            Me.Cursor = Cursors.WaitCursor
            ' İhlKayıtNo is set first because every later call in this handler takes it as its
            ' key. İhlFirma and İhlTutarı are also printed in the PDF header.
            İhlKayıtNo = .Rows(.CurrentCell.RowIndex).Cells(1).Value
            İhlAdi = .Rows(.CurrentCell.RowIndex).Cells(2).Value
            İhlFirma = .Rows(.CurrentCell.RowIndex).Cells(3).Value
            ' The "N" format gives a number with group separators and the culture's default
            ' decimals.
            İhlTutarı = Format(İhaleTutarıAl(İhlKayıtNo), "N")
            İhaleTarihAl(İhlKayıtNo)
            TxtMalzemeAdi.Text = ""
            ' Invoices, then materials, then the selection are reloaded in the same order BtnSil
            ' uses after a delete.
            FaturaYükle(İhlKayıtNo)
            İhaleMalzemeleri(İhlKayıtNo)
            FaturaSeç()
            Me.Cursor = Cursors.Default
        End With
    End Sub

    Private Sub BtnSil_Click(sender As Object, e As EventArgs) Handles BtnSil.Click
        Dim yant As MsgBoxResult

        ' The delete only runs after the user answers Yes.
        yant = MsgBox("Seçili Fatura Silinecek. Emin misiniz?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "UYARI")
        If yant = MsgBoxResult.Yes Then
            ' The short-date string depends on the current culture and must equal the stored
            ' faturatarihi text exactly, or no row is deleted.
            FaturaTarihi = DTfaturaTarihi.Value.ToShortDateString
            FaturaNo = DTFaturaNo.Text
            FaturaSil(İhlKayıtNo, FaturaTarihi, FaturaNo)
            FaturaYükle(İhlKayıtNo)
            İhaleMalzemeleri(İhlKayıtNo)
            FaturaSeç()
        End If
    End Sub
    ''' <summary>
    ''' Deletes every invoice line whose tender record, date and number all match exactly as
    ''' strings, so all material lines of that invoice go at once.
    ''' </summary>
    Public Sub FaturaSil(ByVal xİhlKayıtNo As String, ByVal xFaturaTarihi As String, ByVal xFaturaNo As String)
        Dim sql2 As String
        sql2 = "delete from faturalar where kayitno='" & Replace(xİhlKayıtNo, "'", "''") & "' and faturatarihi='" & Replace(xFaturaTarihi, "'", "''") & "' and faturano='" & Replace(xFaturaNo, "'", "''") & "'"
        rs1 = New ADODB.Recordset
        ' Opening a recordset with a DELETE statement executes it. No rows come back, so the
        ' recordset is only released.
        rs1.Open(sql2, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        rs1 = Nothing
    End Sub


    Private Sub BtnYazdir_Click(sender As Object, e As EventArgs) Handles BtnYazdir.Click
        YazdirFaturaDetay()
    End Sub
    ''' <summary>
    ''' Copies each page of the PDF at KayıtDosyaAdi into a new A4 document under a header block and
    ''' page number, then opens the result, optionally after watermarking it.
    ''' </summary>
    Sub AddHeaderToPDFFaturaDetay(ByVal KayıtDosyaAdi As String)
        Dim sayfano As Integer
        Dim Reader As iTextSharp.text.pdf.PdfReader = Nothing
        Dim sayfasayisi As Integer
        Dim basimicerik As iTextSharp.text.pdf.PdfContentByte = Nothing
        Dim aktarilan_sayfa As iTextSharp.text.pdf.PdfImportedPage
        Dim sayfa_rotasyonu As Integer
        Dim sağaltalfont As iTextSharp.text.Font = FontFactory.GetFont("Helvetica", 12, iTextSharp.text.Font.BOLD, iTextSharp.text.BaseColor.BLUE)
        Dim PDFDosyaNo As Integer

        Dim DosyaBasarisi As Boolean
        Dim PDFDosyaAdi As String = "fatura_detay"
        Dim basimDosyasi As String
        Dim i As Integer
        Dim ex As Exception
        PDFDosyaNo = 0
dosya_kullanimda:
        ' The first attempt is fatura_detay0.pdf in the program folder.
        basimDosyasi = Application.StartupPath & "\" & PDFDosyaAdi & PDFDosyaNo & ".pdf"
        Try
            DosyaBasarisi = File.Exists(basimDosyasi)
            If DosyaBasarisi Then
                File.Delete(basimDosyasi)
            End If
        Catch ex
            ' If the old file cannot be deleted, for example while another program holds it open,
            ' the next number is tried (fatura_detay1.pdf, and so on) until a name is free or
            ' deletable.
            PDFDosyaNo = PDFDosyaNo + 1
            GoTo dosya_kullanimda
        End Try

        Call KurumBilgileriYükleme()

        ' The page count of the source file drives both the copy loop and the "Sayfa n / total"
        ' text.
        Reader = New iTextSharp.text.pdf.PdfReader(KayıtDosyaAdi)
        sayfasayisi = Reader.NumberOfPages

        ' The 20-point margins also set the header tables' width in PDF_üst_baslikFaturaDetay.
        pdfDoc = New iTextSharp.text.Document(PageSize.A4, 20, 20, 20, 20)
        Dim belgeAkışı As New System.IO.FileStream(basimDosyasi, System.IO.FileMode.OpenOrCreate)
        pdfyazar = iTextSharp.text.pdf.PdfWriter.GetInstance(pdfDoc, belgeAkışı)
        ' These fonts go into shared fields. Identity-H with embedding lets Turkish letters
        ' render, and the Arial file must exist at this path.
        arial = BaseFont.CreateFont("C:\windows\fonts\arial.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)
        font0 = New iTextSharp.text.Font(arial, 18, iTextSharp.text.Font.BOLD)
        font1 = New iTextSharp.text.Font(arial, 8, iTextSharp.text.Font.BOLD)
        font2 = New iTextSharp.text.Font(arial, 7, iTextSharp.text.Font.BOLD)
        font3 = New iTextSharp.text.Font(arial, 7, iTextSharp.text.Font.NORMAL)
        font4 = New iTextSharp.text.Font(arial, 6, iTextSharp.text.Font.NORMAL)
        With pdfDoc
            ' iText only accepts document metadata before Open, so these calls must come first.
            .AddCreationDate()
            .AddProducer()
            .Open()
        End With
        basimicerik = pdfyazar.DirectContent
        For sayfano = 1 To sayfasayisi
            ' Writes the header tables and page number into the document flow for the current page
            ' before the imported page is drawn on the direct content.
            PDF_üst_baslikFaturaDetay(sayfasayisi)
            If Not sayfasayisi < sayfano Then
                i = sayfano
                ' önceden vcut dosyanın sayfalarını şablon doyasına aktarıyoruz.
                aktarilan_sayfa = pdfyazar.GetImportedPage(Reader, i)
                sayfa_rotasyonu = Reader.GetPageRotation(i)
                ' sayfa rotasyonlarını hesaplıyoruz.
                If sayfa_rotasyonu = 90 Then
                    ' The matrix maps a source point (x, y) to (y, H − x). With a rotated height
                    ' of 842, the point (100, 0) lands at (0, 742), which turns the page upright.
                    basimicerik.AddTemplate(aktarilan_sayfa, 0, -1.0F, 1.0F, 0, 0, Reader.GetPageSizeWithRotation(i).Height)
                ElseIf sayfa_rotasyonu = 270 Then
                    basimicerik.AddTemplate(aktarilan_sayfa, 0, 1.0F, -1.0F, 0, Reader.GetPageSizeWithRotation(i).Width + 60, -30)
                Else
                    ' Unrotated pages are drawn at the origin at full size, under the header text
                    ' already on the page.
                    basimicerik.AddTemplate(aktarilan_sayfa, 0, 0)
                End If
            End If
            ' Each new page triggers the next header call on the following pass.
            pdfDoc.NewPage()
        Next

        ' Closing pdfDoc finishes and writes the file. The reader is closed first because its
        ' pages are only needed while they are being imported.
        Reader.Close()
        pdfDoc.Close()
        belgeAkışı.Close()

        If DemoBoolean = False Then
            Dim okuyucu As iTextSharp.text.pdf.PdfReader = Nothing
            Dim bastirici As iTextSharp.text.pdf.PdfStamper = Nothing
            Dim filigran_img As iTextSharp.text.Image = Nothing
            Dim icerik As iTextSharp.text.pdf.PdfContentByte = Nothing
            Dim rect As iTextSharp.text.Rectangle = Nothing
            Dim x, y As Single
            Dim sayfasi As Integer = 0

            Dim filigranDosyasi As String
            Dim basimRapor As String

            filigranDosyasi = Application.StartupPath & "\itk.jpg"
            basimRapor = Application.StartupPath & "\itkdemorapor.pdf"
            '****************FİLİGRAN EŞLEŞTİRME********************
            okuyucu = New iTextSharp.text.pdf.PdfReader(basimDosyasi)
            rect = okuyucu.GetPageSizeWithRotation(1)
            Dim damgaAkışı As New FileStream(basimRapor, FileMode.Create)
            bastirici = New iTextSharp.text.pdf.PdfStamper(okuyucu, damgaAkışı)
            DosyaBasarisi = File.Exists(filigranDosyasi)
            ' Without the image, a warning is shown, the intermediate file is removed and nothing
            ' is opened.
            If DosyaBasarisi = False Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", vbCritical + vbOKOnly, "UYARI")
                DosyaBasarisi = File.Exists(basimDosyasi)
                If DosyaBasarisi = True Then File.Delete(basimDosyasi) 'DOSYA SİLİNİYOR
                Exit Sub
            End If

            filigran_img = iTextSharp.text.Image.GetInstance(filigranDosyasi)

            ' ScaleToFit keeps the aspect ratio. On a 595×842 page, a 1190×842 image scales to
            ' 595×421, giving x = 0 and y = 210.5. The centring uses page 1's size for every page.
            If filigran_img.Width > rect.Width OrElse filigran_img.Height > rect.Height Then
                filigran_img.ScaleToFit(rect.Width, rect.Height)
                x = (rect.Width - filigran_img.ScaledWidth) / 2
                y = (rect.Height - filigran_img.ScaledHeight) / 2
            Else
                x = (rect.Width - filigran_img.Width) / 2
                y = (rect.Height - filigran_img.Height) / 2
            End If

            filigran_img.SetAbsolutePosition(x, y)
            sayfasi = okuyucu.NumberOfPages
            For i = 1 To sayfasi
                ' Under-content places the image beneath the existing text, so the text stays
                ' readable on top of it.
                icerik = bastirici.GetUnderContent(i)
                icerik.AddImage(filigran_img)
            Next
            bastirici.Close()
            damgaAkışı.Close()
            okuyucu.Close()
            ' Only the watermarked copy is kept and opened.
            If System.IO.File.Exists(basimDosyasi) Then System.IO.File.Delete(basimDosyasi)

            BelgeAç(basimRapor)
        Else
            ' Without the watermark step, the generated file itself is opened.
            BelgeAç(basimDosyasi)
        End If

    End Sub

    ''' <summary>
    ''' Builds one page's header: a tender and invoice information table, a ten-column title row for
    ''' the material table, and the "Sayfa n / total" text near the bottom right.
    ''' </summary>
    Private Sub PDF_üst_baslikFaturaDetay(ByVal xSayfaSayısı As Integer)
        Dim TahomaFont As iTextSharp.text.pdf.BaseFont = iTextSharp.text.pdf.BaseFont.CreateFont("C:\windows\fonts\tahoma.ttf", "Identity-H", iTextSharp.text.pdf.BaseFont.EMBEDDED)
        Dim fontS14K As iTextSharp.text.Font = New iTextSharp.text.Font(TahomaFont, 14, iTextSharp.text.Font.BOLD)
        Dim fontS8 As iTextSharp.text.Font = New iTextSharp.text.Font(TahomaFont, 8, iTextSharp.text.Font.BOLD)
        Dim fontS8N As iTextSharp.text.Font = New iTextSharp.text.Font(TahomaFont, 8, iTextSharp.text.Font.NORMAL)
        Dim fontS7 As iTextSharp.text.Font = New iTextSharp.text.Font(TahomaFont, 7, iTextSharp.text.Font.BOLD)
        Dim bg As iTextSharp.text.BaseColor = New iTextSharp.text.BaseColor(Color.LightBlue)
        Dim Cell As PdfPCell
        Dim yazirak As Integer = 15
        Dim YazıString As String
        Dim headerTemplate As iTextSharp.text.pdf.PdfTemplate
        Dim gecici1 As Single
        Dim ikirak As Integer = 1

        ' Üst başlığa tabloyu mutlak koordinatlarla yazıyoruz.
        Dim FontHeader As New iTextSharp.text.pdf.PdfPTable(4) ' tablo
        FontHeader.SpacingAfter = 1.0F
        ' On A4 (595 points wide) with 20-point margins, the table is 555 points wide.
        FontHeader.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
        FontHeader.SpacingBefore = 1.0F
        FontHeader.LockedWidth = True
        ' The widths are relative. With 555 points and a total of 19, the columns come to about
        ' 87.6, 292.1, 116.8 and 58.4.
        Dim HeaderWidths1() As Single = New Single() {3.0F, 10.0F, 4.0F, 2.0F} ' tablo boyunu ayarlanacak sutünların genişliklerini veriyor
        FontHeader.SetWidths(HeaderWidths1)

        Yazi = "F A T U R A   B İ L G İ L E R İ"
        Cell = New iTextSharp.text.pdf.PdfPCell(New Phrase(Yazi, fontS14K))
        Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
        Cell.BorderWidth = 0
        ' The title spans all four columns, so it fills the first row by itself.
        Cell.Colspan = 4
        Cell.MinimumHeight = yazirak
        FontHeader.AddCell(Cell)

        ' PdfPTable fills cells left to right, so the twelve cells after the title form three rows
        ' of label, value, label, value.
        Yazi = "KURUM:"
        Cell = New iTextSharp.text.pdf.PdfPCell(New Phrase(Yazi, fontS8N))
        Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
        Cell.BorderWidth = 0
        Cell.MinimumHeight = yazirak
        FontHeader.AddCell(Cell)

        Yazi = İhlFirma
        Cell = New iTextSharp.text.pdf.PdfPCell(New Phrase(Yazi, fontS8))
        Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
        Cell.BorderWidth = 0
        FontHeader.AddCell(Cell)

        Yazi = "İHALE TUTARI:"
        Cell = New iTextSharp.text.pdf.PdfPCell(New Phrase(Yazi, fontS8N))
        Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
        Cell.BorderWidth = 0
        FontHeader.AddCell(Cell)

        Yazi = İhlTutarı
        Cell = New iTextSharp.text.pdf.PdfPCell(New Phrase(Yazi, fontS8))
        Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
        Cell.BorderWidth = 0
        FontHeader.AddCell(Cell)

        Yazi = "FATURA TARİHİ:"
        Cell = New iTextSharp.text.pdf.PdfPCell(New Phrase(Yazi, fontS8N))
        Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
        Cell.BorderWidth = 0
        FontHeader.AddCell(Cell)

        Yazi = FaturaTarihi
        Cell = New iTextSharp.text.pdf.PdfPCell(New Phrase(Yazi, fontS8))
        Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
        Cell.BorderWidth = 0
        FontHeader.AddCell(Cell)

        Yazi = "İHALE BAŞLANGIÇ TARİHİ:"
        Cell = New iTextSharp.text.pdf.PdfPCell(New Phrase(Yazi, fontS8N))
        Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
        Cell.BorderWidth = 0
        FontHeader.AddCell(Cell)

        Yazi = İhlBaşTarih
        Cell = New iTextSharp.text.pdf.PdfPCell(New Phrase(Yazi, fontS8))
        Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
        Cell.BorderWidth = 0
        FontHeader.AddCell(Cell)

        Yazi = "FATURA NO:"
        Cell = New iTextSharp.text.pdf.PdfPCell(New Phrase(Yazi, fontS8N))
        Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
        Cell.BorderWidth = 0
        FontHeader.AddCell(Cell)

        Yazi = FaturaNo
        Cell = New iTextSharp.text.pdf.PdfPCell(New Phrase(Yazi, fontS8))
        Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
        Cell.BorderWidth = 0
        FontHeader.AddCell(Cell)

        Yazi = "İHALE BİTİŞ TARİHİ:"
        Cell = New iTextSharp.text.pdf.PdfPCell(New Phrase(Yazi, fontS8N))
        Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
        Cell.BorderWidth = 0
        FontHeader.AddCell(Cell)

        Yazi = İhlBitTarih
        Cell = New iTextSharp.text.pdf.PdfPCell(New Phrase(Yazi, fontS8))
        Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
        Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
        Cell.BorderWidth = 0
        FontHeader.AddCell(Cell)

        pdfDoc.Add(FontHeader)
        'MALZEME tablolarının üstBaşlık yazıları

        'ihale  malzemeleri tablosu BAŞLIĞI
        Dim KolonSayisi As Integer = 10

        Dim Tablo2 As New iTextSharp.text.pdf.PdfPTable(KolonSayisi) 'tablo
        Tablo2.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
        Tablo2.LockedWidth = True
        'öncekilerde 21 cm olan tablo genişliğini kolon sayısı azaldıkça yeniden ayarlıyor
        Dim genis2(KolonSayisi - 1) As Integer
        ' Relative widths 2, 4, 9, 4, then 3 five times, and 4 for the last column, total 38. The
        ' third column gets the widest share, 9/38 of 555, about 131 points.
        For i = 0 To KolonSayisi - 1
            If (i = 0) Then
                genis2(i) = 2
            ElseIf (i = 1) Then
                genis2(i) = 4
            ElseIf (i = 2) Then
                genis2(i) = 9
            ElseIf (i = 3) Then
                genis2(i) = 4
            ElseIf (i = KolonSayisi - 1) Then
                genis2(i) = 4
            Else
                genis2(i) = 3
            End If
        Next
        Tablo2.SetWidths(genis2)

        ' Titles come from grid columns 0–3, then from column 7 to the last. Columns 4–6 are left
        ' out, and the ten cells fill exactly one row only when the grid has 13 columns.
        For xx = 0 To 3
            Yazi = GridMalzemeler.Columns(xx).HeaderText
            Cell = New iTextSharp.text.pdf.PdfPCell(New Phrase(Yazi, fontS7))
            Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
            Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
            Cell.MinimumHeight = 25
            Cell.BorderWidth = 0.3
            Cell.BackgroundColor = bg
            Tablo2.AddCell(Cell)
        Next
        'üst başlıklar
        For xx = 7 To GridMalzemeler.ColumnCount - 1
            Yazi = GridMalzemeler.Columns(xx).HeaderText
            Cell = New iTextSharp.text.pdf.PdfPCell(New Phrase(Yazi, fontS7))
            Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
            Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
            Cell.MinimumHeight = 25
            Cell.BorderWidth = 0.3
            Cell.BackgroundColor = bg
            Tablo2.AddCell(Cell)
        Next

        pdfDoc.Add(Tablo2)

        'sayfa numarasını yazıyoruz
        YazıString = "Sayfa " & pdfyazar.PageNumber & " / " & xSayfaSayısı
        gecici1 = TahomaFont.GetWidthPoint(YazıString, 8)
        Dim headerTemplate2 As PdfTemplate

        Dim normalFont As iTextSharp.text.pdf.BaseFont
        normalFont = BaseFont.CreateFont(BaseFont.HELVETICA, BaseFont.CP1252, BaseFont.NOT_EMBEDDED)
        ' The page number is taken from the writer at call time, so with a 3-page source the
        ' second header reads "Sayfa 2 / 3". It is drawn in 8-point Helvetica, starting 60 points
        ' left of the right edge and 10 points above the bottom.
        cb = pdfyazar.DirectContent
        headerTemplate = cb.CreateTemplate(100, 100)
        headerTemplate2 = cb.CreateTemplate(10, 10)

        Dim footerXPosition As Single = pdfDoc.PageSize.GetRight(60)
        Dim footerYPosition As Single = pdfDoc.PageSize.GetBottom(10)

        cb.BeginText()
        cb.SetFontAndSize(normalFont, 8)
        cb.SetTextMatrix(footerXPosition, footerYPosition)
        cb.ShowText(YazıString)
        cb.EndText()

        Dim len8 As Single = normalFont.GetWidthPoint(YazıString, 8)
        cb.AddTemplate(headerTemplate2, footerXPosition + len8, footerYPosition)
    End Sub


End Class
