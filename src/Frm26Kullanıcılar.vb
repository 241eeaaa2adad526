' Shows a user activity log in a grid and exports it to PDF. Button2 reads rows from the
' kullanıcılar table through ADODB and colours each grid row by its islem value. Button4 runs
' Yazdir, which writes the grid rows as one table into an intermediate PDF and passes that file to
' AddHeaderToPDF. AddHeaderToPDF copies each page into a second PDF and draws a title, the column
' header row and a page counter on each page. It can also stamp an image under every page, then
' opens the result. PDF_üst_baslik reads the fields pdfDoc and pdfyazar, so it only works while
' AddHeaderToPDF has its document open.
Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html

Public Class Frm26Kullanıcılar
    ''' <summary>
    ''' Holds the text of the cell Yazdir is currently writing.
    ''' </summary>
    Dim Yazi As String
    ''' <summary>
    ''' pdfDoc and pdfyazar are replaced on every AddHeaderToPDF call and are read by PDF_üst_baslik
    ''' for page size, margins and page number.
    ''' </summary>
    Dim pdfDoc As Document
    Dim pdfyazar As PdfWriter
    ''' <summary>
    ''' The Arial base font and the fonts built from it are recreated on each AddHeaderToPDF call.
    ''' </summary>
    Dim arial As BaseFont
    Dim font0, font1, font2, font3, font4 As Font
    ''' <summary>
    ''' Set by PDF_üst_baslik to the writer's direct content before it draws the page counter.
    ''' </summary>
    Dim cb As PdfContentByte
    Dim txt As Phrase

    Private Sub Frm26Kullanıcılar_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = AnaFrm.Icon

        ' Sizes the form to three quarters of the primary screen and centres it, e.g. 1920x1080
        ' gives 1440x810 at (240,135).
        Dim fx As Integer = Screen.PrimaryScreen.Bounds.Width
        Dim fy As Integer = Screen.PrimaryScreen.Bounds.Height
        Me.Size = New Size(fx - fx / 4, fy - fy / 4)
        Me.Location = New Point(fx / 8, fy / 8)

        ' Only a "Genel" login can open the sub-user form, and export stays disabled until a load
        ' has produced rows.
        Button1.Enabled = False
        If KullanıcıTipi = "Genel" Then Button1.Enabled = True
        Button4.Enabled = False
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim frmx As New Frm27AltKullanıcılar
        frmx.ShowDialog()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Opens the connection before the query and closes it after the grid is filled.
        Call BaglantıAcKul()
        With GridKullanıclar
            .Rows.Clear()
            Dim SQL1 As String = ""
            ' "Genel" sees every row; "AltKullanıcı" sees only rows whose kultipi and kuladi match
            ' the login, with single quotes doubled so the values stay inside the SQL literals.
            If KullanıcıTipi = "Genel" Then
                SQL1 = "Select * from kullanıcılar"
            ElseIf KullanıcıTipi = "AltKullanıcı" Then
                SQL1 = "Select * from kullanıcılar where kultipi='" & Replace(KullanıcıTipi, "'", "''") & "' and kuladi='" & Replace(KulAdı, "'", "''") & "'"
            Else
                MsgBox("Programa giriş yapılırken Kullanıcı Tipi seçilmedi.", MsgBoxStyle.Critical, "UYARI")
                Exit Sub
            End If
            rs = New ADODB.Recordset
            rs.Open(SQL1, connKUL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' EOF and BOF both true means the recordset is empty, so the loop is skipped and the
            ' grid stays cleared.
            If Not (rs.EOF And rs.BOF) Then
                rs.MoveFirst()
                While Not rs.EOF
                    ' Recomputed from the row count on each pass, so column 0 holds a 1-based
                    ' sequence number and the new row's index is satırsayısı - 1.
                    Dim satırsayısı As Integer = .Rows.Count + 1
                    Dim satır() = {satırsayısı.ToString()}
                    .Rows.Add(satır)
                    .Rows(satırsayısı - 1).Cells(1).Value = rs.Fields("kultipi").Value
                    ' Appending "" turns a DBNull field into an empty string.
                    .Rows(satırsayısı - 1).Cells(2).Value = rs.Fields("kuladi").Value & ""
                    .Rows(satırsayısı - 1).Cells(3).Value = rs.Fields("islem").Value & ""
                    .Rows(satırsayısı - 1).Cells(4).Value = rs.Fields("tarih").Value & ""
                    ' Rows with "Giriş" turn light green, rows with "Çıkış" light pink, and any
                    ' other value yellow.
                    If .Rows(satırsayısı - 1).Cells(3).Value & "" = "Giriş" Then
                        .Rows(satırsayısı - 1).DefaultCellStyle.BackColor = Color.LightGreen
                    ElseIf .Rows(satırsayısı - 1).Cells(3).Value & "" = "Çıkış" Then
                        .Rows(satırsayısı - 1).DefaultCellStyle.BackColor = Color.LightPink
                    Else
                        .Rows(satırsayısı - 1).DefaultCellStyle.BackColor = Color.Yellow
                    End If
                    satırsayısı += 1
                    rs.MoveNext()
                End While
            End If
            rs.Close()
            rs = Nothing
            ' Export is enabled once a load returns at least one row.
            If .Rows.Count > 0 Then Button4.Enabled = True
        End With
        Call BaglantıKapatKul()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Yazdir()
    End Sub
    ''' <summary>
    ''' KayıtDosyaAdi is the PDF written by Yazdir; its pages are re-laid onto new pages that carry
    ''' the header and counter.
    ''' </summary>
    Public Sub AddHeaderToPDF(ByVal KayıtDosyaAdi As String)
        Dim mevcutolusturdu As Boolean = False
        Dim originalPagesPath As String = String.Empty
        Dim originalPages As PdfReader = Nothing
        Dim originalPageCount As Integer
        Dim stamper As PdfContentByte = Nothing
        Dim template As PdfImportedPage
        Dim rotation As Integer = Nothing
        Dim fontBaslik As Font = FontFactory.GetFont(FontFactory.HELVETICA, 12, iTextSharp.text.Font.BOLD, BaseColor.BLUE)
        Dim pgy As Integer = 0
' Builds kullanıcı_islemleri plus a counter in the startup folder. If deleting an existing file
' throws, for example because it is open in a viewer, the counter goes up and the next name is
' tried, e.g. kullanıcı_islemleri0.pdf then kullanıcı_islemleri1.pdf.
TekrarEvrak:
        Dim dkadi As String = "kullanıcı_islemleri"
        Dim kayıteklsrcyol As String
        Dim uygulamayolu As Integer = 10
        kayıteklsrcyol = Application.StartupPath & "\" & dkadi & pgy & ".pdf"
        Try
            Dim fvarmi As Boolean = File.Exists(kayıteklsrcyol)
            If fvarmi = True Then
                File.Delete(kayıteklsrcyol)
            End If
        Catch ex As Exception
            pgy += 1
            GoTo TekrarEvrak
        End Try
        Call KurumBilgileriYükleme()
        originalPages = New PdfReader(KayıtDosyaAdi)
        originalPageCount = originalPages.NumberOfPages
        ' The 20-point top margin places the header tables inside the band left empty by Yazdir's
        ' 80-point top margin on the source pages.
        pdfDoc = New Document(PageSize.A4, 20, 20, 20, 20)
        Dim belgeAkışı As New FileStream(kayıteklsrcyol, FileMode.OpenOrCreate)
        pdfyazar = PdfWriter.GetInstance(pdfDoc, belgeAkışı)
        ' Identity-H with embedding lets Turkish characters render in the output.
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
        ' Loop through each page of the original document
        stamper = pdfyazar.DirectContent
        ' For each source page, the header and counter are drawn first, then the imported page is
        ' painted over the same page before NewPage. Rotation 90 uses matrix (0,-1,1,0) shifted up
        ' by the rotated height; rotation 270 uses (0,1,-1,0) shifted by width+60 and -30; any
        ' other rotation places the page at the origin.
        For i As Integer = 1 To originalPageCount
            ' Get the original page and copy it to the new doc
            ' Get the original rotation of the page 
            ' Get content from original page
            ' Change the page orientation based on original page format
            PDF_üst_baslik(originalPageCount)
            If originalPageCount >= i Then
                Dim currentPageNumber As Integer = i
                template = pdfyazar.GetImportedPage(originalPages, currentPageNumber)
                rotation = originalPages.GetPageRotation(currentPageNumber)
                If rotation = 90 Then
                    stamper.AddTemplate(template, 0, -1.0F, 1.0F, 0, 0, originalPages.GetPageSizeWithRotation(currentPageNumber).Height)
                ElseIf rotation = 270 Then
                    stamper.AddTemplate(template, 0, 1.0F, -1.0F, 0, originalPages.GetPageSizeWithRotation(currentPageNumber).Width + 60, -30)
                Else
                    stamper.AddTemplate(template, 0, 0)
                End If
            End If

            pdfDoc.NewPage()
        Next
        ' The reader is closed first, then closing the document flushes the writer, then the file
        ' stream is released.
        originalPages.Close()
        pdfDoc.Close()
        belgeAkışı.Close()
        ' When DemoBoolean is False, the output is copied to itkdemorapor.pdf with itk.jpg under
        ' every page, and only that copy is opened; otherwise the generated file is opened
        ' directly.
        If DemoBoolean = False Then
            Dim okuyucu As PdfReader = Nothing
            Dim mühürleyici As PdfStamper = Nothing
            Dim mühür As iTextSharp.text.Image = Nothing
            Dim icerik As PdfContentByte = Nothing
            Dim önbakış As Rectangle = Nothing
            Dim xperc As Single
            Dim yperc As Single
            Dim sayfasayisi As Integer = 0
            Dim itkaltdemoresmi As String = Application.StartupPath & "\itk.jpg"
            Dim itkdemoraporyolu As String = Application.StartupPath & "\itkdemorapor.pdf"
            okuyucu = New PdfReader(kayıteklsrcyol)
            önbakış = okuyucu.GetPageSizeWithRotation(1)
            Dim damgaAkışı As New FileStream(itkdemoraporyolu, FileMode.Create)
            mühürleyici = New PdfStamper(okuyucu, damgaAkışı)
            ' Without the image, a message is shown, the generated file is deleted and nothing is
            ' opened.
            mevcutolusturdu = File.Exists(itkaltdemoresmi)
            If mevcutolusturdu = False Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
                mevcutolusturdu = File.Exists(kayıteklsrcyol)
                If mevcutolusturdu = True Then File.Delete(kayıteklsrcyol)
                Exit Sub
            End If
            mühür = iTextSharp.text.Image.GetInstance(itkaltdemoresmi)
            ' Centres the image on the first page's size. If it is larger in either dimension, it
            ' is scaled to fit first. E.g. on A4 (595x842) a 400x200 image sits at
            ' x=(595-400)/2=97.5, y=(842-200)/2=321.
            If mühür.Width > önbakış.Width OrElse mühür.Height > önbakış.Height Then
                mühür.ScaleToFit(önbakış.Width, önbakış.Height)
                xperc = (önbakış.Width - mühür.ScaledWidth) / 2
                yperc = (önbakış.Height - mühür.ScaledHeight) / 2
            Else
                xperc = (önbakış.Width - mühür.Width) / 2
                yperc = (önbakış.Height - mühür.Height) / 2
            End If
            mühür.SetAbsolutePosition(xperc, yperc)
            sayfasayisi = okuyucu.NumberOfPages
            For i As Integer = 1 To sayfasayisi
                ' Under-content places the image beneath the existing text, so the report stays
                ' readable on top of it.
                icerik = mühürleyici.GetUnderContent(i)
                icerik.AddImage(mühür)
            Next
            mühürleyici.Close()
            damgaAkışı.Close()
            originalPages.Close()
            ' The unstamped file is removed so only the stamped copy remains.
            mevcutolusturdu = System.IO.File.Exists(kayıteklsrcyol)
            If mevcutolusturdu = True Then
                File.Delete(kayıteklsrcyol)
            End If
            BelgeAç(itkdemoraporyolu)
        Else
            BelgeAç(kayıteklsrcyol)
        End If
        uygulamayolu = 100
    End Sub
    ''' <summary>
    ''' Adds a one-column title table and a header row built from the grid's column header texts to
    ''' pdfDoc, then draws "Sayfa n / total" near the bottom right. Tables are sized to the page
    ''' width minus the margins, 555 points on A4 with 20-point margins.
    ''' </summary>
    Private Sub PDF_üst_baslik(ByVal xSayfaSayısı As Integer)
        Dim baseFont2 As BaseFont = BaseFont.CreateFont("C:\windows\fonts\tahoma.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)
        Dim font1 As Font = New Font(baseFont2, 14, iTextSharp.text.Font.BOLD)
        Dim font2 As Font = New Font(baseFont2, 9, iTextSharp.text.Font.BOLD)
        Dim font3 As Font = New Font(baseFont2, 8, iTextSharp.text.Font.BOLD)
        Dim RowHeight As Integer = 25
        Dim R1 As New BaseColor(Color.LightBlue)
        Dim pdftablo As PdfPTable = New PdfPTable(1)
        pdftablo.SpacingAfter = 1.0F
        pdftablo.TotalWidth = pdfDoc.PageSize().Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
        pdftablo.LockedWidth = True
        Dim widths As Single() = {1.0F}
        pdftablo.SetWidths(widths)
        Dim cell As New PdfPCell(New Phrase("İHALE TAKİP" & vbCrLf & "KULLANICI İŞLEM KAYITLARI", font1))
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.BorderWidth = 0.0F
        pdftablo.AddCell(cell)
        pdfDoc.Add(pdftablo)
        Dim utlbkno As Integer = GridKullanıclar.Columns.Count
        Dim ColumnHeaderText As String
        Dim pdfTableX As New PdfPTable(utlbkno)
        pdfTableX.WidthPercentage = 100
        pdfTableX.SpacingAfter = 1.0F
        pdfTableX.TotalWidth = pdfDoc.PageSize().Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
        pdfTableX.LockedWidth = True
        ' Relative widths give column 0 weight 1, column 3 weight 4 and the rest weight 2. With 5
        ' columns (1,2,2,4,2 of 11), column 3 gets 4/11 of 555 ≈ 202 points; these match Yazdir so
        ' headers line up with the data below.
        Dim relativeWidths As Integer() = New Integer(utlbkno - 1) {}
        For ic As Integer = 0 To utlbkno - 1
            If ic = 0 Then
                relativeWidths(ic) = 1
            ElseIf ic = 3 Then
                relativeWidths(ic) = 4
            Else
                relativeWidths(ic) = 2
            End If
        Next
        pdfTableX.SetWidths(relativeWidths)
        With GridKullanıclar
            For x As Integer = 0 To .ColumnCount - 1
                ColumnHeaderText = .Columns(x).HeaderText & ""
                cell = New PdfPCell(New Phrase(ColumnHeaderText.ToString(), font3))
                cell.HorizontalAlignment = Element.ALIGN_CENTER
                cell.VerticalAlignment = Element.ALIGN_MIDDLE
                cell.MinimumHeight = RowHeight
                cell.BorderWidth = 0.2F
                cell.BackgroundColor = R1
                pdfTableX.AddCell(cell)
            Next
        End With
        pdfDoc.Add(pdfTableX)
        ' PageNumber is the page being written, and xSayfaSayısı is the source page count, e.g.
        ' "Sayfa 2 / 3".
        Dim SayfaX As String = "Sayfa " & pdfyazar.PageNumber & " / " & xSayfaSayısı
        Dim PageWidth As Single = baseFont2.GetWidthPoint(SayfaX, 8)
        Dim bfHelveticaB As BaseFont = BaseFont.CreateFont(BaseFont.HELVETICA, BaseFont.CP1252, BaseFont.NOT_EMBEDDED)
        cb = pdfyazar.DirectContent
        Dim tp As PdfTemplate = cb.CreateTemplate(100, 100)
        Dim tp2 As PdfTemplate = cb.CreateTemplate(10, 10)
        ' The counter starts 60 points left of the right edge and 10 points above the bottom,
        ' x=535 and y=10 on A4.
        Dim posX As Single = pdfDoc.PageSize.GetRight(60)
        Dim posY As Single = pdfDoc.PageSize.GetBottom(10)
        cb.BeginText()
        cb.SetFontAndSize(bfHelveticaB, 8)
        cb.SetTextMatrix(posX, posY)
        cb.ShowText(SayfaX)
        cb.EndText()
        ' The width is measured again in Helvetica, the font actually drawn, so tp2 is placed
        ' right after the counter text.
        PageWidth = bfHelveticaB.GetWidthPoint(SayfaX, 8)
        cb.AddTemplate(tp2, posX + PageWidth, posY)
    End Sub

    ''' <summary>
    ''' Writes every grid cell, including the sequence column, as a table into kullanıcıislemleri
    ''' plus a counter. It uses the same retry-on-delete-failure naming as AddHeaderToPDF, hands the
    ''' file to AddHeaderToPDF and then deletes it.
    ''' </summary>
    Sub Yazdir()
        Dim mevcutkontrol As Boolean
        Dim tekrarsayisi As Integer = 0
        Dim kayıtdosyaismi As String = "kullanıcıislemleri"
        Dim fna As String
TekrarFolder:
        Dim uygulamaklasoryolu As Integer = 10
        fna = Application.StartupPath & "\" & kayıtdosyaismi & tekrarsayisi & ".pdf"
        Try
            mevcutkontrol = File.Exists(fna)
            If mevcutkontrol = True Then
                File.Delete(fna)
            End If
        Catch ex As Exception
            tekrarsayisi += 1
            GoTo TekrarFolder
        End Try
        Dim HücreYüksekliği As Integer = 6
        Dim RowHeight As Integer = 15
        Dim baseFonty As BaseFont = BaseFont.CreateFont("C:\windows\fonts\tahoma.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)
        Dim fontbaslik As Font = New Font(baseFonty, 12, iTextSharp.text.Font.BOLD)
        Dim font1 As Font = New Font(baseFonty, 8, iTextSharp.text.Font.BOLD)
        Dim font2 As Font = New Font(baseFonty, 8, iTextSharp.text.Font.NORMAL)
        Dim utlbkno As Integer = GridKullanıclar.Columns.Count
        ' The 80-point top margin keeps the top of every page free for the header that
        ' AddHeaderToPDF adds later.
        Dim doc As Document = New Document(PageSize.A4, 20, 20, 80, 20)
        Dim belgeAkışı As New FileStream(fna.ToString(), FileMode.OpenOrCreate)
        PdfWriter.GetInstance(doc, belgeAkışı)
        If doc.IsOpen = False Then doc.Open()
        ' Uses the same weights as PDF_üst_baslik so the data columns align with the header row
        ' drawn above them.
        Dim relativeWidths As Integer() = New Integer(utlbkno - 1) {}
        For ic As Integer = 0 To utlbkno - 1
            If ic = 0 Then
                relativeWidths(ic) = 1
            ElseIf ic = 3 Then
                relativeWidths(ic) = 4
            Else
                relativeWidths(ic) = 2
            End If
        Next
        Dim toplampara As Double = 0
        Dim pages As Integer = 1
        Dim pdfTable As PdfPTable = New PdfPTable(utlbkno)
        pdfTable.TotalWidth = doc.PageSize().Width - doc.LeftMargin - doc.RightMargin
        pdfTable.LockedWidth = True
        pdfTable.SpacingAfter = 1.0F
        pdfTable.SetWidths(relativeWidths)
        Dim rowcount As Integer = 1
        Dim cell As PdfPCell = New PdfPCell(New Phrase("", fontbaslik))
        With GridKullanıclar
            For aa As Integer = 0 To .Rows.Count - 1
                For ix As Integer = 0 To .ColumnCount - 1
                    ' Appending "" turns an empty cell value into an empty string.
                    Yazi = .Rows(aa).Cells(ix).Value & ""
                    cell = New PdfPCell(New Phrase(Yazi, font2))
                    cell.MinimumHeight = RowHeight
                    cell.BorderWidth = 0.2F
                    cell.HorizontalAlignment = Element.ALIGN_LEFT
                    cell.VerticalAlignment = Element.ALIGN_MIDDLE
                    pdfTable.AddCell(cell)
                    ' Val takes the leading numeric part of the last column's text and gives 0
                    ' when there is none.
                    If ix = .ColumnCount - 1 Then toplampara += Val(Yazi)
                Next
            Next
            ' The table is added once, and iText splits it across as many A4 pages as the rows
            ' need.
            doc.Add(pdfTable)
        End With
        ' The document and stream must be closed before AddHeaderToPDF opens the file with a
        ' PdfReader.
        doc.Close()
        belgeAkışı.Close()
        AddHeaderToPDF(fna)
        mevcutkontrol = File.Exists(fna)
        If mevcutkontrol = True Then
            File.Delete(fna)
        End If
    End Sub
End Class
