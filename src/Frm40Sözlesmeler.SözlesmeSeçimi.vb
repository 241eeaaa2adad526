' Loads a chosen contract into the form, lets the user edit its material rows, deletes it, and
' builds a PDF copy of it with a header on each page. A grid click stores the contract number in
' SözNo and calls SözlesmeSeç, which clears the boxes, fills them from the sözlesmeler row, then
' loads the material grid and the contract text in that order. The ADODB recordsets rs and rs2 and
' the connection conn are shared with the rest of the class. The PDF path sets the shared pdfDoc
' and pdfyazar before it calls PDF_üst_baslikSözlesme, which writes into them.
Imports ADODB

Partial Public Class Frm40Sözlesmeler
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both date pickers recompute the duration, so any change to either end, including one made by
    ''' code while a contract loads, rewrites txtSüre.
    ''' </summary>
    Private Sub DTbasTarih_ValueChanged(sender As Object, e As EventArgs) Handles DTbasTarih.ValueChanged
        SüreHesapla()
    End Sub
    Private Sub DTbitTarih_ValueChanged(sender As Object, e As EventArgs) Handles DTbitTarih.ValueChanged
        SüreHesapla()
    End Sub
    Public Sub SüreHesapla()
        Dim xbastarih, xbittarih As Date
        Dim xsüre As Integer

        xbastarih = DTbasTarih.Value
        xbittarih = DTbitTarih.Value

        ' TimeSpan.Days counts whole days and does not count the end day: 1 to 31 January gives
        ' 30. An end date before the start gives a negative value.
        xsüre = Val((xbittarih - xbastarih).Days.ToString)
        txtSüre.Text = xsüre
    End Sub
    Private Sub GridSözlesmeler_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridSözlesmeler.CellContentClick

    End Sub

    ''' <summary>
    ''' Column 2 of the contract list holds the contract number. SözNo is shared state that BtnSil
    ''' and the PDF file name also read.
    ''' </summary>
    Private Sub GridSözlesmeler_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridSözlesmeler.CellClick
        With GridSözlesmeler
            If .CurrentCell Is Nothing Then Exit Sub
            Rowİndex = .CurrentCell.RowIndex
            SözNo = .Rows(Rowİndex).Cells(2).Value
            SözlesmeSeç(SözNo)
        End With
    End Sub
    Public Sub SözlesmeSeç(xSözNo As String)
        TxtTemizle()
        With GridSözlesmeler
            ' Single quotes are doubled so the number stays inside the SQL literal: O'1 becomes
            ' 'O''1'.
            Dim sql As String = "select * from sözlesmeler where sözno='" & Replace(xSözNo, "'", "''") & "'"
            rs2 = New Recordset
            rs2.Open(sql, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            ' EOF and BOF are both true only for an empty result, which leaves the boxes cleared.
            ' If several rows share the number, each overwrites the boxes and the last one wins.
            If Not (rs2.EOF = True And rs2.BOF = True) Then
                rs2.MoveFirst()
                Do While rs2.EOF = False
                    TxtihaleUsul.Text = rs2!ihlusulü & ""
                    txtSözNo.Text = rs2!sözno & ""
                    txtSeriNo.Text = rs2!ihlserino & ""
                    txtİhlKayıtNo.Text = rs2!ihlkayıtno & ""
                    txtİsadi.Text = rs2!isadi & ""
                    txtKonu.Text = rs2!konu & ""
                    ' The dates are set only when the field is non-empty. Each assignment fires
                    ' ValueChanged and SüreHesapla, but the stored süre on the next line then
                    ' replaces the computed value.
                    If rs2!bastarih & "" <> "" Then DTbasTarih.Value = rs2!bastarih & ""
                    If rs2!bittarih & "" <> "" Then DTbitTarih.Value = rs2!bittarih & ""
                    txtSüre.Text = rs2!süre & ""
                    txtSözlesmeTutari.Text = rs2!tutar & ""
                    txtFazlaAlımOranı.Text = rs2!fazlaoran & ""

                    txtİdareAdi.Text = rs2!idareadi & ""
                    txtİdareil.Text = rs2!idareil & ""
                    txtİdareİlce.Text = rs2!idareilce & ""
                    txtİdareAdres.Text = rs2!idareadres & ""

                    txtİdareTel.Text = rs2!idaretel & ""

                    txtTeslimatAdresi.Text = rs2!teslimadresi & ""
                    txtTeslimSekli.Text = rs2!teslimsekli & ""

                    txtİdareVergiDairesi.Text = rs2!idarevd & ""
                    txtİdareVergiNo.Text = rs2!idarevno & ""

                    txtYükleniciAdi.Text = rs2!yükleniciadi & ""
                    txtYükleniciİl.Text = rs2!yükleniciil & ""
                    txtYükleniciİlce.Text = rs2!yükleniciilce & ""
                    txtYükleniciAdres.Text = rs2!yükleniciadres & ""

                    txtYükleniciTel.Text = rs2!yüklenicitel & ""

                    txtYükleniciVergiDairesi.Text = rs2!yüklenicivd & ""
                    txtYükleniciVergiNo.Text = rs2!yüklenicivdno & ""

                    rs2.MoveNext()
                Loop
            End If
        End With
        ' rs2 is closed and released before the material and text loaders run.
        rs2.Close() : rs2 = Nothing

        SözlesmeMalzemeSec(xSözNo)
        SözlesmeMetniYükle(xSözNo)
    End Sub
    ''' <summary>
    ''' Rebuilds the material grid from sözmalzemeler. Each row gets a 1-based number in column 0
    ''' and a checked box in column 1. The delete button stays disabled unless at least one row is
    ''' loaded.
    ''' </summary>
    Public Sub SözlesmeMalzemeSec(xSözNo As String)
        With Me.GridMalzemeler
            Dim satir As Integer
            .Rows.Clear()
            BtnSatirSil.Enabled = False

            Dim sql As String = "select * from sözmalzemeler where sözno='" & Replace(xSözNo, "'", "''") & "'"
            rs = New Recordset
            rs.Open(sql, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            If Not (rs.EOF = True And rs.BOF = True) Then
                rs.MoveFirst()
                Do While rs.EOF = False
                    ' The number shown is the current count plus one, and the row's index is one
                    ' less. For example, with 3 rows the new row shows 4 and sits at index 3.
                    satir = .Rows.Count + 1
                    .Rows.Add(satir.ToString)
                    .Rows(satir - 1).Cells(1).Value = True
                    .Rows(satir - 1).Cells(2).Value = rs!cins & ""
                    .Rows(satir - 1).Cells(3).Value = rs!malkodu & ""
                    .Rows(satir - 1).Cells(4).Value = rs!maladi & ""
                    .Rows(satir - 1).Cells(5).Value = rs!birim & ""

                    .Rows(satir - 1).Cells(6).Value = rs!fiyat & ""
                    ' The price is converted through its text to a Double and rounded to 2
                    ' decimals, so 12.3456 becomes 12.35. An empty fiyat leaves the cell empty.
                    If .Rows(satir - 1).Cells(6).Value & "" <> "" Then
                        Dim xFiyat As Double = .Rows(satir - 1).Cells(6).Value & ""
                        .Rows(satir - 1).Cells(6).Value = Math.Round(xFiyat, 2)
                    End If

                    BtnSatirSil.Enabled = True
                    satir = satir + 1

                    ' Each row overwrites CBoxCins, so after the loop it shows the last row's
                    ' cins.
                    CBoxCins.Text = rs!cins & ""

                    rs.MoveNext()

                Loop
            End If

        End With
        rs.Close() : rs = Nothing
    End Sub


    Private Sub BtnSil_Click(sender As Object, e As EventArgs) Handles BtnSil.Click
        ' SözNo is the contract picked in the list, or the one BtnYeni has just numbered; it is
        ' empty until one of them has run.
        If SözNo = "" Then Exit Sub
        ' On Yes the record is removed through VeriSil, and the contract list is reloaded with
        ' SözlesmeYükle so the deleted entry disappears.
        If MsgBox(SözNo & " nolu sözleşme silinecek. EMİN MİSİNİZ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "UYARI") = vbYes Then
            SözlesmeSil(SözNo)
            SözlesmeYükle()
        End If
    End Sub
    Public Sub SözlesmeSil(xSözNo As String)
        VeriSil(xSözNo)
    End Sub
    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub

    Private Sub BtnSatirEkle_Click(sender As Object, e As EventArgs) Handles BtnSatirEkle.Click
        SatırEkle()
    End Sub
    ''' <summary>
    ''' Appends an empty numbered row with its box checked and makes it the current cell, so a
    ''' following SatırSil acts on it.
    ''' </summary>
    Public Sub SatırEkle()
        With GridMalzemeler
            Dim satir As Integer = .Rows.Count + 1
            .Rows.Add(satir.ToString)
            .Rows(satir - 1).Cells(1).Value = True
            .Rows(satir - 1).Selected = True
            .CurrentCell = .Rows(satir - 1).Cells(1)
            BtnSatirSil.Enabled = True
        End With
    End Sub

    Private Sub BtnSatirSil_Click(sender As Object, e As EventArgs) Handles BtnSatirSil.Click
        SatırSil()
    End Sub
    ''' <summary>
    ''' The user confirms before the grid is checked for rows. The row removed is the one holding
    ''' the current cell. The remaining rows keep the numbers they already show in column 0.
    ''' </summary>
    Public Sub SatırSil()
        If MsgBox("Seçili satır silinecek. Emin misiniz?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "SATIR SİLME İŞLEMİ") = vbNo Then Exit Sub
        With GridMalzemeler
            If .Rows.Count <= 0 Then Exit Sub
            .Rows.RemoveAt(.CurrentCell.RowIndex)
            If .Rows.Count <= 0 Then
                BtnSatirSil.Enabled = False
            End If

        End With
    End Sub

    ''' <summary>
    ''' Loads the contract the same way as a single click, then moves to the second tab.
    ''' </summary>
    Private Sub GridSözlesmeler_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridSözlesmeler.CellDoubleClick
        With GridSözlesmeler
            Rowİndex = .CurrentCell.RowIndex
            SözNo = .Rows(Rowİndex).Cells(2).Value
            SözlesmeSeç(SözNo)
        End With
        TabControl1.SelectedIndex = 1
    End Sub

    ''' <summary>
    ''' A contract number must be on the form before the contract text is saved under it through
    ''' SözMetniKaydet.
    ''' </summary>
    Private Sub BtnSözlesmeGüncelle_Click(sender As Object, e As EventArgs) Handles BtnSözlesmeGüncelle.Click
        If txtSözNo.Text = "" Then
            MsgBox("Sözleşme Seri No belli değil. İŞLEM İPTAL EDİLDİ.", MsgBoxStyle.Critical, "UYARI")
            Exit Sub
        End If
        SözMetniKaydet(txtSözNo.Text)
    End Sub

    Private Sub BtnSözYazdır_Click(sender As Object, e As EventArgs) Handles BtnSözYazdır.Click
        YazdirSözlesme()
    End Sub

    ''' <summary>
    ''' Copies every page of the PDF at KayıtDosyaAdi into a new A4 file in the startup folder named
    ''' sözlesme_&lt;SözNo&gt;-&lt;n&gt;.pdf, adding the title header and page number to each page.
    ''' Unless DemoBoolean is true, it then lays itk.jpg under each page into itkdemorapor.pdf and
    ''' opens that file. Otherwise it opens the new file.
    ''' </summary>
    Public Sub AddHeaderToPDFsözlesme(ByVal KayıtDosyaAdi As String)
        Dim fileEx As Boolean = False
        Dim ToplamSayfa As Integer
        Dim xtext As String = String.Empty

        Dim r As iTextSharp.text.pdf.PdfReader = Nothing
        Dim FileNameNEW As String

        Dim numberOfPages As Integer = 0
        Dim Cb1 As iTextSharp.text.pdf.PdfContentByte = Nothing
        Dim Page As iTextSharp.text.pdf.PdfImportedPage = Nothing
        Dim Rotation As Integer = 0


        Dim pagefont As iTextSharp.text.Font = iTextSharp.text.FontFactory.GetFont("Helvetica", 12, iTextSharp.text.Font.BOLD, iTextSharp.text.BaseColor.BLUE)
        Dim xDeneme As Integer = 0
        Dim DosyaAdi As String = "sözlesme_" & SözNo & "-"
' If the target file exists, it is deleted. Any exception
' raises the numeric suffix and retries with the next name, so a locked "-0" file leads to "-1",
' "-2" and so on. The loop ends only when no exception occurs.
TekrarDene:
        FileNameNEW = Application.StartupPath & "\" & DosyaAdi & xDeneme & ".pdf"
        Try
            fileEx = IO.File.Exists(FileNameNEW)
            If fileEx = True Then
                IO.File.Delete(FileNameNEW)
            End If
        Catch ex As Exception
            xDeneme = xDeneme + 1
            GoTo TekrarDene
        End Try

        KurumBilgileriYükleme()

        r = New iTextSharp.text.pdf.PdfReader(KayıtDosyaAdi)
        ToplamSayfa = r.NumberOfPages

        ' A4 with 20-point margins on all sides. The target file was deleted or never existed, so
        ' OpenOrCreate starts it empty.
        pdfDoc = New iTextSharp.text.Document(iTextSharp.text.PageSize.A4, 20, 20, 20, 20)
        Dim belgeAkışı As New IO.FileStream(FileNameNEW, IO.FileMode.OpenOrCreate)
        pdfyazar = iTextSharp.text.pdf.PdfWriter.GetInstance(pdfDoc, belgeAkışı)

        ' The shared font fields use Arial embedded with Identity-H encoding, which covers Turkish
        ' characters.
        arial = iTextSharp.text.pdf.BaseFont.CreateFont("C:\windows\fonts\arial.ttf", iTextSharp.text.pdf.BaseFont.IDENTITY_H, iTextSharp.text.pdf.BaseFont.EMBEDDED)
        font0 = New iTextSharp.text.Font(arial, 18, 1)
        font1 = New iTextSharp.text.Font(arial, 8, 1)
        font2 = New iTextSharp.text.Font(arial, 7, 1)
        font3 = New iTextSharp.text.Font(arial, 7, iTextSharp.text.Font.NORMAL)
        font4 = New iTextSharp.text.Font(arial, 6, iTextSharp.text.Font.NORMAL)
        pdfDoc.AddCreationDate()
        pdfDoc.AddProducer()
        pdfDoc.Open()
        Cb1 = pdfyazar.DirectContent

        ' For each source page, the header table is added first through PDF_üst_baslikSözlesme.
        ' The imported page is then drawn onto the direct content, and NewPage moves on.
        For xSayfa = 1 To ToplamSayfa
            PDF_üst_baslikSözlesme(ToplamSayfa)
            If ToplamSayfa >= xSayfa Then
                Dim i As Integer = xSayfa
                Page = pdfyazar.GetImportedPage(r, i)
                Rotation = r.GetPageRotation(i)
                ' A page rotated 90 degrees is drawn with the matrix (0,-1,1,0) and lifted by its
                ' rotated height so it lands upright. A page rotated 270 degrees uses the opposite
                ' matrix with offsets of +60 and -30. Any other page is placed at the origin.
                If Rotation = 90 Then
                    Cb1.AddTemplate(Page, 0, -1.0F, 1.0F, 0,
                    0, r.GetPageSizeWithRotation(i).Height)
                ElseIf Rotation = 270 Then
                    Cb1.AddTemplate(Page, 0, 1.0F, -1.0F, 0,
                    r.GetPageSizeWithRotation(i).Width + 60, -30)
                Else
                    Cb1.AddTemplate(Page, 0, 0)
                End If

            End If
            pdfDoc.NewPage()
        Next
        r.Close()
        pdfDoc.Close()
        belgeAkışı.Close()

#Region "SERTİFİKA İLE RAPORLARI İMZALAMA"
        ' The stamping step reads the file just written and writes itkdemorapor.pdf. If itk.jpg is
        ' missing, the intermediate file is deleted and the method returns without opening
        ' anything.
        If DemoBoolean = False Then
            Dim unterRead As iTextSharp.text.pdf.PdfReader = Nothing
            Dim stamp As iTextSharp.text.pdf.PdfStamper = Nothing
            Dim img As iTextSharp.text.Image = Nothing
            Dim underContentİMZA As iTextSharp.text.pdf.PdfContentByte = Nothing
            Dim rect As iTextSharp.text.Rectangle = Nothing
            Dim x, y As Single
            Dim cPage As Integer = 0
            Dim resim As String = Application.StartupPath & "\itk.jpg"
            Dim signedFile As String = Application.StartupPath & "\itkdemorapor.pdf"

            unterRead = New iTextSharp.text.pdf.PdfReader(FileNameNEW)
            rect = unterRead.GetPageSizeWithRotation(1)

            Dim damgaAkışı As New System.IO.FileStream(signedFile, IO.FileMode.Create)
            stamp = New iTextSharp.text.pdf.PdfStamper(unterRead, damgaAkışı)
            fileEx = IO.File.Exists(resim)

            If fileEx = False Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
                fileEx = IO.File.Exists(FileNameNEW)
                If fileEx = True Then IO.File.Delete(FileNameNEW)
                Exit Sub
            End If

            img = iTextSharp.text.Image.GetInstance(resim)  'YUKARIDA TANIMLI RESİM ALINDI
            ' An image larger than the page is scaled to fit with its aspect ratio kept, then
            ' centred. On A4 (595×842), a 1000×500 image becomes 595×297.5 at x 0, y 272.25. A
            ' 200×100 image keeps its size at x 197.5, y 371.
            If img.Width > rect.Width OrElse img.Height > rect.Height Then
                img.ScaleToFit(rect.Width, rect.Height)
                x = (rect.Width - img.ScaledWidth) / 2
                y = (rect.Height - img.ScaledHeight) / 2
            Else
                x = (rect.Width - img.Width) / 2
                y = (rect.Height - img.Height) / 2
            End If

            img.SetAbsolutePosition(x, y)
            cPage = unterRead.NumberOfPages
            For i As Integer = 1 To cPage
                ' GetUnderContent draws beneath the existing page content, so the image appears as
                ' a background on every page.
                underContentİMZA = stamp.GetUnderContent(i)
                underContentİMZA.AddImage(img)
            Next
            stamp.Close()
            damgaAkışı.Close()
            r.Close()
            ' Once the stamped copy exists, the unstamped intermediate file is deleted, and only
            ' itkdemorapor.pdf is opened.
            fileEx = IO.File.Exists(FileNameNEW)
            If fileEx = True Then
                IO.File.Delete(FileNameNEW)
            End If
            Dim myprocess1 As System.Diagnostics.Process = BelgeAç(signedFile)

        Else
            'SERTİFİKASIZ 
            Dim myprocess1 As System.Diagnostics.Process = BelgeAç(FileNameNEW)
        End If
#End Region

    End Sub
    ''' <summary>
    ''' Adds a full-width title row to the current page of pdfDoc, then writes "Sayfa n / total"
    ''' near the bottom right. It must be called after pdfDoc is opened and pdfyazar is created.
    ''' </summary>
    Private Sub PDF_üst_baslikSözlesme(ByVal xSayfaSayısı As Integer)
        Dim BF As iTextSharp.text.pdf.BaseFont = iTextSharp.text.pdf.BaseFont.CreateFont("C:\windows\fonts\tahoma.ttf", iTextSharp.text.pdf.BaseFont.IDENTITY_H, iTextSharp.text.pdf.BaseFont.EMBEDDED)

        Dim font As iTextSharp.text.Font = New iTextSharp.text.Font(BF, 16, 1)
        Dim fontTitle14 As iTextSharp.text.Font = New iTextSharp.text.Font(BF, 12, 1)
        Dim fontTitle11bold As iTextSharp.text.Font = New iTextSharp.text.Font(BF, 8, 1)
        Dim fontTitle11 As iTextSharp.text.Font = New iTextSharp.text.Font(BF, 8, iTextSharp.text.Font.NORMAL)
        Dim RenkAcikMavi As New iTextSharp.text.BaseColor(Drawing.Color.LightBlue)
        Dim PageNum As Integer = 2
        Dim xText = ""
        Dim YükseklikStd As Double

        YükseklikStd = 25

        Dim Sözlesme As New iTextSharp.text.pdf.PdfPTable(2)
        Sözlesme.SpacingAfter = 1
        ' The table spans the page between the margins: 595 − 20 − 20 = 555 points. LockedWidth
        ' keeps that absolute width.
        Sözlesme.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
        Sözlesme.LockedWidth = True
        Dim Sözleşme_sütun_genisligi(1) As Single
        Sözleşme_sütun_genisligi(0) = 2.0
        Sözleşme_sütun_genisligi(1) = 14.0
        Sözlesme.SetWidths(Sözleşme_sütun_genisligi)
        Dim Sözlesmetitle As String = "S Ö Z L E Ş M E"


        Dim LK11 As New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(Sözlesmetitle, font))
        LK11.VerticalAlignment = iTextSharp.text.Element.ALIGN_TOP
        LK11.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
        LK11.BorderWidth = 0
        LK11.BorderWidthBottom = 2
        LK11.MinimumHeight = YükseklikStd
        ' The single title cell spans both columns, so the 2:14 column ratio has no visible
        ' effect. The cell has only a 2-point bottom border and is at least 25 points tall.
        LK11.Colspan = 2
        Sözlesme.AddCell(LK11)

        pdfDoc.Add(Sözlesme)

        ' PageNumber is the page pdfyazar is writing now, so the third of five source pages reads
        ' "Sayfa 3 / 5".
        Dim txt As String = "Sayfa " & pdfyazar.PageNumber & " / " & xSayfaSayısı
        Dim w As Single = BF.GetWidthPoint(txt, 8)


        Dim bf1 = iTextSharp.text.pdf.BaseFont.CreateFont(iTextSharp.text.pdf.BaseFont.HELVETICA, iTextSharp.text.pdf.BaseFont.CP1252, iTextSharp.text.pdf.BaseFont.NOT_EMBEDDED)
        cb = pdfyazar.DirectContent
        Dim template As iTextSharp.text.pdf.PdfTemplate = cb.CreateTemplate(100, 100)
        Dim template1 As iTextSharp.text.pdf.PdfTemplate = cb.CreateTemplate(10, 10)
        ' The page number starts 60 points left of the right edge and 10 points above the bottom.
        ' On A4 that is x 535, y 10, drawn in 8-point Helvetica straight onto the direct content.
        Dim basex As Single = pdfDoc.PageSize.GetRight(60)
        Dim y As Single = pdfDoc.PageSize.GetBottom(10)
        cb.BeginText()
        cb.SetFontAndSize(bf1, 8)
        cb.SetTextMatrix(basex, y)
        cb.ShowText(txt)
        cb.EndText()
        ' The width is measured again in Helvetica, the font the text was drawn in, so the empty
        ' 10×10 template is placed just past the end of the text.
        w = bf1.GetWidthPoint(txt, 8)


        cb.AddTemplate(template1, basex + w, y)
    End Sub


End Class
