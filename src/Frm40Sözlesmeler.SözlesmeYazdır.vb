' Builds PDF printouts from the form's grids with iTextSharp and saves them in the application's
' startup folder. YazdirSözlesme writes the contract article texts, the checked material rows and
' a signature block to a numbered file, hands it to AddHeaderToPDFsözlesme, then deletes it.
' BtnListeYazdır runs YazdırPDF, which writes every GridSözlesmeler row to a landscape file.
' AddHeaderToPDF then copies that file page by page into a new document, calling PDF_üst_baslik
' before each page to add the title, column headings and page number. PDF_üst_baslik draws on the
' pdfDoc and pdfyazar fields that AddHeaderToPDF sets just before its loop, so it only works when
' called from that loop.
Imports System.Data.OleDb
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.IO
Partial Public Class Frm40Sözlesmeler
    Inherits System.Windows.Forms.Form

#Region "iTextsharp ******************************************************************************************************************************"
    'tanımlamalar *************************************

    Public Sub YazdirSözlesme()
        Dim dosyavar1 As Boolean
        Dim deg, baslik As String
        ' With SözNo 12 the first name tried is "<startup>\sözlesme-12-0.pdf". If that file exists
        ' and cannot be deleted, the error handler raises sayac and tries "sözlesme-12-1.pdf".
        Dim dosyaAdi As String = "sözlesme-" & SözNo & "-"

        'dosya isminin ardına numara vercek. Eğer dosya ismi halen ise kullanılıyorsa bir arttırarak diğer ismi kullanmaya çalışacak. 
        Dim sayac As Integer = 0

' Devam jumps back here after a failed delete. VB labels ignore case, so "On Error GoTo devam"
' reaches the Devam label.
AdimTekrar:
        'açık olan PDF varsa kapat
        On Error GoTo devam
