' Builds the approximate cost calculation sheet for a direct procurement as an A4 PDF and opens it
' for the user. The click handler first picks a file name in the application folder that can be
' written. It then writes a title block, a nine-column price table filled from the dtmaliyet rows
' of the current serial number, a closing statement, a signature row built from the selected
' commission, and an attachments note. Prices for the second and third offers are looked up per
' item code through YaklaşıkMaliyetTeklifFiyatAl, which reads the same table. Depending on
' DemoBoolean, the finished file is either opened directly or copied with an image stamped under
' every page, and that copy is opened instead.
Imports System.IO
Imports iTextSharp
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Partial Public Class Frm30DogrudanTemin
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Runs top to bottom once per click. The form-level recordsets rs0 and rs2 share the
    ''' connection conn. rs0 is read and closed before the commission query opens rs2. The document
    ''' and its stream are both closed before the file is read again for stamping or passed to
    ''' BelgeAç.
    ''' </summary>
    Private Sub BtnYazYaklaşıkMaliyet_Click(sender As Object, e As EventArgs) Handles BtnYazYaklaşıkMaliyet.Click

        ''''''''bu bölüm dosya kullanımda hatasından kaçınmak içindir'''''''''''''''''
        Dim dosyayaz As Integer = 0
        ' Output files get a numeric suffix that starts at 0, so the first try is
        ' yaklaşık-maliyet-hesapcetveli-0.pdf in the startup folder. Each failed delete below
        ' moves on to suffix 1, 2 and so on.
        Dim dosyaismi As String = "yaklaşık-maliyet-hesapcetveli-"
        Dim dosyaAdi As String
        Dim DosyaAciksa As Boolean
        Dim MalzemeTalepTarihi As String
        ''''bu 10 etiketli kısmı silmeyiniz
