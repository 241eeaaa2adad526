' Builds invoice PDFs with iTextSharp from this form's material grid and total labels.
' YazdirFaturaDetay writes the grid rows and a totals block into a temporary PDF in the startup
' folder, passes the file to AddHeaderToPDFFaturaDetay, then deletes it. AddHeaderToPDFGenelFatura
' copies every page of a given PDF into a new A4 document, calling PDF_üst_baslikGenelFatura
' before each page. When DemoBoolean is False it stamps an image under every page into a second
' file; otherwise it opens the copy directly. Both methods pick a file name by raising a counter
' until an existing file can be deleted. They also set members that live beyond the call (pdfDoc,
' pdfyazar, arial, font0 to font4).
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.IO
Partial Public Class Frm16FaturaGirisi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Must run on the UI thread, because it reads GridMalzemeler and the total labels directly and
    ''' swaps the form cursor.
    ''' </summary>
    Public Sub YazdirFaturaDetay()
        Me.Cursor = Cursors.WaitCursor
        Dim Dosyavarmı As Boolean
        Dim sayKYT As Integer = 0
        Dim kaytDosyaadı As String = "fatura"
        Dim KayıtDosyaAdi As String
        ' Tries fatura0.pdf first. If that file exists but cannot be deleted (for example because
        ' a viewer holds it open), the exception bumps the counter and fatura1.pdf is tried, and
        ' so on. The loop ends at the first name that is free or was deleted.
        Do
            KayıtDosyaAdi = Application.StartupPath & "\" & kaytDosyaadı & sayKYT & ".pdf"
            Try
                Dosyavarmı = System.IO.File.Exists(KayıtDosyaAdi)
                If Dosyavarmı = True Then
                    System.IO.File.Delete(KayıtDosyaAdi)
                End If
            Catch ex As Exception
                sayKYT = sayKYT + 1
                Continue Do
            End Try
            Exit Do
        Loop

        Dim ustbslkfontboyutu As Integer = 6

        ' A4 is 595 by 842 points. The 104-point top margin keeps the table body below the top
        ' band of every page.
        Dim document As New Document(PageSize.A4, 20, 20, 104, 20)
        Dim belgeAkışı As New FileStream(KayıtDosyaAdi.ToString, FileMode.Create)
        Dim kayıt As PdfWriter = PdfWriter.GetInstance(document, belgeAkışı)
        ' IDENTITY_H with embedding writes Unicode glyphs, so Turkish letters print correctly.
        ' CreateFont throws if Tahoma is not at this fixed path.
        Dim bf As BaseFont = BaseFont.CreateFont("C:\windows\fonts\tahoma.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)

        Dim font12 As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 12, iTextSharp.text.Font.BOLD)
        Dim font9 As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 9, iTextSharp.text.Font.BOLD)
        Dim font8 As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 8, iTextSharp.text.Font.BOLD)

        Dim font7 As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 7, iTextSharp.text.Font.BOLD)
        Dim font8cat As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 8, iTextSharp.text.Font.NORMAL)
        Dim font7cat As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 7, iTextSharp.text.Font.NORMAL)
        Dim font7italic As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 7, iTextSharp.text.Font.ITALIC)
        Dim font6cat As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 6, iTextSharp.text.Font.NORMAL)

        If document.IsOpen = False Then
            document.Open()
        End If

        Dim cell As New PdfPCell(New Phrase("", font9))

        Dim StrYazı As String = ""
        Dim sutunSayısı As Integer = 10
        Dim Grid As New PdfPTable(sutunSayısı)
        Dim SutunGenisligi As Integer()
        Dim sirasayac = 1
        ' A locked width equal to the printable area gives 595 - 20 - 20 = 555 points.
        Grid.TotalWidth = (document.PageSize.Width - document.LeftMargin - document.RightMargin)
        Grid.LockedWidth = True

        ' Relative widths are 2,4,9,4,3,3,3,3,3,4, which sum to 38. Column 2 therefore gets 9/38
        ' of 555, about 131 points.
        ReDim SutunGenisligi(sutunSayısı - 1)
        For i = 0 To sutunSayısı - 1
            If i = 0 Then
                SutunGenisligi(i) = 2
            ElseIf i = 1 Then
                SutunGenisligi(i) = 4
            ElseIf i = 2 Then
                SutunGenisligi(i) = 9
            ElseIf i = 3 Then
                SutunGenisligi(i) = 4
            ElseIf i = sutunSayısı - 1 Then
                SutunGenisligi(i) = 4
            Else
                SutunGenisligi(i) = 3
            End If
        Next
        Grid.SetWidths(SutunGenisligi)


        Dim SutunÖ As Integer = sutunSayısı
        ' Grid2 reuses the same ten relative widths. It is the table that actually gets added to
        ' the document.
        Dim Grid2 As New PdfPTable(SutunÖ)

        Grid2.TotalWidth = (document.PageSize.Width - document.LeftMargin - document.RightMargin)
        Grid2.LockedWidth = True
        Grid2.SetWidths(SutunGenisligi)

        Dim topTutar As Double = 0
        Dim topKDV As Double = 0
        Dim topTotTutar As Double = 0
        Dim topTutar10 As Double = 0
        Dim topTotTutar10 As Double = 0
        Dim topTutar20 As Double = 0

        ' Every row is printed, including rows that MalzemeAra has hidden, because Visible is
        ' never checked.
        With GridMalzemeler
            For i = 0 To .Rows.Count - 1
                For o = 0 To .ColumnCount - 1
                    ' Grid columns 4 to 6 are skipped. A row yields exactly ten cells only when
                    ' the grid has 13 columns; otherwise cells wrap onto the next table row.
                    If o < 4 Or o > 6 Then
                        If o > 6 Then
                            ' Columns after 6 are parsed with CDbl and formatted to two decimals
                            ' with digit grouping. An empty or non-numeric cell throws here and
                            ' aborts the export.
                            StrYazı = FormatNumber(CDbl(.Rows(i).Cells(o).Value.ToString), 2, , , True)
                        Else
                            StrYazı = .Rows(i).Cells(o).Value.ToString
                        End If
                        ' The stored value of column 0 is replaced by a running counter. Printed
                        ' rows are therefore numbered 1, 2, 3 in grid order.
                        If o = 0 Then
                            StrYazı = sirasayac
                            sirasayac = sirasayac + 1
                        End If

                        cell = New PdfPCell(New Phrase(StrYazı, font7cat))
                        cell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                        cell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                        ' Because columns 4 to 6 never reach this point, only the numeric columns
                        ' 7 and up are right-aligned.
                        If o > 3 Then
                            cell.HorizontalAlignment = PdfPCell.ALIGN_RIGHT
                        End If

                        cell.MinimumHeight = 15
                        cell.BorderWidth = 0.3
                        Grid2.AddCell(cell)
                    End If
                Next
            Next

        End With
        document.Add(Grid2)

        'toplamlar tablosu
        Dim topTaban1 As New PdfPTable(3)
        Dim SutunGen As Single()

        topTaban1.TotalWidth = (document.PageSize.Width - document.LeftMargin - document.RightMargin)
        topTaban1.LockedWidth = True
        topTaban1.SpacingBefore = 5

        SutunGen = New Single() {4, 3, 1}

        topTaban1.SetWidths(SutunGen)
        StrYazı = ""
        cell = New PdfPCell(New Phrase(StrYazı, font7))
        cell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        cell.HorizontalAlignment = PdfPCell.ALIGN_RIGHT
        cell.MinimumHeight = 15
        cell.BorderWidth = 0
        topTaban1.AddCell(cell)

        StrYazı = "Toplam Tutar"
        cell = New PdfPCell(New Phrase(StrYazı, font7))
        cell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        cell.HorizontalAlignment = PdfPCell.ALIGN_RIGHT
        cell.MinimumHeight = 15
        cell.BorderWidth = 0.3
        topTaban1.AddCell(cell)
        ' The label text is parsed with CDbl under the current culture and reformatted to two
        ' decimals. A label that is empty or non-numeric throws.
        StrYazı = LBLtopTutar.Text
        cell = New PdfPCell(New Phrase(FormatNumber(CDbl(StrYazı.ToString), 2, , , True), font7))
        cell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        cell.HorizontalAlignment = PdfPCell.ALIGN_RIGHT
        cell.MinimumHeight = 15
        cell.BorderWidth = 0.3
        topTaban1.AddCell(cell)

        StrYazı = ""
        cell = New PdfPCell(New Phrase(StrYazı, font7))
        cell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        cell.HorizontalAlignment = PdfPCell.ALIGN_RIGHT
        cell.MinimumHeight = 15
        cell.BorderWidth = 0
        topTaban1.AddCell(cell)

        StrYazı = "Toplam KDV %1"
        cell = New PdfPCell(New Phrase(StrYazı, font7))
        cell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        cell.HorizontalAlignment = PdfPCell.ALIGN_RIGHT
        cell.MinimumHeight = 15
        cell.BorderWidth = 0.3
        topTaban1.AddCell(cell)
        StrYazı = LblTopKDV1.Text
        cell = New PdfPCell(New Phrase(FormatNumber(CDbl(StrYazı.ToString), 2, , , True), font7))
        cell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        cell.HorizontalAlignment = PdfPCell.ALIGN_RIGHT
        cell.MinimumHeight = 15
        cell.BorderWidth = 0.3
        topTaban1.AddCell(cell)

        StrYazı = ""
        cell = New PdfPCell(New Phrase(StrYazı, font7))
        cell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        cell.HorizontalAlignment = PdfPCell.ALIGN_RIGHT
        cell.MinimumHeight = 15
        cell.BorderWidth = 0
        topTaban1.AddCell(cell)

        StrYazı = "Toplam KDV %10"
        cell = New PdfPCell(New Phrase(StrYazı, font7))
        cell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        cell.HorizontalAlignment = PdfPCell.ALIGN_RIGHT
        cell.MinimumHeight = 15
        cell.BorderWidth = 0.3
        topTaban1.AddCell(cell)
        StrYazı = LblTopKDV10.Text
        cell = New PdfPCell(New Phrase(FormatNumber(CDbl(StrYazı.ToString), 2, , , True), font7))
        cell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        cell.HorizontalAlignment = PdfPCell.ALIGN_RIGHT
        cell.MinimumHeight = 15
        cell.BorderWidth = 0.3
        topTaban1.AddCell(cell)

        StrYazı = ""
        cell = New PdfPCell(New Phrase(StrYazı, font7))
        cell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        cell.HorizontalAlignment = PdfPCell.ALIGN_RIGHT
        cell.MinimumHeight = 15
        cell.BorderWidth = 0
        topTaban1.AddCell(cell)

        StrYazı = "Toplam KDV %20"
        cell = New PdfPCell(New Phrase(StrYazı, font7))
        cell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        cell.HorizontalAlignment = PdfPCell.ALIGN_RIGHT
        cell.MinimumHeight = 15
        cell.BorderWidth = 0.3
        topTaban1.AddCell(cell)
        StrYazı = LblTopKDV20.Text
        cell = New PdfPCell(New Phrase(FormatNumber(CDbl(StrYazı.ToString), 2, , , True), font7))
        cell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        cell.HorizontalAlignment = PdfPCell.ALIGN_RIGHT
        cell.MinimumHeight = 15
        cell.BorderWidth = 0.3
        topTaban1.AddCell(cell)

        StrYazı = ""
        cell = New PdfPCell(New Phrase(StrYazı, font7))
        cell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        cell.HorizontalAlignment = PdfPCell.ALIGN_RIGHT
        cell.MinimumHeight = 15
        cell.BorderWidth = 0
        topTaban1.AddCell(cell)

        StrYazı = "Toplam KDV"
        cell = New PdfPCell(New Phrase(StrYazı, font7))
        cell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        cell.HorizontalAlignment = PdfPCell.ALIGN_RIGHT
        cell.MinimumHeight = 15
        cell.BorderWidth = 0.3
        topTaban1.AddCell(cell)
        StrYazı = LBLtopKDV.Text
        cell = New PdfPCell(New Phrase(FormatNumber(CDbl(StrYazı.ToString), 2, , , True), font7))
        cell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        cell.HorizontalAlignment = PdfPCell.ALIGN_RIGHT
        cell.MinimumHeight = 15
        cell.BorderWidth = 0.3
        topTaban1.AddCell(cell)

        ' The grand-total row is taller, at 25 points instead of 15.
        StrYazı = ""
        cell = New PdfPCell(New Phrase(StrYazı, font7))
        cell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        cell.HorizontalAlignment = PdfPCell.ALIGN_RIGHT
        cell.MinimumHeight = 25
        cell.BorderWidth = 0
        topTaban1.AddCell(cell)

        StrYazı = "KDV DAHİL TOPLAM TUTAR"
        cell = New PdfPCell(New Phrase(StrYazı, font7))
        cell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        cell.HorizontalAlignment = PdfPCell.ALIGN_RIGHT
        cell.MinimumHeight = 25
        cell.BorderWidth = 0.3
        topTaban1.AddCell(cell)
        StrYazı = LBLgenToplam.Text
        cell = New PdfPCell(New Phrase(FormatNumber(CDbl(StrYazı.ToString), 2, , , True), font7))
        cell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        cell.HorizontalAlignment = PdfPCell.ALIGN_RIGHT
        cell.MinimumHeight = 25
        cell.BorderWidth = 0.3
        topTaban1.AddCell(cell)

        ' The grand total is passed to ParaCevir and prefixed with "YALNIZ". The resulting cell
        ' spans all three columns, so it fills a full row by itself.
        Dim strYazıYalnız As String = "YALNIZ   " & ParaCevir(CDbl(LBLgenToplam.Text))
        cell = New PdfPCell(New Phrase(strYazıYalnız, font8))
        cell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        cell.VerticalAlignment = PdfPCell.ALIGN_CENTER
        cell.Border = 0
        cell.Colspan = 3
        topTaban1.AddCell(cell)

        document.Add(topTaban1)
        ' The document must be closed so the PDF is complete on disk before
        ' AddHeaderToPDFFaturaDetay reads it.
        document.Close()
        belgeAkışı.Close()

        AddHeaderToPDFFaturaDetay(KayıtDosyaAdi)

        ' The temporary file is deleted only after the header routine returns, so that routine
        ' must finish with the file before returning.
        Dosyavarmı = System.IO.File.Exists(KayıtDosyaAdi)
        If Dosyavarmı = True Then
            System.IO.File.Delete(KayıtDosyaAdi)
        End If
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Filters the grid on column 2 with every keystroke.
    ''' </summary>
    Private Sub TxtMalzemeAdi_TextChanged(sender As Object, e As EventArgs) Handles TxtMalzemeAdi.TextChanged
        MalzemeAra(2)
    End Sub
    ''' <summary>
    ''' Shows only rows whose cell in column xSütunno starts with the typed text, ignoring case
    ''' under the invariant culture. An empty text box matches every row, because IndexOf of an
    ''' empty string returns 0.
    ''' </summary>
    Public Sub MalzemeAra(xSütunno As Integer)
        Try
            For Each row As DataGridViewRow In GridMalzemeler.Rows
                Dim celValue As String = CStr(row.Cells(xSütunno).Value)

                If celValue.IndexOf(TxtMalzemeAdi.Text, StringComparison.InvariantCultureIgnoreCase) = 0 Then
                    row.Visible = True
                Else
                    row.Visible = False
                End If
            Next
        Catch ex As Exception

        End Try

    End Sub

    Private Sub BtnYazdirGenel_Click(sender As Object, e As EventArgs) Handles BtnYazdirGenel.Click
        YazdirFaturaGenel()
    End Sub

    ''' <summary>
    ''' KayıtDosyaAdi must name an existing, closed PDF. It is only read here.
    ''' </summary>
    Public Sub AddHeaderToPDFGenelFatura(KayıtDosyaAdi As String)
        Dim Dosyavarmı As Boolean = False
        Dim pageNumber As Integer = 0
        Dim raporadı As String = String.Empty

        Dim Reader As PdfReader = Nothing
        Dim i As Integer = 0
        Dim cb As PdfContentByte = Nothing
        Dim page As PdfImportedPage = Nothing
        Dim rotazyon As Integer = 0
        Dim mainFont As iTextSharp.text.Font = FontFactory.GetFont("Helvetica", 12, iTextSharp.text.Font.BOLD, BaseColor.BLUE)


        Dim sayKYT As Integer = 0
        Dim kaytDosyaadı As String = "fatura_tutarları"
        Dim KayıtDosyaAdi1 As String
        ' Uses the same naming loop as YazdirFaturaDetay, so a locked fatura_tutarları0.pdf leads
        ' to fatura_tutarları1.pdf.
        Do
            KayıtDosyaAdi1 = Application.StartupPath & "\" & kaytDosyaadı & sayKYT & ".pdf"
            Try
                Dosyavarmı = System.IO.File.Exists(KayıtDosyaAdi1)
                If Dosyavarmı = True Then
                    System.IO.File.Delete(KayıtDosyaAdi1)
                End If
            Catch ex As Exception
                sayKYT = sayKYT + 1
                Continue Do
            End Try
            Exit Do
        Loop

        KurumBilgileriYükleme()

        Reader = New PdfReader(KayıtDosyaAdi)
        i = Reader.NumberOfPages

        pdfDoc = New Document(PageSize.A4, 20, 20, 20, 20)
        ' OpenOrCreate starts from an empty file here, because the loop above has deleted any
        ' earlier file with this name.
        Dim belgeAkışı As New FileStream(KayıtDosyaAdi1, FileMode.OpenOrCreate)
        pdfyazar = PdfWriter.GetInstance(pdfDoc, belgeAkışı)

        arial = iTextSharp.text.pdf.BaseFont.CreateFont("C:\windows\fonts\arial.ttf", iTextSharp.text.pdf.BaseFont.IDENTITY_H, iTextSharp.text.pdf.BaseFont.EMBEDDED)
        font0 = New iTextSharp.text.Font(arial, 18, iTextSharp.text.Font.BOLD)
        font1 = New iTextSharp.text.Font(arial, 8, iTextSharp.text.Font.BOLD)
        font2 = New iTextSharp.text.Font(arial, 7, iTextSharp.text.Font.BOLD)
        font3 = New iTextSharp.text.Font(arial, 7, iTextSharp.text.Font.NORMAL)
        font4 = New iTextSharp.text.Font(arial, 6, iTextSharp.text.Font.NORMAL)

        ' Creation date and producer metadata are added before Open, since iTextSharp writes
        ' document info when the document opens.
        With pdfDoc
            .AddCreationDate()
            .AddProducer()
            .Open()
        End With

        cb = pdfyazar.DirectContent
        ' For each source page, PDF_üst_baslikGenelFatura is called with the total page count i,
        ' not the current page number. The imported page is then drawn on the direct content, and
        ' NewPage moves on. One page is produced per source page.
        For pagenumzr1 As Integer = 1 To i
            PDF_üst_baslikGenelFatura(i)
            If Not i < pagenumzr1 Then
                Dim pageno = pagenumzr1
                page = pdfyazar.GetImportedPage(Reader, pageno)
                rotazyon = Reader.GetPageRotation(pageno)
                ' A page rotated by 90 is drawn with the matrix (0,-1,1,0) shifted up by its
                ' rotated height to turn it back upright. A page rotated by 270 uses the opposite
                ' rotation with a fixed offset of width+60 and -30. All other pages are placed at
                ' the origin unchanged.
                If rotazyon = 90 Then
                    cb.AddTemplate(page, 0, -1.0F, 1.0F, 0, 0, Reader.GetPageSizeWithRotation(pageno).Height)
                ElseIf rotazyon = 270 Then
                    cb.AddTemplate(page, 0, 1.0F, -1.0F, 0, Reader.GetPageSizeWithRotation(pageno).Width + 60, -30)
                Else
                    cb.AddTemplate(page, 0, 0)
                End If
            End If
            pdfDoc.NewPage()
        Next
        Reader.Close()
        pdfDoc.Close()
        belgeAkışı.Close()


        ' When DemoBoolean is False, the copy is stamped with itk.jpg from the startup folder into
        ' itkdemorapor.pdf. The intermediate file is then deleted and the stamped file is opened.
        If DemoBoolean = False Then
            Dim pdfReader As PdfReader = Nothing
            Dim pdfStamper As PdfStamper = Nothing
            Dim imageNesnesi As iTextSharp.text.Image = Nothing
            Dim pdfContentNesnesi As PdfContentByte = Nothing
            Dim RectangleBoyuts As iTextSharp.text.Rectangle = Nothing
            Dim xe As Single
            Dim ye As Single
            Dim sayfaBoyutu As Integer = 0
            Const resimYolu As String = "itk.jpg"
            Const DosyaYolu As String = "itkdemorapor.pdf"
            Dim yeniDosyaYolu As String = Application.StartupPath & "\" & resimYolu
            Dim DosyaAdi1 As String = Application.StartupPath & "\" & DosyaYolu

            pdfReader = New PdfReader(KayıtDosyaAdi1)
            RectangleBoyuts = pdfReader.GetPageSizeWithRotation(1)
            Dim damgaAkışı As New FileStream(DosyaAdi1, FileMode.Create)
            pdfStamper = New PdfStamper(pdfReader, damgaAkışı)

            Dosyavarmı = System.IO.File.Exists(yeniDosyaYolu)
            ' Without itk.jpg a warning is shown, the intermediate file is deleted, and the method
            ' exits without opening anything.
            If Dosyavarmı = False Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
                Dosyavarmı = System.IO.File.Exists(KayıtDosyaAdi1)
                If Dosyavarmı = True Then
                    System.IO.File.Delete(KayıtDosyaAdi1)
                End If
                Exit Sub
            Else
                imageNesnesi = iTextSharp.text.Image.GetInstance(yeniDosyaYolu)
                ' An image larger than the first page in either dimension is scaled to fit and
                ' then centred. For example, 800x600 on a 595x842 page scales by 0.74375 to
                ' 595x446.25, giving xe = 0 and ye = 197.875. A smaller image is centred at its
                ' natural size.
                If ((imageNesnesi.Width > RectangleBoyuts.Width) _
                            OrElse ((imageNesnesi.Height > RectangleBoyuts.Height))) Then
                    imageNesnesi.ScaleToFit(RectangleBoyuts.Width, RectangleBoyuts.Height)
                    xe = (RectangleBoyuts.Width - imageNesnesi.ScaledWidth) / 2
                    ye = (RectangleBoyuts.Height - imageNesnesi.ScaledHeight) / 2
                Else
                    xe = (RectangleBoyuts.Width - imageNesnesi.Width) / 2
                    ye = (RectangleBoyuts.Height - imageNesnesi.Height) / 2
                End If
                ' The position is computed once from page 1's size and reused on every page, so
                ' pages of a different size get the image at the same coordinates.
                imageNesnesi.SetAbsolutePosition(xe, ye)
                sayfaBoyutu = pdfReader.NumberOfPages
                For SayfaNumzr = 1 To sayfaBoyutu
                    ' GetUnderContent places the image beneath the existing page content, so the
                    ' invoice text stays drawn on top of it.
                    pdfContentNesnesi = pdfStamper.GetUnderContent(SayfaNumzr)
                    pdfContentNesnesi.AddImage(imageNesnesi)
                Next
                pdfStamper.Close()
                damgaAkışı.Close()
                Reader.Close()
                If System.IO.File.Exists(KayıtDosyaAdi1) Then
                    System.IO.File.Delete(KayıtDosyaAdi1)
                End If
                BelgeAç(DosyaAdi1)
            End If
        Else
            ' When DemoBoolean is True, the unstamped copy is opened as is and kept on disk.
            BelgeAç(KayıtDosyaAdi1)
        End If
    End Sub

End Class
