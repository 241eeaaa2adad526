' Writes a price-quotation request letter and form as a PDF in the application's startup folder
' and hands the result to BelgeAç. YazdirTeklif picks a file name it can clear, then stacks
' fixed-width iTextSharp tables onto an A4 document: letter text, institution and bidder details,
' an eight-column item list with a TOPLAM row, notes and a signature block. Bidder and item data
' come through the shared rs0 recordset on conn, each query opened, walked and closed before the
' next. When DemoBoolean is False the PDF is reread and itk.jpg stamped beneath every page into
' itkdemorapor.pdf, which is opened instead.
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.IO
Imports System.Data.OleDb
Imports System.Drawing.Printing


Partial Public Class Frm30DogrudanTemin
    Inherits Form

    ''' <summary>
    ''' Builds the quotation PDF for one bidder. xDosyaAdi is the file-name stem. xFirmaAdi must
    ''' equal a firma row's kodu and adi joined by a hyphen for that bidder's details to be printed.
    ''' xTeklifDurumu, together with the form's DTserino, selects the dtteklifler rows listed.
    ''' xTarih is printed unchanged above the signature.
    ''' </summary>
    Sub YazdirTeklif(ByVal xDosyaAdi As String, xFirmaAdi As String, xTeklifDurumu As String, ByVal xTarih As String)
        Dim no As Integer = 0, dosya As String = xDosyaAdi, tr As String, dosyaAdi As String
        ' Picks the output path by trying StartupPath\<stem><no>.pdf from no = 0 upward and
        ' keeping the first name whose existence check and delete finish without an exception.
        ' Example: with stem "Teklif", if deleting Teklif0.pdf throws, no becomes 1 and
        ' Teklif1.pdf is tried next.
        Do