10:     dosyaAdi = Application.StartupPath & "\" & dosyaismi & dosyayaz & ".pdf"
        MalzemeTalepTarihi = DTmalzemeTalep.Value.ToShortDateString
        ' If the file exists, it is deleted. Any
        ' exception from this step is caught and the next suffix is tried, so the loop ends only
        ' on a name that is absent or could be deleted.
        Try
            DosyaAciksa = System.IO.File.Exists(dosyaAdi)
            If DosyaAciksa = True Then
                File.Delete(dosyaAdi)
            End If
        Catch ex As Exception
            dosyayaz = dosyayaz + 1
            GoTo 10
        End Try


        KurumBilgileriYükleme()
        Dim PageCount As Integer
        PageCount = 6
        Dim document As New Document(PageSize.A4, 20, 20, 20, 20)
        ' OpenOrCreate always produces a new file here, because the retry step above only moves on
        ' once the chosen name does not exist.
        Dim belgeAkışı As New FileStream(dosyaAdi.ToString, FileMode.OpenOrCreate)
        ' GetInstance binds a writer to the document, so everything added after Open is written
        ' into belgeAkışı. The writer object itself does not need to be kept.
        PdfWriter.GetInstance(document, belgeAkışı)
        ' Tahoma is loaded from a fixed Windows path with Identity-H encoding and embedded. This
        ' lets Turkish letters such as ş and İ render, and the PDF shows them even where the font
        ' is absent. Every font below is this same face at a different size and weight.
        Dim Arialbf As BaseFont = BaseFont.CreateFont("C:\windows\fonts\tahoma.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)
        Dim NormalbaslikFont As Font = New Font(Arialbf, 16, iTextSharp.text.Font.BOLD)
        Dim InceBaslikFont As Font = New Font(Arialbf, 12, iTextSharp.text.Font.BOLD)
        Dim TabloAvenirNextForMedium As Font = New Font(Arialbf, 9, iTextSharp.text.Font.BOLD)
        Dim YaziFont As Font = New Font(Arialbf, 8, iTextSharp.text.Font.BOLD)
        Dim YaziBoldFont As Font = New Font(Arialbf, 7, iTextSharp.text.Font.BOLD)
        Dim YaziFontKucuk As Font = New Font(Arialbf, 6, iTextSharp.text.Font.BOLD)
        Dim TabloAvenirNextForRegular As Font = New Font(Arialbf, 8, iTextSharp.text.Font.NORMAL)
        Dim YaziFont6 As Font = New Font(Arialbf, 7, iTextSharp.text.Font.NORMAL)
        Dim YaziFont6Kucuk As Font = New Font(Arialbf, 6, iTextSharp.text.Font.NORMAL)
        ' Minimum height, in points, of every data row and of the total row in the price table.
        Dim cellheightayari As Double = 15
        'dökümanı aç
        If Not document.IsOpen() Then
            document.Open()
        End If

        Dim bilgiTable1 As New PdfPTable(1)
        bilgiTable1.SpacingAfter = 1
        ' With A4 and 20-point margins the printable width is 595 - 20 - 20 = 555 points.
        ' LockedWidth makes iText use this absolute width, and every later table repeats the same
        ' setting.
        bilgiTable1.TotalWidth = document.PageSize.Width - document.LeftMargin - document.RightMargin
        bilgiTable1.LockedWidth = True
        Dim cell12 As PdfPCell
        ' The two trailing line breaks leave blank space under the name inside the same borderless
        ' cell.
        Dim DepKurumAdi As String = KurumAdı & vbNewLine & vbNewLine
        cell12 = New PdfPCell(New Phrase(DepKurumAdi, InceBaslikFont))
        cell12.VerticalAlignment = (Element.ALIGN_MIDDLE)
        cell12.HorizontalAlignment = Element.ALIGN_CENTER
        cell12.BorderWidth = 0
        cell12.MinimumHeight = 20
        bilgiTable1.AddCell(cell12)
        DepKurumAdi = "Y A K L A Ş I K   M A L İ Y E T   H E S A P   C E T V E L İ"
        cell12 = New PdfPCell(New Phrase(DepKurumAdi, NormalbaslikFont))
        cell12.VerticalAlignment = (Element.ALIGN_MIDDLE)
        cell12.HorizontalAlignment = Element.ALIGN_CENTER
        cell12.BorderWidth = 0
        cell12.MinimumHeight = 20
        bilgiTable1.AddCell(cell12)
        DepKurumAdi = "       İdaremizce ihtiyaç duyulan ve satın alınması düşünülen aşağıda cinsi, özellikleri ve miktarları yazılı malların/hizmetlerin 4734 Sayılı Kamu İhale Kanununun 9. maddesi gereğince ilgili kişi, kurum ve firmalardan yaklaşık maliyetinin tesbitine esas olmak üzere, her türlü fiyat araştırması yapılmıştır. Araştırma sonuçları aşağıdaki tabloda gösterilmiştir."
        cell12 = New PdfPCell(New Phrase(DepKurumAdi, YaziFont6))
        cell12.VerticalAlignment = (Element.ALIGN_MIDDLE)
        cell12.BorderWidth = 0
        bilgiTable1.AddCell(cell12)
        document.Add(bilgiTable1)

        Dim ToplamSutunSayisi As Integer = 9
        Dim orderTable As New PdfPTable(ToplamSutunSayisi)
        orderTable.WidthPercentage = 100
        orderTable.TotalWidth = document.PageSize.Width - document.LeftMargin - document.RightMargin
        orderTable.LockedWidth = True
        ' The relative widths are 1 for the row number and 7 for the item name. Item code, unit
        ' and quantity get 2 each, and the last four price columns get 3 each, for a total of 26.
        ' The name column therefore gets about 555 × 7 / 26 ≈ 149 points.
        Dim orderTablewidths As Integer() = New Integer(ToplamSutunSayisi - 1) {}
        For i As Integer = 0 To ToplamSutunSayisi - 1
            If (i = 0) Then
                orderTablewidths(i) = 1
            ElseIf (i = 2) Then
                orderTablewidths(i) = 7
            ElseIf (i = ToplamSutunSayisi - 1 Or i = ToplamSutunSayisi - 2 Or i = ToplamSutunSayisi - 3 Or i = ToplamSutunSayisi - 4) Then
                orderTablewidths(i) = 3
            Else
                orderTablewidths(i) = 2
            End If
        Next
        orderTable.SetWidths(orderTablewidths)

        Dim cell As PdfPCell
        Dim text As String = ""
        cell = New PdfPCell(New Phrase(text, InceBaslikFont))
        text = "SATIN ALINACAK MALIN / HİZMETİN / YAPIM İŞİNİN"
        cell = New PdfPCell(New Phrase(text, TabloAvenirNextForMedium))
        cell.VerticalAlignment = (Element.ALIGN_MIDDLE)
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.BorderWidth = 0.2
        cell.MinimumHeight = 20
        ' Spanning all nine columns makes this heading a complete row of its own.
        cell.Colspan = ToplamSutunSayisi
        cell.BackgroundColor = New BaseColor(Color.LightCyan)
        orderTable.AddCell(cell)

        ' The second header row must add exactly nine cells, in the same order as the data cells
        ' written per item below.
        cell = New PdfPCell(New Phrase("SR", YaziFont))
        cell.VerticalAlignment = (Element.ALIGN_MIDDLE)
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.BorderWidth = 0.2
        cell.MinimumHeight = 26
        cell.BackgroundColor = New BaseColor(Color.LightCyan)
        orderTable.AddCell(cell)
        cell = New PdfPCell(New Phrase("KODU", YaziFont))
        cell.VerticalAlignment = (Element.ALIGN_MIDDLE)
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.BorderWidth = 0.2
        cell.BackgroundColor = New BaseColor(Color.LightCyan)
        orderTable.AddCell(cell)
        cell = New PdfPCell(New Phrase("MALZEME ADI", YaziFont))
        cell.VerticalAlignment = (Element.ALIGN_MIDDLE)
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.BorderWidth = 0.2
        cell.BackgroundColor = New BaseColor(Color.LightCyan)
        orderTable.AddCell(cell)
        cell = New PdfPCell(New Phrase("BİRİMİ", YaziFont))
        cell.VerticalAlignment = (Element.ALIGN_MIDDLE)
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.BorderWidth = 0.2
        cell.BackgroundColor = New BaseColor(Color.LightCyan)
        orderTable.AddCell(cell)
        cell = New PdfPCell(New Phrase("MİKTARI", YaziFont))
        cell.VerticalAlignment = (Element.ALIGN_MIDDLE)
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.BorderWidth = 0.2
        cell.BackgroundColor = New BaseColor(Color.LightCyan)
        orderTable.AddCell(cell)

        ' Mid(..., 7) drops the first six characters of the combo box text and prints the rest as
        ' the heading of the first offer column. The two cells that follow do the same for the
        ' second and third offer columns.
        text = Mid(CBoxMaliyet1.Text, 7)
        cell = New PdfPCell(New Phrase(text, YaziFont))
        cell.VerticalAlignment = (Element.ALIGN_MIDDLE)
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.BorderWidth = 0.2
        cell.BackgroundColor = New BaseColor(Color.LightCyan)
        orderTable.AddCell(cell)

        text = Mid(CBoxMaliyet2.Text, 7)
        cell = New PdfPCell(New Phrase(text, YaziFont))
        cell.VerticalAlignment = (Element.ALIGN_MIDDLE)
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.BorderWidth = 0.2
        cell.BackgroundColor = New BaseColor(Color.LightCyan)
        orderTable.AddCell(cell)

        text = Mid(CBoxMaliyet3.Text, 7)
        cell = New PdfPCell(New Phrase(text, YaziFont))
        cell.VerticalAlignment = (Element.ALIGN_MIDDLE)
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.BorderWidth = 0.2
        cell.BackgroundColor = New BaseColor(Color.LightCyan)
        orderTable.AddCell(cell)

        ' The last column holds the per-item average of the three offer totals.
        text = "İDARECE TESBİT VE TAKDİR EDİLEN YAKLAŞIK MALİYET"
        cell = New PdfPCell(New Phrase(text, YaziFont))
        cell.VerticalAlignment = (Element.ALIGN_MIDDLE)
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.BorderWidth = 0.2
        cell.BackgroundColor = New BaseColor(Color.LightCyan)
        orderTable.AddCell(cell)
        document.Add(orderTable)

        Dim tableFooter As New PdfPTable(ToplamSutunSayisi)
        tableFooter.WidthPercentage = 100
        tableFooter.SpacingAfter = 1
        tableFooter.TotalWidth = document.PageSize.Width - document.LeftMargin - document.RightMargin
        tableFooter.LockedWidth = True
        ' The data rows live in a separate table. Reusing orderTablewidths keeps their columns
        ' aligned under the headings above.
        tableFooter.SetWidths(orderTablewidths)
        Dim degiskensiraadet As Integer = 1

        ' V1 to V3 are the line totals per offer and dvO is their average. TV sums the quantities,
        ' tb1 to tb3 sum each offer column, and dvD sums the averages.
        Dim V1 As Double = 0
        Dim V2 As Double = 0
        Dim V3 As Double = 0
        Dim dvO As Double = 0
        Dim TV As Double = 0
        Dim tb1 As Double = 0
        Dim tb2 As Double = 0
        Dim tb3 As Double = 0
        Dim dvD As Double = 0
        ' Only rows labelled as the first offer define the items. The second and third offers are
        ' fetched per item code, so an item stored only under offer 2 or 3 is not listed. Doubling
        ' single quotes keeps the serial number inside one SQL literal.
        Dim sorgular As String = "select * from dtmaliyet where serino='" & Replace(DTserino, "'", "''") & "' and teklifdurumu='YAKLAŞIK MALİYET 1'"
        rs0 = New ADODB.Recordset
        rs0.Open(sorgular, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' When EOF and BOF are both true the result is empty. In that case no data rows are
        ' written and every total prints as zero.
        If rs0.EOF And rs0.BOF Then
        Else
            rs0.MoveFirst()
            Do While rs0.EOF = False
                ' Assigning the Integer counter to the String gives the running row number 1, 2, 3
                ' in the first column.
                text = degiskensiraadet
                cell = New PdfPCell(New Phrase(text.ToString(), YaziFont6))
                cell.HorizontalAlignment = Element.ALIGN_CENTER
                cell.VerticalAlignment = (Element.ALIGN_MIDDLE)
                cell.MinimumHeight = cellheightayari
                cell.BorderWidth = 0.2
                tableFooter.AddCell(cell)
                degiskensiraadet = degiskensiraadet + 1

                ' Appending "" turns a Null field into an empty string before it is printed.
                text = rs0.Fields("malkodu").Value & ""
                cell = New PdfPCell(New Phrase(text.ToString(), YaziFont6))
                cell.HorizontalAlignment = Element.ALIGN_LEFT
                cell.VerticalAlignment = (Element.ALIGN_MIDDLE)
                cell.MinimumHeight = cellheightayari
                cell.BorderWidth = 0.2
                tableFooter.AddCell(cell)

                text = rs0.Fields("maladi").Value & ""
                cell = New PdfPCell(New Phrase(text.ToString(), YaziFont6))
                cell.HorizontalAlignment = Element.ALIGN_LEFT
                cell.VerticalAlignment = (Element.ALIGN_MIDDLE)
                cell.MinimumHeight = cellheightayari
                cell.BorderWidth = 0.2
                tableFooter.AddCell(cell)
                text = rs0.Fields("birim").Value & ""
                cell = New PdfPCell(New Phrase(text.ToString(), YaziFont6))
                cell.HorizontalAlignment = Element.ALIGN_CENTER
                cell.VerticalAlignment = (Element.ALIGN_MIDDLE)
                cell.MinimumHeight = cellheightayari
                cell.BorderWidth = 0.2
                tableFooter.AddCell(cell)
                ' Quantities of all items are added regardless of their units, and the sum is
                ' printed in the quantity column of the total row.
                TV = TV + (rs0.Fields("miktar").Value & "")
                text = rs0.Fields("miktar").Value & ""
                cell = New PdfPCell(New Phrase(text.ToString(), YaziFont6))
                cell.HorizontalAlignment = Element.ALIGN_CENTER
                cell.VerticalAlignment = (Element.ALIGN_MIDDLE)
                cell.MinimumHeight = cellheightayari
                cell.BorderWidth = 0.2
                tableFooter.AddCell(cell)
                V1 = rs0.Fields("fiyat").Value & ""
                ' The line total is price × quantity, both converted from field text to Double.
                ' For example, a price of 10 and a quantity of 5 give V1 = 50.
                V1 = V1 * (rs0.Fields("miktar").Value & "")
                ' The "N" format follows the current culture, with group separators and two
                ' decimals. Under Turkish settings 1234.5 prints as 1.234,50.
                text = V1.ToString("N")
                cell = New PdfPCell(New Phrase(text.ToString(), YaziFont6))
                cell.HorizontalAlignment = Element.ALIGN_CENTER
                cell.VerticalAlignment = (Element.ALIGN_MIDDLE)
                cell.MinimumHeight = cellheightayari
                cell.BorderWidth = 0.2
                tableFooter.AddCell(cell)
                ' When no second-offer row exists for this item code, the helper returns "0", so
                ' V2 becomes 0 whatever the quantity.
                V2 = YaklaşıkMaliyetTeklifFiyatAl(DTserino, rs0.Fields("malkodu").Value & "", "YAKLAŞIK MALİYET 2")
                V2 = V2 * (rs0.Fields("miktar").Value & "")
                text = V2.ToString("N")
                cell = New PdfPCell(New Phrase(text.ToString(), YaziFont6))
                cell.HorizontalAlignment = Element.ALIGN_CENTER
                cell.VerticalAlignment = (Element.ALIGN_MIDDLE)
                cell.MinimumHeight = cellheightayari
                cell.BorderWidth = 0.2
                tableFooter.AddCell(cell)
                V3 = YaklaşıkMaliyetTeklifFiyatAl(DTserino, rs0.Fields("malkodu").Value & "", "YAKLAŞIK MALİYET 3")
                V3 = V3 * (rs0.Fields("miktar").Value & "")
                text = V3.ToString("N")
                cell = New PdfPCell(New Phrase(text.ToString(), YaziFont6))
                cell.HorizontalAlignment = Element.ALIGN_CENTER
                cell.VerticalAlignment = (Element.ALIGN_MIDDLE)
                cell.MinimumHeight = cellheightayari
                cell.BorderWidth = 0.2
                tableFooter.AddCell(cell)

                ' A missing offer still counts in the divisor. With V1 = 50, V2 = 60 and V3 = 0,
                ' the average is 110 / 3 ≈ 36.67.
                dvO = (V1 + V2 + V3) / 3
                text = dvO.ToString("N")
                cell = New PdfPCell(New Phrase(text.ToString(), YaziFont6))
                cell.HorizontalAlignment = Element.ALIGN_CENTER
                cell.VerticalAlignment = (Element.ALIGN_MIDDLE)
                cell.MinimumHeight = cellheightayari
                cell.BorderWidth = 0.2
                tableFooter.AddCell(cell)
                ' Because the column sums and dvD accumulate the same values, dvD equals (tb1 +
                ' tb2 + tb3) / 3 apart from floating-point rounding.
                tb1 = tb1 + V1
                tb2 = tb2 + V2
                tb3 = tb3 + V3
                dvD = dvD + dvO
                ' MoveNext must stay inside the loop; without it EOF never turns true and the loop
                ' never ends.
                rs0.MoveNext()
            Loop
        End If
50:     rs0.Close()
        rs0 = Nothing


        ' TOPLAM spans the four item columns, and the five totals that follow fill the remaining
        ' columns. That makes exactly nine cells, since a table row that is never completed is not
        ' rendered.
        text = "TOPLAM"
        cell = New PdfPCell(New Phrase(text.ToString(), YaziBoldFont))
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = (Element.ALIGN_MIDDLE)
        cell.MinimumHeight = cellheightayari
        cell.BorderWidth = 0.2
        cell.Colspan = 4
        tableFooter.AddCell(cell)
        degiskensiraadet = degiskensiraadet + 1
        ' TV is printed with plain ToString rather than "N", so the quantity total keeps its raw
        ' numeric form.
        text = TV.ToString()
        cell = New PdfPCell(New Phrase(text.ToString(), YaziBoldFont))
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = (Element.ALIGN_MIDDLE)
        cell.MinimumHeight = cellheightayari
        cell.BorderWidth = 0.2
        tableFooter.AddCell(cell)

        text = tb1.ToString("N")
        cell = New PdfPCell(New Phrase(text.ToString(), YaziBoldFont))
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = (Element.ALIGN_MIDDLE)
        cell.MinimumHeight = cellheightayari
        cell.BorderWidth = 0.2
        tableFooter.AddCell(cell)
        text = tb2.ToString("N")
        cell = New PdfPCell(New Phrase(text.ToString(), YaziBoldFont))
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = (Element.ALIGN_MIDDLE)
        cell.MinimumHeight = cellheightayari
        cell.BorderWidth = 0.2
        tableFooter.AddCell(cell)
        text = tb3.ToString("N")
        cell = New PdfPCell(New Phrase(text.ToString(), YaziBoldFont))
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = (Element.ALIGN_MIDDLE)
        cell.MinimumHeight = cellheightayari
        cell.BorderWidth = 0.2
        tableFooter.AddCell(cell)
        text = dvD.ToString("N")
        cell = New PdfPCell(New Phrase(text.ToString(), YaziBoldFont))
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = (Element.ALIGN_MIDDLE)
        cell.MinimumHeight = cellheightayari
        cell.BorderWidth = 0.2
        tableFooter.AddCell(cell)
        document.Add(tableFooter)

        Dim AciklamaAltBilgi1Table As New PdfPTable(1)
        AciklamaAltBilgi1Table.HorizontalAlignment = Element.ALIGN_LEFT
        AciklamaAltBilgi1Table.SpacingBefore = 5
        AciklamaAltBilgi1Table.TotalWidth = document.PageSize.Width - document.LeftMargin - document.RightMargin
        AciklamaAltBilgi1Table.LockedWidth = True
        text = "      Yukarıda açıklandığı üzere, İdaremizce temini düşünülen mal/hizmetlerin fiyat araştırması neticesinde; 4734 Sayılı İhale Kanununun 9. maddesi gereğince yaklaşık maliyetinin KDV hariç yukarıda belirtildiği gibi takdir ve tesbit edillerek iş bu hesap cetveli tarafımca/tarafımızca düzenlenmiştir."
        cell = New PdfPCell(New Phrase(text, YaziFont6))
        cell.HorizontalAlignment = Element.ALIGN_LEFT
        cell.VerticalAlignment = (Element.ALIGN_MIDDLE)
        cell.Border = 0
        AciklamaAltBilgi1Table.AddCell(cell)
        document.Add(AciklamaAltBilgi1Table)
        ''''''''''''''''''''üyelerin komisyon başkanı seçileceği için imzalarıbir tabloda yazdıracağız. imza tablolarıda özel hale getirme dışında normaldir.
        Dim UyelerYazılacak(5) As String
        ' The member array declared above has slots 0 to 5, but only 0 to 4 are ever filled. Slot
        ' 5 stays Nothing, which VB compares as equal to "", so both member loops skip it.
        Dim KomisyonBaskani As String = ""
        Dim KomisyonAdi As String = CBoxİmzaYaklaşıkMaliyet.Text
        ' The commission is chosen by the name in the combo box. If several rows match, the loop
        ' keeps the last one. If none match, the chairman and all members stay empty.
        Dim sorgularkomisyonTable As String = "select * from dtkomisyonlar where komisyonadi='" & Replace(KomisyonAdi, "'", "''") & "'"
        rs2 = New ADODB.Recordset
        rs2.Open(sorgularkomisyonTable, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If rs2.EOF And rs2.BOF Then
        Else
            rs2.MoveFirst()
            Do While rs2.EOF = False
                KomisyonBaskani = rs2.Fields("başkan").Value & ""
                UyelerYazılacak(0) = rs2.Fields("Üye1").Value & ""
                UyelerYazılacak(1) = rs2.Fields("Üye2").Value & ""
                UyelerYazılacak(2) = rs2.Fields("Üye3").Value & ""
                UyelerYazılacak(3) = rs2.Fields("Üye4").Value & ""
                UyelerYazılacak(4) = rs2.Fields("Üye5").Value & ""
                rs2.MoveNext()
            Loop
        End If
100:    rs2.Close()
        rs2 = Nothing
        ' The count starts at 1 for the chairman's column and adds one per non-empty member. With
        ' three members filled the table gets four equal columns of about 139 points each.
        Dim SayfayaSutunOlacakKadarUye As Integer = 1
        For i As Integer = 0 To UyelerYazılacak.Count - 1
            If UyelerYazılacak(i) <> "" Then
                SayfayaSutunOlacakKadarUye = SayfayaSutunOlacakKadarUye + 1
            End If
        Next

        Dim ImzaTable As New PdfPTable(SayfayaSutunOlacakKadarUye)
        ImzaTable.HorizontalAlignment = Element.ALIGN_LEFT
        ImzaTable.SpacingBefore = 7
        ImzaTable.TotalWidth = document.PageSize.Width - document.LeftMargin - document.RightMargin
        ImzaTable.LockedWidth = True
        ' The chairman's cell stacks the market survey date, the chairman's name, and the
        ' commission name followed by "Başkanı".
        text = DTpiyasaAraştırma.Value.ToShortDateString & vbNewLine & KomisyonBaskani & vbNewLine & KomisyonAdi & " Başkanı"
        cell = New PdfPCell(New Phrase(text, TabloAvenirNextForRegular))
        cell.HorizontalAlignment = Element.ALIGN_CENTER
        cell.VerticalAlignment = (Element.ALIGN_MIDDLE)
        cell.Border = 0
        cell.MinimumHeight = 44
        ImzaTable.AddCell(cell)
        For i As Integer = 0 To UyelerYazılacak.Count - 1
            ' This uses the same test as the counting loop, so the number of cells always equals
            ' the column count and the single row is complete.
            If UyelerYazılacak(i) <> "" Then
                text = UyelerYazılacak(i) & vbNewLine & "Üye"
                cell = New PdfPCell(New Phrase(text, TabloAvenirNextForRegular))
                cell.HorizontalAlignment = Element.ALIGN_CENTER
                cell.VerticalAlignment = (Element.ALIGN_MIDDLE)
                cell.Border = 0
                cell.MinimumHeight = 44
                ImzaTable.AddCell(cell)
            End If
        Next
        document.Add(ImzaTable)

        Dim AciklamaAltBilgi3Table As New PdfPTable(1)
        AciklamaAltBilgi3Table.HorizontalAlignment = Element.ALIGN_LEFT
        AciklamaAltBilgi3Table.SpacingBefore = 5
        AciklamaAltBilgi3Table.TotalWidth = document.PageSize.Width - document.LeftMargin - document.RightMargin
        AciklamaAltBilgi3Table.LockedWidth = True
        text = "EKLER: 3 Adet Fiyat İsteme Yazısı"
        cell = New PdfPCell(New Phrase(text, YaziFont6Kucuk))
        cell.HorizontalAlignment = Element.ALIGN_LEFT
        cell.VerticalAlignment = (Element.ALIGN_MIDDLE)
        cell.Border = 0
        AciklamaAltBilgi3Table.AddCell(cell)
        text = "Not: Yaklaşık Maliyet Hesap Cetveli ve Ekleri, İhale Onay Belgesine Eklenecektir."
        cell = New PdfPCell(New Phrase(text, YaziFont6Kucuk))
        cell.HorizontalAlignment = Element.ALIGN_LEFT
        cell.VerticalAlignment = (Element.ALIGN_MIDDLE)
        cell.Border = 0
        AciklamaAltBilgi3Table.AddCell(cell)

        document.Add(AciklamaAltBilgi3Table)

        ' Closing the document writes out the remaining PDF content. The stream is closed
        ' afterwards so the file can be reopened for reading.
        document.Close()
        belgeAkışı.Close()

        If DemoBoolean = False Then
            Dim reader As PdfReader = Nothing
            Dim stamper As PdfStamper = Nothing
            Dim image As iTextSharp.text.Image = Nothing
            Dim cb As PdfContentByte = Nothing
            Dim rect As Rectangle = Nothing
            Dim x_pos As Single
            Dim y_pos As Single
            Dim page_count As Integer = 0
            Dim imageFilePath As String = Application.StartupPath + "\itk.jpg"
            Dim pdfFilePath As String = Application.StartupPath + "\itkdemorapor.pdf"
            reader = New PdfReader(dosyaAdi)
            ' The size of page 1 is used to position the image on every page. For this A4 document
            ' it is 595 × 842 points.
            rect = reader.GetPageSizeWithRotation(1)
            ' The stamped copy always goes to the same file name, so each run replaces the
            ' previous copy.
            Dim damgaAkışı As New FileStream(pdfFilePath, FileMode.Create)
            stamper = New PdfStamper(reader, damgaAkışı)
            DosyaAciksa = System.IO.File.Exists(imageFilePath)
            ' If the image file is absent, a message is shown and the generated PDF is deleted,
            ' and nothing is opened.
            If DosyaAciksa = False Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
                System.IO.File.Delete(dosyaAdi)
            Else
                image = iTextSharp.text.Image.GetInstance(imageFilePath)
                ' Images larger than the page are scaled to fit, and every image is then centred.
                ' For example, a 300 × 200 image on A4 lands at x = (595 - 300) / 2 = 147.5 and y
                ' = (842 - 200) / 2 = 321.
                If image.Width > rect.Width OrElse image.Height > rect.Height Then
                    image.ScaleToFit(rect.Width, rect.Height)
                    x_pos = (rect.Width - image.ScaledWidth) / 2
                    y_pos = (rect.Height - image.ScaledHeight) / 2
                Else
                    x_pos = (rect.Width - image.Width) / 2
                    y_pos = (rect.Height - image.Height) / 2
                End If
                image.SetAbsolutePosition(x_pos, y_pos)
                page_count = reader.NumberOfPages
                For page As Integer = 1 To page_count
                    ' Under content is drawn beneath the existing page content, so the image sits
                    ' behind the tables and text.
                    cb = stamper.GetUnderContent(page)
                    cb.AddImage(image)
                Next
                ' The stamper is closed first so that it finishes writing the copy, then the
                ' stream and the reader. Only after the reader releases dosyaAdi can the unstamped
                ' file be deleted.
                stamper.Close()
                damgaAkışı.Close()
                reader.Close()
                If System.IO.File.Exists(dosyaAdi) Then File.Delete(dosyaAdi)
                BelgeAç(pdfFilePath)
            End If
        Else
            ' In this branch the unstamped file is opened as written, and it stays under its
            ' suffixed name in the startup folder.
            BelgeAç(dosyaAdi)
        End If

200:
    End Sub

    ''' <summary>
    ''' Returns, as text, the fiyat of the first dtmaliyet row that matches the serial number, item
    ''' code and offer label, or "0" when no row matches. The caller converts the result to Double.
    ''' The function uses its own form-level recordset rs1 and closes it before returning, so it
    ''' does not disturb rs0, which the caller is still iterating.
    ''' </summary>
    Public Function YaklaşıkMaliyetTeklifFiyatAl(xDtSeriNo As String, xMalkodu As String, xTeklifDurumu As String) As String
        YaklaşıkMaliyetTeklifFiyatAl = "0"
        Dim sorgular As String = "select * from dtmaliyet where serino='" & Replace(xDtSeriNo, "'", "''") & "' and malkodu='" & Replace(xMalkodu, "'", "''") & "' and teklifdurumu='" & Replace(xTeklifDurumu, "'", "''") & "'"
        rs1 = New ADODB.Recordset
        rs1.Open(sorgular, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If rs1.EOF And rs1.BOF Then
        Else
            rs1.MoveFirst()
            Dim cmps As String
            cmps = rs1.Fields("fiyat").Value & ""
            YaklaşıkMaliyetTeklifFiyatAl = cmps
        End If
        rs1.Close()
        rs1 = Nothing
    End Function
End Class