10:
        ' This line runs again on each pass through the loop, so the name always reflects the
        ' current sayac.
        Dim KayıtDosyaAdi = Application.StartupPath & "\" & dosyaAdi & sayac & ".pdf"

        dosyavar1 = File.Exists(KayıtDosyaAdi)
        If dosyavar1 = True Then
            ' An existing file is deleted. If the delete fails, the error moves on to the next number.
            System.IO.File.Delete(KayıtDosyaAdi)
        End If

        ' From here on a failure no longer tries another number. Any error goes to Devam1, which
        ' shows a message and ends the method.
        On Error GoTo Devam1
        Dim xSayfaSayısı As Integer = 6

        ' The page is A4 portrait, with margins in points: 20 left, 20 right, 60 top and 20
        ' bottom.
        Dim pdfDoc As New Document(PageSize.A4, 20, 20, 60, 20)

        ' OpenOrCreate starts a new file because any existing file was deleted above.
        Dim belgeAkışı As New System.IO.FileStream(KayıtDosyaAdi.ToString, FileMode.OpenOrCreate)
        PdfWriter.GetInstance(pdfDoc, belgeAkışı)

        ' IDENTITY_H encoding with the font embedded lets Turkish characters print. The font is
        ' loaded from a fixed Windows fonts path, and a missing file sends control to Devam1.
        Dim arial As BaseFont = BaseFont.CreateFont("C:\windows\fonts\tahoma.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)

        Dim font0 As New Font(arial, 16, iTextSharp.text.Font.BOLD)
        Dim font1 As New Font(arial, 8, iTextSharp.text.Font.BOLD)
        Dim font2 As New Font(arial, 8, iTextSharp.text.Font.NORMAL)

        'TABLO TASARIMI ***************************************************
        'BAŞLIK BİLGİLERİ TABLOSU *********************************
        Dim xColumnCount As Integer = 2

        Dim tOzelNot As String
        Dim HucreYukseklik As Double = 10

        ' The document has to be open before the first Add call.
        If Not pdfDoc.IsOpen Then pdfDoc.Open()
        'ÜST BİLGİLER ************************
        'ihaleBilgileri tablosu

        Dim HTable As New PdfPTable(xColumnCount)
        HTable.WidthPercentage = 100
        ' With LockedWidth the table uses TotalWidth: 595 - 20 - 20 = 555 points.
        HTable.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
        HTable.LockedWidth = True


        Dim HcellWidth(xColumnCount - 1) As Integer
        For SutunSayisi = 0 To xColumnCount - 1
            ' Relative widths 1:7 split the 555 points into about 69 and 486 points.
            If SutunSayisi = 0 Then HcellWidth(SutunSayisi) = 1 Else HcellWidth(SutunSayisi) = 7
        Next

        HTable.SetWidths(HcellWidth)

        tOzelNot = ""
        Dim iCell As New PdfPCell(New Phrase(tOzelNot, font1))

        'Sözleşme metinleri aktarılıyor 
        With GridSözlesmeMetni
            ' Grid column 0 is never printed. With columns 0 to 3, each grid row gives six cells,
            ' which fill three table rows: the article number and column 2 text, then a blank cell
            ' and the column 3 body, then a blank spacer row.
            For SatırSayi As Integer = 0 To .Rows.Count - 1
                For Sutunsayi As Integer = 1 To .ColumnCount - 1
                    ' Column 3 adds four cells in total. This keeps the body in the wide right
                    ' column and keeps the cell count even, so the next grid row starts on a new
                    ' table row.
                    If Sutunsayi = 3 Then 'üçüncü kolon direk aktarılıyor
                        tOzelNot = ""
                        iCell = New PdfPCell(New Phrase(tOzelNot, font2))
                        iCell.VerticalAlignment = Element.ALIGN_TOP
                        iCell.HorizontalAlignment = Element.ALIGN_LEFT
                        iCell.BorderWidth = 0
                        iCell.MinimumHeight = HucreYukseklik
                        HTable.AddCell(iCell)
                        ' The trailing vbNewLine adds an empty line under the body text. A Nothing
                        ' cell value joins as an empty string.
                        tOzelNot = .Rows(SatırSayi).Cells(Sutunsayi).Value & vbNewLine
                        iCell = New PdfPCell(New Phrase(tOzelNot, font2))
                        iCell.VerticalAlignment = Element.ALIGN_TOP
                        iCell.HorizontalAlignment = Element.ALIGN_LEFT
                        iCell.BorderWidth = 0
                        iCell.MinimumHeight = HucreYukseklik
                        HTable.AddCell(iCell)
                        ' These two empty cells make up the full-width spacer row.
                        For BoşlukS = 1 To 2
                            tOzelNot = ""
                            iCell = New PdfPCell(New Phrase(tOzelNot, font2))
                            iCell.VerticalAlignment = Element.ALIGN_TOP
                            iCell.HorizontalAlignment = Element.ALIGN_LEFT
                            iCell.BorderWidth = 0
                            iCell.MinimumHeight = HucreYukseklik
                            HTable.AddCell(iCell)
                        Next
                        Continue For
                    Else
                        If Sutunsayi = 1 Then
                            ' Column 1 is printed with a "MADDE NO: " prefix, e.g. 5 becomes
                            ' "MADDE NO: 5".
                            tOzelNot = "MADDE NO: " & .Rows(SatırSayi).Cells(Sutunsayi).Value
                        Else
                            tOzelNot = .Rows(SatırSayi).Cells(Sutunsayi).Value

                        End If
                        iCell = New PdfPCell(New Phrase(tOzelNot, font1))
                        iCell.VerticalAlignment = Element.ALIGN_TOP
                        iCell.HorizontalAlignment = Element.ALIGN_LEFT
                        iCell.BorderWidth = 0
                        iCell.MinimumHeight = HucreYukseklik
                        HTable.AddCell(iCell)
                    End If
                Next
            Next
        End With
        ' iText splits the table across pages itself when it does not fit on one page.
        pdfDoc.Add(HTable)

        '********** SÖZLEŞMEDEKİ MALZEME LİSTESİ TABLOSU ********************************************
        xColumnCount = GridMalzemeler.ColumnCount - 1

        Dim pBaslik As String = ""
        Dim pCell As PdfPCell = (New PdfPCell(New Phrase(pBaslik, font0)))


        Dim PTable As New PdfPTable(xColumnCount)
        PTable.WidthPercentage = 100
        PTable.SpacingAfter = 1
        ' Locked width is 555 - 150 = 405 points.
        PTable.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin - 150
        PTable.LockedWidth = True

        Dim cellWidth(xColumnCount - 1) As Integer
        For SutunSayisi = 0 To xColumnCount - 1
            ' These widths apply to PDF columns, not grid columns. For a 6-column grid the PDF has
            ' 5 columns weighted 1,3,2,6,2 (total 14). PDF column 3, which is grid column 4, then
            ' gets about 405·6/14 ≈ 174 points.
            If SutunSayisi = 0 Then
                cellWidth(SutunSayisi) = 1
            ElseIf SutunSayisi = 1 Then
                cellWidth(SutunSayisi) = 3
            ElseIf SutunSayisi = 3 Then
                cellWidth(SutunSayisi) = 6
            Else
                cellWidth(SutunSayisi) = 2
            End If
        Next

        PTable.SetWidths(cellWidth)
        Dim icell1 As PdfPCell = (New PdfPCell(New Phrase(tOzelNot, font1)))
        'TABLOSAL BAŞLIKLAR ****************************************************************************
        Dim satirno As Integer = 1
        With GridMalzemeler
            ' Skipping column 1 here, as in the rows below, keeps the heading count equal to the
            ' table's column count.
            For SutunSayisi As Integer = 0 To .ColumnCount - 1
                If SutunSayisi = 1 Then 'seçme kısmını pdfe eklemiyor
                    Continue For
                Else
                    pBaslik = .Columns(SutunSayisi).HeaderText

                    icell1 = New PdfPCell(New Phrase(pBaslik, font1))
                    icell1.VerticalAlignment = Element.ALIGN_MIDDLE
                    icell1.HorizontalAlignment = Element.ALIGN_CENTER
                    icell1.BorderWidth = 0.2
                    icell1.MinimumHeight = HucreYukseklik
                    PTable.AddCell(icell1)
                End If
50:         Next
            'SÖZLEŞMEDEKİ MALZEMELER DATAGRİD SATIRLARI YAZILIYOR ********************************
            For SatırSayi As Integer = 0 To .Rows.Count - 1
                ' Only rows whose selection cell is True are printed. Unchecked rows leave no gap
                ' in the numbering.
                If .Rows(SatırSayi).Cells(1).Value = True Then
                    For SutunSayisi As Integer = 0 To .ColumnCount - 1
                        If SutunSayisi = 1 Then 'seçim kolonunu eklemiyor
                            Continue For
                        End If
                        If SutunSayisi = 0 Then

                            ' The printed sequence number replaces grid column 0. If only grid
                            ' rows 0 and 3 are checked, they print as 1 and 2.
                            pBaslik = satirno
                            satirno += 1
                        Else
                            pBaslik = .Rows(SatırSayi).Cells(SutunSayisi).Value
                        End If
                        ' The last column goes through CDbl and the "N" format of the current
                        ' culture, e.g. 1234.5 prints as "1.234,50" under Turkish settings. A
                        ' value that cannot be converted raises an error that lands in Devam1.
                        If SutunSayisi = .ColumnCount - 1 Then
                            pBaslik = CDbl(pBaslik).ToString("N")
                        End If
                        icell1 = New PdfPCell(New Phrase(pBaslik, font2))
                        icell1.VerticalAlignment = Element.ALIGN_MIDDLE
                        icell1.HorizontalAlignment = Element.ALIGN_CENTER
                        icell1.BorderWidth = 0.2
                        icell1.MinimumHeight = HucreYukseklik
                        PTable.AddCell(icell1)
60:                 Next
                End If
            Next
        End With
        pdfDoc.Add(PTable)

        '********** İMZA TABLOSU ********************************************
        Dim imzaTable As PdfPTable = New PdfPTable(2)
        imzaTable.WidthPercentage = 100
        imzaTable.SpacingBefore = 3
        ' Locked width is 555 - 100 = 455 points.
        imzaTable.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin - 100
        imzaTable.LockedWidth = True

        pBaslik = "İDARE" & vbNewLine & vbNewLine & KurumMüdür & vbNewLine & txtİdareAdi.Text & vbNewLine & "(İmza)"
        pCell = New PdfPCell(New Phrase(pBaslik, font1))
        pCell.HorizontalAlignment = Element.ALIGN_CENTER
        pCell.VerticalAlignment = Element.ALIGN_MIDDLE
        pCell.Border = 0
        imzaTable.AddCell(pCell)

        pBaslik = "YÜKLENİCİ" & vbNewLine & vbNewLine & txtYükleniciAdi.Text & vbNewLine & "(İmza)"
        pCell = New PdfPCell(New Phrase(pBaslik, font1))
        pCell.HorizontalAlignment = Element.ALIGN_CENTER
        pCell.VerticalAlignment = Element.ALIGN_MIDDLE
        pCell.Border = 0
        imzaTable.AddCell(pCell)

        pdfDoc.Add(imzaTable)
        ' Closing the document completes the PDF. This must happen before the file is read again
        ' in the next step.
        pdfDoc.Close()
        belgeAkışı.Close()
        '****************************    Sayfanın her sayfasına üstbaşlık ekleniyor. **************************************************
        AddHeaderToPDFsözlesme(KayıtDosyaAdi)
        '************************ ÜstBAŞLIK ekleme bitişi *******************************************************

        dosyavar1 = File.Exists(KayıtDosyaAdi)
        ' The file written here is removed once AddHeaderToPDFsözlesme has returned.
        If dosyavar1 = True Then System.IO.File.Delete(KayıtDosyaAdi)
        ' Exit Sub keeps the normal path from falling into the error labels below.
        Exit Sub
Devam:
        sayac += 1
        GoTo AdimTekrar
Devam1:
        deg = Err.Description
        baslik = "İşlem  başarısız"
        Select Case Err.Number
            ' Error 70 is VB's "Permission denied". It gets a read-only message, and every other
            ' error shows its own description.
            Case Is = 70
                deg = "Dosya salt okuma modunda, üzerine yazılamıyor!"
        End Select
        MsgBox(deg, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, baslik)
        dosyavar1 = File.Exists(KayıtDosyaAdi)
        ' Any partly written output is removed after the message.
        If dosyavar1 = True Then System.IO.File.Delete(KayıtDosyaAdi)

    End Sub

    ''' <summary>
    ''' The handler runs after an edit to any cell, but it always rounds column 6 of the current row
    ''' to two decimals, e.g. 12.3456 becomes 12.35. Math.Round's default sends exact midpoints to
    ''' the even digit.
    ''' </summary>
    Private Sub GridMalzemeler_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles GridMalzemeler.CellEndEdit
        With GridMalzemeler

            Dim deger As Double = Sayı(.Rows(.CurrentCell.RowIndex).Cells(6).Value)
            .Rows(.CurrentCell.RowIndex).Cells(6).Value = Math.Round(deger, 2)

        End With
    End Sub

    ''' <summary>
    ''' Prints the contract list through YazdırPDF, which in turn calls AddHeaderToPDF.
    ''' </summary>
    Private Sub BtnListeYazdır_Click(sender As Object, e As EventArgs) Handles BtnListeYazdır.Click
        YazdırPDF()
    End Sub
#End Region
#Region " Üst Başlı iTextsharp"


    ''' <summary>
    ''' Takes the path of a PDF that already holds the grid rows. Each of its pages is redrawn into
    ''' a new landscape document under a header.
    ''' </summary>
    Public Sub AddHeaderToPDF(KayıtDosyaAdi As String)
        Dim demoMod As Boolean = False
        Dim pageNumber As Integer = 0
        Dim pageNum As Integer = 0
        Dim pageRotationNotes As String = String.Empty
        Dim reader As PdfReader = Nothing
        Dim pageCount As Integer = 0
        Dim contentB As PdfContentByte = Nothing
        Dim pageImport As PdfImportedPage = Nothing
        Dim rotation As Integer = 0
        Dim baslikFont = FontFactory.GetFont(FontFactory.HELVETICA, 12, iTextSharp.text.Font.BOLD, BaseColor.BLUE)

        Dim dosyavar As Boolean
        Dim Dosyasayaci As Integer = 0
        Dim dosyaAdi As String = "sözlesmeler_"

        'Dosya isminin ardına numara vercek. Eğer dosya ismi halen ise kullanılıyorsa bir arttırarak diğer ismi kullanmaya çalışacak. 

AdimTekrar:
        'açık olan PDF varsa kapat
        On Error GoTo Devam
10:
        ' The output is named "<startup>\sözlesmeler_0.pdf" first, then _1, _2 and so on if an
        ' existing file cannot be deleted.
        Dim KayıtDosyaAdisl = Application.StartupPath & "\" & dosyaAdi & Dosyasayaci & ".pdf"

        dosyavar = File.Exists(KayıtDosyaAdisl)
        If dosyavar = True Then
            System.IO.File.Delete(KayıtDosyaAdisl)
        End If

        ' After the name is chosen, errors are no longer caught here. They pass up to the caller,
        ' where YazdırPDF has also turned error trapping off.
        On Error GoTo 0

        ihaleModül.KurumBilgileriYükleme()

        ' The reader gives the page count and the pages that are copied below.
        reader = New PdfReader(KayıtDosyaAdi)
        pageCount = reader.NumberOfPages

        ' The document and writer go into the class fields pdfDoc and pdfyazar, because
        ' PDF_üst_baslik reads both.
        pdfDoc = New Document(PageSize.A4.Rotate, 20, 20, 20, 20)
        Dim belgeAkışı As New System.IO.FileStream(KayıtDosyaAdisl, FileMode.OpenOrCreate)
        pdfyazar = PdfWriter.GetInstance(pdfDoc, belgeAkışı)

        ' Sets the class-level font fields, using arial.ttf here, unlike the tahoma.ttf loaded
        ' elsewhere.
        arial = BaseFont.CreateFont("C:\windows\fonts\arial.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)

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

        ' DirectContent is the drawing layer where each source page is placed as a template.
        contentB = pdfyazar.DirectContent

        ' Each source page becomes one output page. The header is laid out first, then the page
        ' image, then NewPage starts the next one.
        For sayfa As Integer = 1 To pageCount
            ' The total page count is passed in so PDF_üst_baslik can print "Sayfa n / N".
            PDF_üst_baslik(pageCount)

            If pageCount >= sayfa Then
                Dim i As Integer = sayfa
                pageImport = pdfyazar.GetImportedPage(reader, i)
                rotation = reader.GetPageRotation(i)

                ' A page with rotation 90 is drawn with a matrix that turns it back and shifts it
                ' up by the rotated page height. Rotation 270 uses the opposite matrix with fixed
                ' offsets. Any other page is placed unchanged at the origin.
                If rotation = 90 Then
                    contentB.AddTemplate(pageImport, 0.0F, -1.0F, 1.0F, 0.0F, 0.0F, reader.GetPageSizeWithRotation(i).Height)
                ElseIf rotation = 270 Then
                    contentB.AddTemplate(pageImport, 0.0F, 1.0F, -1.0F, 0.0F, reader.GetPageSizeWithRotation(i).Width + 60, -30)
                Else
                    contentB.AddTemplate(pageImport, 0, 0)
                End If
            End If
            pdfDoc.NewPage()
        Next
        ' The reader, the document and then the stream are closed, so the finished file can be
        ' reopened below.
        reader.Close()
        pdfDoc.Close()
        belgeAkışı.Close()

        'Eğer programın DEMO sürümü çalıştırılıyorsa
        If ihaleModülPssw.DemoBoolean = False Then

            Dim pdfReader As iTextSharp.text.pdf.PdfReader = Nothing
            Dim pdfStamper As iTextSharp.text.pdf.PdfStamper = Nothing
            Dim watermarkImage As iTextSharp.text.Image = Nothing
            Dim imageUnderPdf As iTextSharp.text.pdf.PdfContentByte = Nothing
            Dim xRectangle As iTextSharp.text.Rectangle = Nothing
            Dim x As Single
            Dim y As Single
            Dim TotalPageCount As Integer = 0
            Dim PdfAdi As String = Application.StartupPath & "\itk.jpg"
            Dim PdfKAdı As String = Application.StartupPath & "\itkdemorapor.pdf"
            pdfReader = New iTextSharp.text.pdf.PdfReader(KayıtDosyaAdisl)
            ' Only page 1's size sets the image position, and that position is reused on every
            ' page.
            xRectangle = pdfReader.GetPageSizeWithRotation(1)
            Dim damgaAkışı As New FileStream(PdfKAdı, FileMode.Create)
            ' FileMode.Create overwrites any earlier itkdemorapor.pdf.
            pdfStamper = New iTextSharp.text.pdf.PdfStamper(pdfReader, damgaAkışı)
            dosyavar = File.Exists(PdfAdi)
            ' Without itk.jpg, a message is shown and the headed file is deleted, so no report is
            ' opened.
            If dosyavar = False Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
                dosyavar = File.Exists(KayıtDosyaAdisl)
                If dosyavar = True Then System.IO.File.Delete(KayıtDosyaAdisl)
            Else
                watermarkImage = iTextSharp.text.Image.GetInstance(PdfAdi)
                ' An image larger than the page is scaled to fit while keeping its aspect ratio,
                ' then centred. On an 842×595 page, a 1000×500 image scales to 842×421, giving x =
                ' 0 and y = (595 - 421)/2 = 87.
                If watermarkImage.Width > xRectangle.Width OrElse watermarkImage.Height > xRectangle.Height Then
                    watermarkImage.ScaleToFit(xRectangle.Width, xRectangle.Height)
                    x = (xRectangle.Width - watermarkImage.ScaledWidth) / 2
                    y = (xRectangle.Height - watermarkImage.ScaledHeight) / 2
                Else
                    x = (xRectangle.Width - watermarkImage.Width) / 2
                    y = (xRectangle.Height - watermarkImage.Height) / 2
                End If
                watermarkImage.SetAbsolutePosition(x, y)
                TotalPageCount = pdfReader.NumberOfPages

                For page As Integer = 1 To TotalPageCount
                    ' Under-content puts the image behind the existing page text.
                    imageUnderPdf = pdfStamper.GetUnderContent(page)
                    imageUnderPdf.AddImage(watermarkImage)
                Next
                pdfStamper.Close()
                damgaAkışı.Close()
                reader.Close()
                ' Only the stamped copy is kept. The headed file is removed before the stamped
                ' copy is opened.
                If File.Exists(KayıtDosyaAdisl) Then System.IO.File.Delete(KayıtDosyaAdisl)

                BelgeAç(PdfKAdı)
            End If
        Else
            BelgeAç(KayıtDosyaAdisl)
        End If

100:
        Exit Sub
Devam:
        ' Tries the next numbered name, then repeats the existence check and delete.
        Dosyasayaci += 1
        GoTo AdimTekrar

    End Sub

    ''' <summary>
    ''' Lays out one page's header in the current pdfDoc, through the flow of added elements, then
    ''' writes "Sayfa n / N" at the bottom right. The argument is the total page count, and the
    ''' method uses the pdfDoc, pdfyazar and cb fields.
    ''' </summary>
    Private Sub PDF_üst_baslik(xSayfaSayısı As Integer)
        'TABLO TASARIMI ***************************************************
        Dim arial As BaseFont = BaseFont.CreateFont("C:\windows\fonts\tahoma.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)

        Dim font0 As New Font(arial, 16, iTextSharp.text.Font.BOLD)
        Dim font1 As New Font(arial, 12, iTextSharp.text.Font.BOLD)
        Dim font2 As New Font(arial, 8, iTextSharp.text.Font.BOLD)
        Dim font3 As New Font(arial, 8, iTextSharp.text.Font.NORMAL)
        Dim HncDatagridBasliklari As BaseColor = New BaseColor(Color.LightBlue)

        'BAŞLIK BİLGİLERİ TABLOSU *********************************
        Dim xColumnCount As Integer = 2
        Dim tOzelNot As String = ""
        Dim HucreYukseklik As Double = 25

        'ÜST BİLGİLER ************************
        'ihaleBilgileri tablosu

        Dim HTable As New PdfPTable(2)
        HTable.SpacingAfter = 1
        ' Landscape A4 minus the 20-point side margins gives 842 - 40 = 802 points, the same width
        ' as the body table in YazdırPDF.
        HTable.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
        HTable.LockedWidth = True

        ' The two columns are weighted 2:14, but both rows below span both columns.
        Dim cellWidth As Single() = {2, 14}

        HTable.SetWidths(cellWidth)
        tOzelNot = KurumAdı
        Dim iCell As New PdfPCell(New Phrase(tOzelNot, font1))
        iCell.VerticalAlignment = Element.ALIGN_MIDDLE
        iCell.HorizontalAlignment = Element.ALIGN_CENTER
        iCell.BorderWidth = 0
        iCell.MinimumHeight = 20
        ' Colspan 2 centres the institution name across the full table width.
        iCell.Colspan = 2
        HTable.AddCell(iCell)

        tOzelNot = "DÜZENLENEN SÖZLEŞMELER"
        iCell = New PdfPCell(New Phrase(tOzelNot, font0))
        iCell.VerticalAlignment = Element.ALIGN_MIDDLE
        iCell.HorizontalAlignment = Element.ALIGN_CENTER
        iCell.BorderWidth = 0
        iCell.MinimumHeight = 20
        iCell.Colspan = 2
        HTable.AddCell(iCell)

        pdfDoc.Add(HTable)

        '********************************** DataGridView ın AKtarımı ********************

        xColumnCount = GridSözlesmeler.ColumnCount

        Dim PTable As New PdfPTable(xColumnCount)
        PTable.WidthPercentage = 100
        PTable.SpacingAfter = 1
        PTable.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
        PTable.LockedWidth = True


        Dim cellWidth1(xColumnCount - 1) As Integer
        ' This width scheme must stay identical to the one in YazdırPDF so the headings sit above
        ' the data columns. With 8 columns the weights are 1,3,2,2,2,4,2,5. Column 5 is tested
        ' before the last column, so with 6 columns, column 5 gets 4 rather than 5.
        For SutunSayisi = 0 To xColumnCount - 1
            If SutunSayisi = 0 Then
                cellWidth1(SutunSayisi) = 1
            ElseIf SutunSayisi = 1 Then
                cellWidth1(SutunSayisi) = 3
            ElseIf SutunSayisi = 5 Then
                cellWidth1(SutunSayisi) = 4
            ElseIf SutunSayisi = xColumnCount - 1 Then
                cellWidth1(SutunSayisi) = 5
            Else
                cellWidth1(SutunSayisi) = 2
            End If

        Next
        PTable.SetWidths(cellWidth1)
        Dim icell1 As PdfPCell = (New PdfPCell(New Phrase(tOzelNot, font2)))
        'HEADER SATIRLAR *********************************************************************
        With GridSözlesmeler
            ' Every grid column is included, matching YazdırPDF, which also prints all columns.
            For SutunSayisi As Integer = 0 To .ColumnCount - 1

                tOzelNot = .Columns(SutunSayisi).HeaderText
                icell1 = New PdfPCell(New Phrase(tOzelNot, font2))
                icell1.VerticalAlignment = Element.ALIGN_MIDDLE
                icell1.HorizontalAlignment = Element.ALIGN_CENTER
                icell1.BorderWidth = 0.2
                icell1.MinimumHeight = HucreYukseklik
                icell1.BackgroundColor = HncDatagridBasliklari

                PTable.AddCell(icell1)
            Next
        End With

        pdfDoc.Add(PTable)

        '**************************** Sayfa Sayısı Yazılıyor ******************************************************************
        Dim sayfaNo As String = "Sayfa " & pdfyazar.PageNumber & " / " & xSayfaSayısı

        'genişlik*******************
        Dim genislik As Single


        genislik = arial.GetWidthPoint(sayfaNo, 8)

        Dim helveticaFont As BaseFont = BaseFont.CreateFont(BaseFont.HELVETICA, BaseFont.CP1252, BaseFont.NOT_EMBEDDED)
        ' The page number is drawn directly on the writer's content layer, outside the document
        ' flow, so it does not move the body content.
        cb = pdfyazar.DirectContent
        Dim template As PdfTemplate = cb.CreateTemplate(100, 100)

        Dim templatedot As PdfTemplate = cb.CreateTemplate(10, 10)
        ' On landscape A4 the number starts at x = 842 - 60 = 782 and y = 10.
        Dim xStartRight As Single = pdfDoc.PageSize.GetRight(60)
        Dim yStartBottom As Single = pdfDoc.PageSize.GetBottom(10)
        cb.BeginText()
        cb.SetFontAndSize(helveticaFont, 8)
        cb.SetTextMatrix(xStartRight, yStartBottom)
        cb.ShowText(sayfaNo)
        cb.EndText()
        genislik = helveticaFont.GetWidthPoint(sayfaNo, 8)
        cb.AddTemplate(templatedot, xStartRight + genislik, yStartBottom)
    End Sub

    ''' <summary>
    ''' Writes all GridSözlesmeler rows, with no heading row, to a landscape file. AddHeaderToPDF
    ''' then adds the page headers.
    ''' </summary>
    Public Sub YazdırPDF()
        Dim dosyavar As Boolean
        Dim sayac As Integer = 0
        Dim dosyaAdi As String = "sözlesmeler-"

AdimTekrar:
        'açık olan PDF varsa kapat
        On Error GoTo Devam
10:
        ' Same retry naming as the other writers: "<startup>\sözlesmeler-0.pdf", then -1 and so
        ' on.
        Dim KayıtDosyaAdi = Application.StartupPath & "\" & dosyaAdi & sayac & ".pdf"

        dosyavar = File.Exists(KayıtDosyaAdi)
        If dosyavar = True Then
            System.IO.File.Delete(KayıtDosyaAdi)
        End If

        On Error GoTo 0
        Dim xSayfaSayısı As Integer = 6

        ' The 88-point top margin keeps the top of each page empty. AddHeaderToPDF draws these
        ' pages unscaled, and PDF_üst_baslik fills that band with the title and headings starting
        ' 20 points from the top.
        Dim pdfDoc As New Document(PageSize.A4.Rotate, 20, 20, 88, 20)

        Dim belgeAkışı As New System.IO.FileStream(KayıtDosyaAdi.ToString, FileMode.OpenOrCreate)
        PdfWriter.GetInstance(pdfDoc, belgeAkışı)

        Dim arial As BaseFont = BaseFont.CreateFont("C:\windows\fonts\tahoma.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)

        Dim font0 As New Font(arial, 16, iTextSharp.text.Font.BOLD)
        Dim font1 As New Font(arial, 12, iTextSharp.text.Font.BOLD)
        Dim font2 As New Font(arial, 8, iTextSharp.text.Font.BOLD)
        Dim font3 As New Font(arial, 8, iTextSharp.text.Font.NORMAL)

        If Not pdfDoc.IsOpen Then pdfDoc.Open()

        'TABLO TASARIMI ***************************************************
        Dim xColumnCount As Integer = 2
        Dim HucreYukseklik As Double = 15

        '********************************** DataGridView ın AKtarımı ********************
        xColumnCount = GridSözlesmeler.ColumnCount

        Dim PTable As New PdfPTable(xColumnCount)
        PTable.WidthPercentage = 100
        PTable.SpacingAfter = 1
        ' The width is 802 points, which must equal the heading table width in PDF_üst_baslik.
        PTable.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
        PTable.LockedWidth = True

        Dim cellWidth(xColumnCount - 1) As Integer
        For SutunSayisi = 0 To xColumnCount - 1
            If SutunSayisi = 0 Then
                cellWidth(SutunSayisi) = 1
            ElseIf SutunSayisi = 1 Then
                cellWidth(SutunSayisi) = 3
            ElseIf SutunSayisi = 5 Then
                cellWidth(SutunSayisi) = 4
            ElseIf SutunSayisi = xColumnCount - 1 Then
                cellWidth(SutunSayisi) = 5
            Else
                cellWidth(SutunSayisi) = 2
            End If
        Next
        PTable.SetWidths(cellWidth)

        Dim pBaslik As String = ""
        Dim icell1 As PdfPCell = (New PdfPCell(New Phrase(pBaslik, font2)))
        'DATAGRİD SATIRLARI YAZILIYOR ********************************
        With GridSözlesmeler
            ' No heading row is written here. The headings are repeated on every page by
            ' PDF_üst_baslik.
            For SatırSayi As Integer = 0 To .Rows.Count - 1
                For SutunSayisi As Integer = 0 To .ColumnCount - 1
                    ' The cell value is converted to a String for the phrase.
                    pBaslik = .Rows(SatırSayi).Cells(SutunSayisi).Value
                    icell1 = New PdfPCell(New Phrase(pBaslik, font3))
                    icell1.VerticalAlignment = Element.ALIGN_MIDDLE
                    icell1.HorizontalAlignment = Element.ALIGN_CENTER
                    icell1.BorderWidth = 0.2
                    icell1.MinimumHeight = HucreYukseklik
                    PTable.AddCell(icell1)
                Next
            Next
        End With
        pdfDoc.Add(PTable)
        pdfDoc.Close()
        belgeAkışı.Close()
        '****************************    Sayfanın her sayfasına üstbaşlık ekleniyor. **************************************************
        AddHeaderToPDF(KayıtDosyaAdi)

        ' The file without headers is deleted after AddHeaderToPDF has copied its pages.
        dosyavar = File.Exists(KayıtDosyaAdi)
        If dosyavar = True Then System.IO.File.Delete(KayıtDosyaAdi)
        Exit Sub
Devam:
        ' Reached only when the earlier delete fails. It tries the next numbered name.
        sayac += 1
        GoTo AdimTekrar

    End Sub
#End Region

End Class