10:
            ' Rebuilt on every pass so the path follows the current value of no.
            dosyaAdi = Application.StartupPath & "\" & dosya & no & ".pdf"  'burada olması önemli.dikkat et
            tr = DTmalzemeTalep.Value.ToShortDateString
            Try
                If System.IO.File.Exists(dosyaAdi) Then
                    ' Clearing the name here means the FileStream opened below with OpenOrCreate
                    ' starts a new file instead of writing over the front of an older, longer PDF,
                    ' which OpenOrCreate does not truncate.
                    System.IO.File.Delete(dosyaAdi) 'sonra silip yenisi oluşturuluyor.
                End If
            Catch ex As Exception
                ' Any failure while deleting moves on to the next number.
                no += 1
                Continue Do
            End Try
            ' Reached only when the check and any delete completed without throwing, so dosyaAdi
            ' is now free.
            Exit Do
        Loop

        ''Firma bilgileri çekiliyor.=================================================
        KurumBilgileriYükleme()
        'Firma bilgileri sonu  =========================================================================

        Dim s1 As String, s As String, sorgu As String, Cell As PdfPCell
        Dim st As Integer = 6
        ' A4 with 20 pt margins on every side; A4 is 595 pt wide, so each table below is locked to
        ' 595 - 20 - 20 = 555 pt.
        Dim doc As New Document(PageSize.A4, 20.0F, 20.0F, 20.0F, 20.0F)
        ' The stream stays open while the writer fills it and is closed only after doc.Close has
        ' finished the PDF, which the PdfReader and BelgeAç further down rely on.
        Dim belgeAkışı As New FileStream(dosyaAdi.ToString, FileMode.OpenOrCreate)
        Dim yazıcı As PdfWriter = PdfWriter.GetInstance(doc, belgeAkışı)
        ' Tahoma is loaded from a fixed Windows path with Identity-H encoding and embedded, so
        ' Turkish letters such as İ, Ş and Ğ in the captions are drawn from glyphs carried inside
        ' the PDF.
        Dim bf As BaseFont = BaseFont.CreateFont("C:\windows\fonts\tahoma.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)
        Dim fontBaslik As New Font(bf, 14, iTextSharp.text.Font.BOLD) ''rapor başlığı için
        ' Style 1 is iTextSharp.text.Font.BOLD. The sizes from here down are 10, 9, 8, 7 and 6 pt.
        Dim fontkırk As New Font(bf, 10, 1)
        Dim fontyirmi As New Font(bf, 9, 1)
        Dim fontonsekiz As New Font(bf, 8, 1)
        Dim fontonalti As New Font(bf, 7, 1)
        Dim fontbeş As New Font(bf, 6, 1)
        ' The NORMAL faces: 8 pt for form labels and the letter body, 7 pt for item rows, notes
        ' and the signature block.
        Dim fontTablo As New Font(bf, 8, iTextSharp.text.Font.NORMAL)
        Dim fontTabloAlt As New Font(bf, 7, iTextSharp.text.Font.NORMAL)
        Dim fontTabloAlt2 As New Font(bf, 6, iTextSharp.text.Font.NORMAL)
        ' Minimum height in points for each item row and for the TOPLAM row.
        Dim rowH As Double
        rowH = 15.0

        ' Content can only be added after Open; GetInstance has already attached the writer, so
        ' everything added from here on goes into the file.
        If Not doc.IsOpen Then
            doc.Open()
        End If

        ' Letter part as a borderless two-column table. The heading, subject and body cells span
        ' both columns; the last two cells share one row, where an empty left cell pushes the
        ' director's name and title into the right half.
        Dim block As New PdfPTable(2) ' sütün sayısı 
        block.SpacingAfter = 1
        block.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
        block.LockedWidth = True

        ' KurumBilgileriYükleme is called above before any Kurum value is read here or in the form
        ' table; vbCrLf splits the heading into three centred lines.
        s1 = "T.C." & vbCrLf & Kurumilçe & " KAYMAKAMLIĞI" & vbCrLf & KurumAdı
        Cell = New PdfPCell(New Phrase(s1, fontkırk))
        Cell.VerticalAlignment = Element.ALIGN_MIDDLE
        Cell.HorizontalAlignment = Element.ALIGN_CENTER
        Cell.BorderWidth = 0
        Cell.MinimumHeight = 20
        Cell.Colspan = 2
        block.AddCell(Cell)
        s1 = "Konu: Malzeme Alımı"
        Cell = New PdfPCell(New Phrase(s1, fontonsekiz))
        Cell.VerticalAlignment = Element.ALIGN_MIDDLE
        Cell.HorizontalAlignment = Element.ALIGN_LEFT
        Cell.BorderWidth = 0
        Cell.MinimumHeight = 30
        Cell.Colspan = 2
        block.AddCell(Cell)
        ' The runs of leading spaces act as first-line indents for the two paragraphs, and the
        ' double vbCrLf leaves a blank line between them.
        s1 = "           " & KurumAdı & "' de kullanılmak üzere, aşağıda cinsi, özellikleri ve miktarı yazılı olan ürünler 4734 Sayılı Kamu İhale Kanununun 22/d maddesi gereğince doğrudan temin usulü ile satın alınacaktır." & vbCrLf & vbCrLf & " " & "           İlgilenmeniz halinde KDV Hariç teklifinizin bildirilmesini rica ederiz."
        Cell = New PdfPCell(New Phrase(s1, fontTablo))
        Cell.VerticalAlignment = Element.ALIGN_MIDDLE
        Cell.BorderWidth = 0
        Cell.Colspan = 2
        Cell.MinimumHeight = 50
        block.AddCell(Cell)
        s1 = ""
        Cell = New PdfPCell(New Phrase(s1, fontTablo))
        Cell.VerticalAlignment = Element.ALIGN_MIDDLE
        Cell.HorizontalAlignment = Element.ALIGN_CENTER
        Cell.BorderWidth = 0
        Cell.MinimumHeight = 15
        ' Empty left half of the signature row, so the next cell lands on the right.
        block.AddCell(Cell)
        s1 = vbCrLf & KurumMüdür & vbCrLf & "Müdür" & vbCrLf
        Cell = New PdfPCell(New Phrase(s1, fontTablo))
        Cell.VerticalAlignment = Element.ALIGN_MIDDLE
        Cell.HorizontalAlignment = Element.ALIGN_CENTER
        Cell.BorderWidth = 0
        Cell.MinimumHeight = 35
        block.AddCell(Cell)
        doc.Add(block)

        ' Form part as a bordered two-column table with weights 2:9, so across 555 pt the label
        ' column is about 101 pt and the value column about 454 pt.
        Dim block2 As New PdfPTable(2) ' sütün sayısı 
        block2.SpacingAfter = 1
        block2.SpacingBefore = 5
        block2.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
        block2.LockedWidth = True

        Dim widths = New Single() {2, 9}
        block2.SetWidths(widths)

        ' Title row spanning both columns; the label/value pairs that follow each fill one row.
        s1 = "F İ Y A T   T E K L İ F   F O R M U"
        Cell = New PdfPCell(New Phrase(s1, fontBaslik))
        Cell.VerticalAlignment = Element.ALIGN_MIDDLE
        Cell.HorizontalAlignment = Element.ALIGN_CENTER
        Cell.BorderWidth = 0.2
        Cell.MinimumHeight = 20
        Cell.Colspan = 2
        block2.AddCell(Cell)
        s1 = "İHALE KAYIT NO:"
        Cell = New PdfPCell(New Phrase(s1, fontTablo))
        Cell.VerticalAlignment = Element.ALIGN_MIDDLE
        Cell.HorizontalAlignment = Element.ALIGN_LEFT
        Cell.BorderWidth = 0.2
        Cell.MinimumHeight = 20
        block2.AddCell(Cell)
        ' The registration number is printed exactly as typed in txtKayıtNo.
        s1 = txtKayıtNo.Text
        Cell = New PdfPCell(New Phrase(s1, fontonsekiz))
        Cell.VerticalAlignment = Element.ALIGN_MIDDLE
        Cell.HorizontalAlignment = Element.ALIGN_LEFT
        Cell.BorderWidth = 0.2
        Cell.MinimumHeight = 20
        block2.AddCell(Cell)
        s1 = "T E K L İ F   V E R İ L E N"
        Cell = New PdfPCell(New Phrase(s1, fontkırk))
        Cell.VerticalAlignment = Element.ALIGN_MIDDLE
        Cell.HorizontalAlignment = Element.ALIGN_CENTER
        Cell.BorderWidth = 0.2
        Cell.MinimumHeight = 20
        Cell.Colspan = 2
        block2.AddCell(Cell)
        s1 = "Kurum Adı:"
        Cell = New PdfPCell(New Phrase(s1, fontTablo))
        Cell.VerticalAlignment = Element.ALIGN_MIDDLE
        Cell.HorizontalAlignment = Element.ALIGN_LEFT
        Cell.BorderWidth = 0.2
        Cell.MinimumHeight = 20
        block2.AddCell(Cell)
        s1 = KurumAdı
        Cell = New PdfPCell(New Phrase(s1, fontonsekiz))
        Cell.VerticalAlignment = Element.ALIGN_MIDDLE
        Cell.HorizontalAlignment = Element.ALIGN_LEFT
        Cell.BorderWidth = 0.2
        Cell.MinimumHeight = 20
        block2.AddCell(Cell)
        s1 = "Vergi Dairesi / Vergi No :"
        Cell = New PdfPCell(New Phrase(s1, fontTablo))
        Cell.VerticalAlignment = Element.ALIGN_MIDDLE
        Cell.HorizontalAlignment = Element.ALIGN_LEFT
        Cell.BorderWidth = 0.2
        Cell.MinimumHeight = 20
        block2.AddCell(Cell)
        ' The separator is printed even when a part is empty, so two blank values leave " / "
        ' alone in the cell.
        s1 = KurumVergiDairesi & " / " & KurumVergiNo
        Cell = New PdfPCell(New Phrase(s1, fontonsekiz))
        Cell.VerticalAlignment = Element.ALIGN_MIDDLE
        Cell.HorizontalAlignment = Element.ALIGN_LEFT
        Cell.BorderWidth = 0.2
        Cell.MinimumHeight = 20
        block2.AddCell(Cell)
        s1 = "Telefon / Fax / E-Posta :"
        Cell = New PdfPCell(New Phrase(s1, fontTablo))
        Cell.VerticalAlignment = Element.ALIGN_MIDDLE
        Cell.HorizontalAlignment = Element.ALIGN_LEFT
        Cell.BorderWidth = 0.2
        Cell.MinimumHeight = 20
        block2.AddCell(Cell)
        s1 = KurumTelNo & " / " & KurumMail
        Cell = New PdfPCell(New Phrase(s1, fontonsekiz))
        Cell.VerticalAlignment = Element.ALIGN_MIDDLE
        Cell.HorizontalAlignment = Element.ALIGN_LEFT
        Cell.BorderWidth = 0.2
        Cell.MinimumHeight = 20
        block2.AddCell(Cell)
        ' Bidder section header; its rows are appended below only for firma rows that match
        ' xFirmaAdi.
        s1 = "T E K L İ F İ   V E R E N"
        Cell = New PdfPCell(New Phrase(s1, fontkırk))
        Cell.VerticalAlignment = Element.ALIGN_MIDDLE
        Cell.HorizontalAlignment = Element.ALIGN_CENTER
        Cell.BorderWidth = 0.2
        Cell.MinimumHeight = 20
        Cell.Colspan = 2
        block2.AddCell(Cell)

        Dim table2 As PdfPTable, k As Integer, miktart As Double, toptut As Double
        ' All firms are read and filtered in code, so the match rule is the string comparison
        ' below rather than a SQL condition.
        sorgu = "select * from firma"
        rs0 = New ADODB.Recordset : rs0.Open(sorgu, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' With no firma rows, block2 and the item header are not built in this branch, and table2
        ' holds only the TOPLAM row.
        If rs0.EOF And rs0.BOF Then
            ' Eight columns but no SetWidths call, so in this case the TOPLAM row uses equal
            ' column widths instead of the item layout.
            table2 = New PdfPTable(8)
        Else
            rs0.MoveFirst()
            Do While Not rs0.EOF
                ' A firm matches when kodu, a hyphen and adi joined equal xFirmaAdi, e.g. kodu 12
                ' and adi "ABC" match only "12-ABC". Each matching row adds seven label/value
                ' rows, so a duplicated firm is printed twice and no match leaves the bidder
                ' section with its header only.
                If rs0.Fields(("kodu")).Value & "-" & rs0.Fields("adi").Value & "" = xFirmaAdi Then

                    s1 = "Firma Adı:"
                    Cell = New PdfPCell(New Phrase(s1, fontTablo))
                    Cell.VerticalAlignment = Element.ALIGN_MIDDLE
                    Cell.HorizontalAlignment = Element.ALIGN_LEFT
                    Cell.BorderWidth = 0.2
                    Cell.MinimumHeight = 20
                    block2.AddCell(Cell)
                    s1 = rs0.Fields("adi").Value & ""
                    Cell = New PdfPCell(New Phrase(s1, fontonsekiz))
                    Cell.VerticalAlignment = Element.ALIGN_MIDDLE
                    Cell.HorizontalAlignment = Element.ALIGN_LEFT
                    Cell.BorderWidth = 0.2
                    Cell.MinimumHeight = 20
                    block2.AddCell(Cell)
                    s1 = "Adresi :"
                    Cell = New PdfPCell(New Phrase(s1, fontTablo))
                    Cell.VerticalAlignment = Element.ALIGN_MIDDLE
                    Cell.HorizontalAlignment = Element.ALIGN_LEFT
                    Cell.BorderWidth = 0.2
                    Cell.MinimumHeight = 20
                    block2.AddCell(Cell)
                    s1 = rs0.Fields("adres").Value & ""
                    Cell = New PdfPCell(New Phrase(s1, fontonsekiz))
                    Cell.VerticalAlignment = Element.ALIGN_MIDDLE
                    Cell.HorizontalAlignment = Element.ALIGN_LEFT
                    Cell.BorderWidth = 0.2
                    Cell.MinimumHeight = 20
                    block2.AddCell(Cell)
                    s1 = "Vergi Dairesi / Vergi No :"
                    Cell = New PdfPCell(New Phrase(s1, fontTablo))
                    Cell.VerticalAlignment = Element.ALIGN_MIDDLE
                    Cell.HorizontalAlignment = Element.ALIGN_LEFT
                    Cell.BorderWidth = 0.2
                    Cell.MinimumHeight = 20
                    block2.AddCell(Cell)
                    s1 = rs0.Fields("vergidairesi").Value & "" & " / " & rs0.Fields("vergino").Value & ""
                    Cell = New PdfPCell(New Phrase(s1, fontonsekiz))
                    Cell.VerticalAlignment = Element.ALIGN_MIDDLE
                    Cell.HorizontalAlignment = Element.ALIGN_LEFT
                    Cell.BorderWidth = 0.2
                    Cell.MinimumHeight = 20
                    block2.AddCell(Cell)
                    s1 = "Telefon / Fax / e-Posta :"
                    Cell = New PdfPCell(New Phrase(s1, fontTablo))
                    Cell.VerticalAlignment = Element.ALIGN_MIDDLE
                    Cell.HorizontalAlignment = Element.ALIGN_LEFT
                    Cell.BorderWidth = 0.2
                    Cell.MinimumHeight = 20
                    block2.AddCell(Cell)
                    ' Two lines in one cell: tel1 / yetkili1, then tel2 / yetkili2, under the
                    ' phone, fax and e-mail label.
                    s1 = rs0.Fields("tel1").Value & " / " & rs0.Fields("yetkili1").Value & vbCrLf & rs0.Fields("tel2").Value & " / " & rs0.Fields("yetkili2").Value
                    Cell = New PdfPCell(New Phrase(s1, fontonsekiz))
                    Cell.VerticalAlignment = Element.ALIGN_MIDDLE
                    Cell.HorizontalAlignment = Element.ALIGN_LEFT
                    Cell.BorderWidth = 0.2
                    Cell.MinimumHeight = 20
                    block2.AddCell(Cell)
                    s1 = "Banka Şube Adı :"
                    Cell = New PdfPCell(New Phrase(s1, fontTablo))
                    Cell.VerticalAlignment = Element.ALIGN_MIDDLE
                    Cell.HorizontalAlignment = Element.ALIGN_LEFT
                    Cell.BorderWidth = 0.2
                    Cell.MinimumHeight = 20
                    block2.AddCell(Cell)
                    ' The bank branch value is left blank by the code.
                    s1 = ""
                    Cell = New PdfPCell(New Phrase(s1, fontonsekiz))
                    Cell.VerticalAlignment = Element.ALIGN_MIDDLE
                    Cell.HorizontalAlignment = Element.ALIGN_LEFT
                    Cell.BorderWidth = 0.2
                    Cell.MinimumHeight = 20
                    block2.AddCell(Cell)
                    s1 = "İBAN NO :"
                    Cell = New PdfPCell(New Phrase(s1, fontTablo))
                    Cell.VerticalAlignment = Element.ALIGN_MIDDLE
                    Cell.HorizontalAlignment = Element.ALIGN_LEFT
                    Cell.BorderWidth = 0.2
                    Cell.MinimumHeight = 20
                    block2.AddCell(Cell)
                    s1 = rs0.Fields("ibanno").Value & ""
                    Cell = New PdfPCell(New Phrase(s1, fontonsekiz))
                    Cell.VerticalAlignment = Element.ALIGN_MIDDLE
                    Cell.HorizontalAlignment = Element.ALIGN_LEFT
                    Cell.BorderWidth = 0.2
                    Cell.MinimumHeight = 20
                    block2.AddCell(Cell)

                End If
                rs0.MoveNext()
            Loop
            ' Closed and released before rs0 is reused for the item query.
            rs0.Close()
            rs0 = Nothing
            ' Added only after every firm row has been appended, since cells added to a table
            ' after doc.Add would not reach the page.
            doc.Add(block2)

            Dim sutunsayısı As Integer = 8
            Dim table As New PdfPTable(sutunsayısı) 'başlık Block sütünü
            table.WidthPercentage = 100
            table.SpacingBefore = 3
            table.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
            table.LockedWidth = True
            ' Column weights: SR 1, KODU 2, MALZEME ADI 7, BİRİMİ 2 and the last four 3 each, 24
            ' in total; across 555 pt that gives about 23 pt for SR and 162 pt for the name. The
            ' same array is reused for table2 so headers and item cells line up.
            Dim w1(sutunsayısı - 1) As Integer
            Dim i As Integer
            For i = 0 To sutunsayısı - 1
                If i = 0 Then
                    w1(i) = 1
                ElseIf i = 2 Then
                    w1(i) = 7
                ElseIf i = sutunsayısı - 1 Or i = sutunsayısı - 2 Or i = sutunsayısı - 3 Or i = sutunsayısı - 4 Then
                    w1(i) = 3
                Else
                    w1(i) = 2
                End If
            Next i

            table.SetWidths(w1)

            s1 = ""
            Cell = New PdfPCell(New Phrase(s1, fontkırk))
            s1 = "SATIN ALINACAK MALIN / HİZMETİN / YAPIM İŞİNİN"
            ' Caption row spanning all eight columns, with LightCyan converted from System.Drawing
            ' into an iTextSharp BaseColor.
            Cell = New PdfPCell(New Phrase(s1, fontyirmi))
            Cell.VerticalAlignment = Element.ALIGN_MIDDLE
            Cell.HorizontalAlignment = Element.ALIGN_CENTER
            Cell.BorderWidth = 0.2
            Cell.MinimumHeight = 20
            Cell.Colspan = sutunsayısı
            Cell.BackgroundColor = New BaseColor(Color.LightCyan)
            table.AddCell(Cell)
            ' Only this first caption sets a minimum height; cells in one row share the tallest
            ' height, so the whole caption row is at least 26 pt.
            Cell = New PdfPCell(New Phrase("SR", fontonsekiz))
            Cell.VerticalAlignment = Element.ALIGN_MIDDLE
            Cell.HorizontalAlignment = Element.ALIGN_CENTER
            Cell.BorderWidth = 0.2
            Cell.MinimumHeight = 26
            Cell.BackgroundColor = New BaseColor(Color.LightCyan)
            table.AddCell(Cell)
            Cell = New PdfPCell(New Phrase("KODU", fontonsekiz))
            Cell.VerticalAlignment = Element.ALIGN_MIDDLE
            Cell.HorizontalAlignment = Element.ALIGN_CENTER
            Cell.BorderWidth = 0.2
            Cell.BackgroundColor = New BaseColor(Color.LightCyan)
            table.AddCell(Cell)
            Cell = New PdfPCell(New Phrase("MALZEME ADI", fontonsekiz))
            Cell.VerticalAlignment = Element.ALIGN_MIDDLE
            Cell.HorizontalAlignment = Element.ALIGN_CENTER
            Cell.BorderWidth = 0.2
            Cell.BackgroundColor = New BaseColor(Color.LightCyan)
            table.AddCell(Cell)


            Cell = New PdfPCell(New Phrase("BİRİMİ", fontonsekiz))
            Cell.VerticalAlignment = Element.ALIGN_MIDDLE
            Cell.HorizontalAlignment = Element.ALIGN_CENTER
            Cell.BorderWidth = 0.2
            Cell.BackgroundColor = New BaseColor(Color.LightCyan)
            table.AddCell(Cell)
            Cell = New PdfPCell(New Phrase("MİKTARI", fontonsekiz))
            Cell.VerticalAlignment = Element.ALIGN_MIDDLE
            Cell.HorizontalAlignment = Element.ALIGN_CENTER
            Cell.BorderWidth = 0.2
            Cell.BackgroundColor = New BaseColor(Color.LightCyan)
            table.AddCell(Cell)
            s1 = "BİRİM FİYATI"
            Cell = New PdfPCell(New Phrase(s1, fontonsekiz))
            Cell.VerticalAlignment = Element.ALIGN_MIDDLE
            Cell.HorizontalAlignment = Element.ALIGN_CENTER
            Cell.BorderWidth = 0.2
            Cell.BackgroundColor = New BaseColor(Color.LightCyan)
            table.AddCell(Cell)
            s1 = "KDV ORANI" & vbCrLf & "(%)"
            Cell = New PdfPCell(New Phrase(s1, fontonsekiz))
            Cell.VerticalAlignment = Element.ALIGN_MIDDLE
            Cell.HorizontalAlignment = Element.ALIGN_CENTER
            Cell.BorderWidth = 0.2
            Cell.BackgroundColor = New BaseColor(Color.LightCyan)
            table.AddCell(Cell)
            s1 = "TUTARI"
            Cell = New PdfPCell(New Phrase(s1, fontonsekiz))
            Cell.VerticalAlignment = Element.ALIGN_MIDDLE
            Cell.HorizontalAlignment = Element.ALIGN_CENTER
            Cell.BorderWidth = 0.2
            Cell.BackgroundColor = New BaseColor(Color.LightCyan)
            table.AddCell(Cell)
            ' The caption rows form their own table added before the items, so they are drawn once
            ' and are not repeated if table2 continues onto another page.
            doc.Add(table)
            '******************************************************** kutulu bir satır başlığı  sonu

            '******************************************** Listeleme ****************************


            table2 = New PdfPTable(sutunsayısı)
            ' Same locked width and column weights as the caption table.
            table2.WidthPercentage = 100
            table2.SpacingAfter = 1
            table2.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
            table2.LockedWidth = True
            table2.SetWidths(w1)
            k = 1 : miktart = 0 : toptut = 0
            Dim tutar As Double = 0, kdvtutar As Double = 0, toptutar As Double = 0, birimfiyatt As Double = 0
            ' Item rows are the dtteklifler rows for the current DTserino and the given
            ' xTeklifDurumu; single quotes in either value are doubled so they stay inside the SQL
            ' string literals.
            sorgu = "select * from dtteklifler where serino='" & Replace(DTserino, "'", "''") & "' and teklifdurumu='" & Replace(xTeklifDurumu, "'", "''") & "'"
            rs0 = New ADODB.Recordset : rs0.Open(sorgu, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' With no matching rows, table2 receives only the TOPLAM row, both totals at zero.
            If rs0.EOF And rs0.BOF Then
            Else
                rs0.MoveFirst()
                Do While Not rs0.EOF

                    ' Running row number starting at 1, independent of any field in the row.
                    s = k.ToString
                    Cell = New PdfPCell(New Phrase(s, fontTabloAlt))
                    Cell.HorizontalAlignment = Element.ALIGN_CENTER
                    Cell.VerticalAlignment = Element.ALIGN_MIDDLE
                    Cell.MinimumHeight = rowH
                    Cell.BorderWidth = 0.2
                    table2.AddCell(Cell)
                    k = k + 1

                    s = rs0.Fields("malkodu").Value & ""
                    Cell = New PdfPCell(New Phrase(s, fontTabloAlt))
                    Cell.HorizontalAlignment = Element.ALIGN_LEFT
                    Cell.VerticalAlignment = Element.ALIGN_MIDDLE
                    Cell.MinimumHeight = rowH
                    Cell.BorderWidth = 0.2
                    table2.AddCell(Cell)
                    s = rs0.Fields("maladi").Value & ""
                    Cell = New PdfPCell(New Phrase(s, fontTabloAlt))
                    Cell.HorizontalAlignment = Element.ALIGN_LEFT
                    Cell.VerticalAlignment = Element.ALIGN_MIDDLE
                    Cell.MinimumHeight = rowH
                    Cell.BorderWidth = 0.2
                    table2.AddCell(Cell)

                    s = rs0.Fields("birim").Value & ""
                    Cell = New PdfPCell(New Phrase(s, fontTabloAlt))
                    Cell.HorizontalAlignment = Element.ALIGN_CENTER
                    Cell.VerticalAlignment = Element.ALIGN_MIDDLE
                    Cell.MinimumHeight = rowH
                    Cell.BorderWidth = 0.2
                    table2.AddCell(Cell)
                    'miktar
                    miktart = miktart + Sayı(rs0.Fields("miktar").Value)
                    ' The cell shows the raw miktar text, while miktart adds Sayı's value of the
                    ' same field for the TOPLAM row.
                    s = rs0.Fields("miktar").Value & ""
                    Cell = New PdfPCell(New Phrase(s, fontTabloAlt))
                    Cell.HorizontalAlignment = Element.ALIGN_CENTER
                    Cell.VerticalAlignment = Element.ALIGN_MIDDLE
                    Cell.MinimumHeight = rowH
                    Cell.BorderWidth = 0.2
                    table2.AddCell(Cell)
                    'birim fiyatı
                    birimfiyatt = Sayı(rs0.Fields("fiyat").Value)
                    ' Price, rate and amount use format N, two decimals with the current culture's
                    ' separators, so 1234.5 shows as 1,234.50 or 1.234,50 depending on that
                    ' culture.
                    s = birimfiyatt.ToString("N")
                    Cell = New PdfPCell(New Phrase(s, fontTabloAlt))
                    Cell.HorizontalAlignment = Element.ALIGN_CENTER
                    Cell.VerticalAlignment = Element.ALIGN_MIDDLE
                    Cell.MinimumHeight = rowH
                    Cell.BorderWidth = 0.2
                    table2.AddCell(Cell)
                    'Kdv oranı
                    kdvtutar = Sayı(rs0.Fields("kdvoranı").Value)
                    ' kdvtutar holds the kdvoranı field, printed as a number, e.g. 18 shows as
                    ' 18.00.
                    s = kdvtutar.ToString("N")
                    Cell = New PdfPCell(New Phrase(s, fontTabloAlt))
                    Cell.HorizontalAlignment = Element.ALIGN_CENTER
                    Cell.VerticalAlignment = Element.ALIGN_MIDDLE
                    Cell.MinimumHeight = rowH
                    Cell.BorderWidth = 0.2
                    table2.AddCell(Cell)
                    'tutarı
                    tutar = Sayı(rs0.Fields("tutar").Value)
                    s = tutar.ToString("N")
                    Cell = New PdfPCell(New Phrase(s, fontTabloAlt))
                    Cell.HorizontalAlignment = Element.ALIGN_CENTER
                    Cell.VerticalAlignment = Element.ALIGN_MIDDLE
                    Cell.MinimumHeight = rowH
                    Cell.BorderWidth = 0.2
                    table2.AddCell(Cell)

                    ' Only the stored tutar is summed; amounts are never recomputed from fiyat,
                    ' miktar or kdvoranı.
                    toptut = toptut + tutar

                    rs0.MoveNext()
                Loop
            End If
        End If
50:
        ' Closes whichever recordset rs0 holds at this point: the firma one when that table was
        ' empty, otherwise the dtteklifler one.
        rs0.Close()
        rs0 = Nothing


        ' The TOPLAM row fills exactly eight columns: four spanned, the quantity total, two blanks
        ' under price and rate, then the amount total. Example: tutar values 100 and 250.5 give
        ' toptut 350.5, shown as 350.50 with the culture's decimal separator.
        s = "TOPLAM"
        Cell = New PdfPCell(New Phrase(s, fontonalti))
        Cell.HorizontalAlignment = Element.ALIGN_CENTER
        Cell.VerticalAlignment = Element.ALIGN_MIDDLE
        Cell.MinimumHeight = rowH
        Cell.BorderWidth = 0.2
        Cell.Colspan = 4
        table2.AddCell(Cell)
        k = k + 1

        ' Quantity total has no format string, so miktar values 3 and 2 print as 5 and a
        ' fractional sum keeps its decimals.
        s = miktart.ToString
        Cell = New PdfPCell(New Phrase(s, fontonalti))
        Cell.HorizontalAlignment = Element.ALIGN_CENTER
        Cell.VerticalAlignment = Element.ALIGN_MIDDLE
        Cell.MinimumHeight = rowH
        Cell.BorderWidth = 0.2
        table2.AddCell(Cell)

        s = ""
        Cell = New PdfPCell(New Phrase(s, fontonalti))
        Cell.HorizontalAlignment = Element.ALIGN_CENTER
        Cell.VerticalAlignment = Element.ALIGN_MIDDLE
        Cell.MinimumHeight = rowH
        Cell.BorderWidth = 0.2
        table2.AddCell(Cell)
        s = ""
        Cell = New PdfPCell(New Phrase(s, fontonalti))
        Cell.HorizontalAlignment = Element.ALIGN_CENTER
        Cell.VerticalAlignment = Element.ALIGN_MIDDLE
        Cell.MinimumHeight = rowH
        Cell.BorderWidth = 0.2
        table2.AddCell(Cell)

        s = toptut.ToString("N")
        Cell = New PdfPCell(New Phrase(s, fontonalti))
        Cell.HorizontalAlignment = Element.ALIGN_CENTER
        Cell.VerticalAlignment = Element.ALIGN_MIDDLE
        Cell.MinimumHeight = rowH
        Cell.BorderWidth = 0.2
        table2.AddCell(Cell)

        ' Added after the TOPLAM cells so the whole item list and totals are laid out together.
        doc.Add(table2)


        '******************************************** NOT Başlığı **************************************************************
        Dim table3 As New PdfPTable(1)
        ' Single-column borderless table holding the three notes in one cell, joined by vbCrLf.
        table3.HorizontalAlignment = Element.ALIGN_LEFT
        table3.SpacingBefore = 5
        table3.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
        table3.LockedWidth = True
        s1 = "NOT 1: Tekliflerde verilen birim fiyat toplam tutar kısmı açık ve doğru hesaplanmalıdır. Yanlış hesaplamalar verildiği şekli ile dikkate alınacaktır."
        s1 = s1 & vbCrLf & "NOT 2: KDV hariç fiyat verilecek ve KDV oranı belirtilecektir."
        s1 = s1 & vbCrLf & "NOT 3: Ürünler Haftalık Sipariş verilecek olup yüklenici firma tarafından müdürlüğümüze teslim edilecektir."
        Cell = New PdfPCell(New Phrase(s1, fontTabloAlt))
        Cell.HorizontalAlignment = Element.ALIGN_LEFT
        Cell.VerticalAlignment = Element.ALIGN_MIDDLE
        ' Border = 0 removes all four sides, unlike the BorderWidth settings used in the form
        ' tables.
        Cell.Border = 0
        Cell.MinimumHeight = 30
        table3.AddCell(Cell)
        doc.Add(table3)

        ' Two equal columns; the empty left cell puts the date, "Teklif Eden" and the bidder in
        ' the right half, matching the director block of the letter.
        Dim table4 As New PdfPTable(2)
        table4.HorizontalAlignment = Element.ALIGN_LEFT
        table4.SpacingBefore = 5
        table4.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
        table4.LockedWidth = True
        s1 = ""
        Cell = New PdfPCell(New Phrase(s1, fontTabloAlt))
        Cell.HorizontalAlignment = Element.ALIGN_CENTER
        Cell.VerticalAlignment = Element.ALIGN_MIDDLE
        Cell.Border = 0
        Cell.MinimumHeight = 30
        table4.AddCell(Cell)
        ' xFirmaAdi is printed as passed, i.e. the joined kodu-adi text such as "12-ABC".
        s1 = xTarih & vbCrLf & "Teklif Eden" & vbCrLf & xFirmaAdi
        Cell = New PdfPCell(New Phrase(s1, fontTabloAlt))
        Cell.HorizontalAlignment = Element.ALIGN_CENTER
        Cell.VerticalAlignment = Element.ALIGN_MIDDLE
        Cell.Border = 0
        Cell.MinimumHeight = 30
        table4.AddCell(Cell)
        doc.Add(table4)


        ' doc.Close finishes the PDF into belgeAkışı; closing the stream next leaves a complete,
        ' released file on disk before PdfReader opens it or BelgeAç receives it.
        doc.Close()
        belgeAkışı.Close()
        ' With DemoBoolean False the PDF is rewritten with itk.jpg beneath every page; with True
        ' the unstamped file is opened directly.
        If DemoBoolean = False Then
            '            -----------------------itk.jpg demo resmi ----------------------------------------------
            Dim reader As PdfReader = Nothing
            Dim stamper As PdfStamper = Nothing
            Dim resim As Image = Nothing
            Dim cb As PdfContentByte = Nothing
            Dim r As Rectangle = Nothing
            Dim xpos As Single, ypos As Single
            Dim pages As Integer = 0
            'source, destination and image files
            Dim itk As String = Application.StartupPath & "\" & "itk.jpg"
            ' Fixed output name, so each stamped run replaces the previous itkdemorapor.pdf
            ' through FileMode.Create.
            Dim fileout As String = Application.StartupPath & "\" & "itkdemorapor.pdf"
            'read existing pdf
            reader = New PdfReader(dosyaAdi)
            ' Page 1's size, rotation applied, is the area used to scale and centre the image for
            ' every page.
            r = reader.GetPageSizeWithRotation(1)
            'create stamper
            Dim damgaAkışı As New FileStream(fileout, FileMode.Create)
            stamper = New PdfStamper(reader, damgaAkışı)
            ' Without itk.jpg the user is warned and the generated PDF is deleted, so no document
            ' is opened.
            If Not System.IO.File.Exists(itk) Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
                System.IO.File.Delete(dosyaAdi)
            Else
                'load the image
                resim = iTextSharp.text.Image.GetInstance(itk)
                'if image is larger than page - Resize to fit, keep correct proportions   
                If resim.Width > r.Width OrElse resim.Height > r.Height Then
                    ' ScaleToFit keeps the aspect ratio and the image is then centred. Example on
                    ' A4 595 x 842: an 800 x 600 image scales by min(595/800, 842/600) = 0.74375
                    ' to 595 x 446.25, giving xpos 0 and ypos (842 - 446.25) / 2 = 197.875.
                    resim.ScaleToFit(r.Width, r.Height)
                    xpos = (r.Width - resim.ScaledWidth) / 2
                    ypos = (r.Height - resim.ScaledHeight) / 2
                Else
                    ' Images that fit keep their size and are only centred, e.g. 400 x 300 gives
                    ' xpos 97.5 and ypos 271.
                    xpos = (r.Width - resim.Width) / 2
                    ypos = (r.Height - resim.Height) / 2
                End If
                ' Positioned once; the same image object is added to each page at this spot.
                resim.SetAbsolutePosition(xpos, ypos)
                'get page count
                pages = reader.NumberOfPages
                'iterate every page to add the image
                For pagesIndex As Integer = 1 To pages
                    'get pdf content byte from stamper
                    cb = stamper.GetUnderContent(pagesIndex)
                    'add image to pdf content byte
                    cb.AddImage(resim)
                Next
                ' Under-content places the image beneath existing text. The stamper must close
                ' first to write out itkdemorapor.pdf, then its stream, then the reader, so the
                ' source file is released before it is deleted.
                stamper.Close()
                damgaAkışı.Close()
                reader.Close()

                ' The unstamped file is removed, leaving only the stamped copy.
                If System.IO.File.Exists(dosyaAdi) Then
                    System.IO.File.Delete(dosyaAdi) 'şimdi siliyoruz.
                End If

                ' Only the stamped copy is opened.
                BelgeAç(fileout)
            End If
        Else
            ' No stamping in this case, so the file written above is opened as it is.
            BelgeAç(dosyaAdi)
        End If
200:
    End Sub

End Class
