' Builds a material request form as a PDF and opens it. The form combines text boxes on the form
' with the 'ASIL TEKLİF' rows of dtteklifler for the current DTserino. The click handler first
' picks an output file name it can overwrite. It then adds four tables in order (header, column
' titles, item rows, signatures) and closes the file. When DemoBoolean is False, it rereads that
' file, draws an image under every page into a second file, deletes the first file and opens the
' stamped copy. The handler relies on shared members set elsewhere: conn, rs0, DTserino, KurumAdı
' and DemoBoolean.
Imports System.IO
Imports iTextSharp.text.pdf
Imports iTextSharp.text

Partial Public Class Frm30DogrudanTemin
    Inherits System.Windows.Forms.Form

    Private Sub BtnYazMalzemeTalep_Click(sender As Object, e As EventArgs) Handles BtnYazMalzemeTalep.Click
        Dim t As Boolean
        Dim i As Integer = 0
        ' Candidate names are malzeme-talep-formu-0.pdf, -1.pdf and so on in the startup folder.
        ' An existing file is deleted so its name can be reused. If the delete throws, for example
        ' because a viewer holds the file, i grows and label 10 tries the next name.
        Dim s1 As String = "malzeme-talep-formu-"
        Dim dosyaYolu0 As String, Talep As String
10:
        dosyaYolu0 = Application.StartupPath & "\" & s1 & i & ".pdf"
        Talep = DTmalzemeTalep.Value.ToShortDateString
        Try
            t = File.Exists(dosyaYolu0)
            If t Then

                File.Delete(dosyaYolu0)
            End If
        Catch ex As Exception
            i += 1
            GoTo 10

        End Try

        ' This call comes before KurumAdı is read for the "Talep Edilen Birim" row.
        Call KurumBilgileriYükleme()
        Dim Sütün As Integer
        Dim yalc As Double
        Sütün = 6

        ' A4 with 20-point margins on every side. Each table later locks its width to page width
        ' minus margins, 595 - 40 = 555 points, so all tables line up.
        Dim dosya As New Document(PageSize.A4, 20, 20, 20, 20)
        Dim belgeAkışı As New FileStream(dosyaYolu0.ToString, FileMode.OpenOrCreate)
        PdfWriter.GetInstance(dosya, belgeAkışı)

        ' Tahoma is loaded from a fixed Windows path with IDENTITY_H encoding and embedding, so
        ' Turkish letters such as İ and Ü print correctly.
        Dim bf As BaseFont = BaseFont.CreateFont("C:\windows\fonts\tahoma.ttf", BaseFont.IDENTITY_H, True)
        Dim font16k As New Font(bf, 16, iTextSharp.text.Font.BOLD)
        Dim font11k As New Font(bf, 11, iTextSharp.text.Font.BOLD)
        Dim font9k As New Font(bf, 9, iTextSharp.text.Font.BOLD)
        Dim font8k As New Font(bf, 8, iTextSharp.text.Font.BOLD)
        Dim font7k As New Font(bf, 7, iTextSharp.text.Font.BOLD)
        Dim font6k As New Font(bf, 6, iTextSharp.text.Font.BOLD)
        Dim font8Italy As New Font(bf, 8, iTextSharp.text.Font.NORMAL)
        Dim font7Italy As New Font(bf, 7, iTextSharp.text.Font.NORMAL)
        Dim font6Italy As New Font(bf, 6, iTextSharp.text.Font.NORMAL)
        Dim Sutun1 As Integer = 5
        yalc = 15
        Dim s As String
        Dim c1 As PdfPCell
        ' The document must be open before the first Add, and Add is only valid while the writer
        ' from GetInstance is attached.
        If Not (dosya.IsOpen()) Then dosya.Open()
        Dim lTablo As PdfPTable
        lTablo = New PdfPTable(2)
        lTablo.SpacingAfter = 1.0F
        lTablo.TotalWidth = dosya.PageSize.Width - dosya.LeftMargin - dosya.RightMargin
        lTablo.LockedWidth = True
        ' The 2:14 ratio on 555 points gives a label column of about 69 points and a value column
        ' of about 486 points.
        Dim pWidths() As Single = New Single() {2.0F, 14.0F}
        lTablo.SetWidths(pWidths)

        s = "M A L Z E M E   T A L E P   F O R M U"
        c1 = New PdfPCell(New Phrase(s, font16k))
        c1.VerticalAlignment = Element.ALIGN_MIDDLE
        c1.HorizontalAlignment = Element.ALIGN_CENTER
        c1.BorderWidth = 0 : c1.MinimumHeight = 20
        ' The title cell spans both columns, so it fills the whole first row by itself.
        c1.Colspan = 2 : lTablo.AddCell(c1)

        c1 = New PdfPCell(New Phrase("Talep Eden Birim :", font7k))
        c1.VerticalAlignment = Element.ALIGN_MIDDLE
        c1.BorderWidth = 0
        lTablo.AddCell(c1)
        s = txtOnayMalzemeTalepBirim.Text : c1 = New PdfPCell(New Phrase(s, font8k))
        c1.VerticalAlignment = Element.ALIGN_MIDDLE
        c1.BorderWidth = 0 : c1.MinimumHeight = 15 : lTablo.AddCell(c1)

        c1 = New PdfPCell(New Phrase("Talep Edilen Birim :", font7k))
        c1.VerticalAlignment = Element.ALIGN_MIDDLE
        c1.BorderWidth = 0
        lTablo.AddCell(c1)
        s = KurumAdı & " SATIN ALMA BİRİMİ" : c1 = New PdfPCell(New Phrase(s, font8k))
        c1.VerticalAlignment = Element.ALIGN_MIDDLE
        c1.BorderWidth = 0 : c1.MinimumHeight = 15 : lTablo.AddCell(c1)

        c1 = New PdfPCell(New Phrase("Talep Tarihi :", font7k))
        c1.VerticalAlignment = Element.ALIGN_MIDDLE
        c1.BorderWidth = 0
        lTablo.AddCell(c1)
        s = DTmalzemeTalep.Value.ToShortDateString : c1 = New PdfPCell(New Phrase(s, font8k))
        c1.VerticalAlignment = Element.ALIGN_MIDDLE
        c1.BorderWidth = 0 : c1.MinimumHeight = 15 : lTablo.AddCell(c1)
        dosya.Add(lTablo)

        Dim pTablo As New PdfPTable(Sutun1)
        pTablo.WidthPercentage = 100
        pTablo.TotalWidth = dosya.PageSize.Width - dosya.LeftMargin - dosya.RightMargin
        pTablo.LockedWidth = True
        ' The loop produces ratios 1, 2, 7, 2, 2 for SR, KODU, MALZEME ADI, BİRİMİ and MİKTARI.
        ' Their total is 14, so on 555 points the widths are about 40, 79, 277, 79 and 79.
        Dim relativeWidths(Sutun1 - 1) As Integer
        For k As Integer = 0 To Sutun1 - 1
            If k = 0 Then
                relativeWidths(k) = 1
            Else
                If k = 2 Then
                    relativeWidths(k) = 7
                Else
                    relativeWidths(k) = 2
                End If
            End If
        Next
        pTablo.SetWidths(relativeWidths)
        s = "" : c1 = New PdfPCell(New Phrase(s, font11k))

        c1 = New PdfPCell(New Phrase("SR", font8k)) : c1.VerticalAlignment = Element.ALIGN_MIDDLE
        c1.HorizontalAlignment = Element.ALIGN_CENTER
        c1.BorderWidth = 0.2F : c1.MinimumHeight = 26
        c1.BackgroundColor = New BaseColor(Color.LightCyan)
        pTablo.AddCell(c1)
        c1 = New PdfPCell(New Phrase("KODU", font8k)) : c1.VerticalAlignment = Element.ALIGN_MIDDLE
        c1.HorizontalAlignment = Element.ALIGN_CENTER
        c1.BorderWidth = 0.2F
        c1.BackgroundColor = New BaseColor(Color.LightCyan)
        pTablo.AddCell(c1)
        c1 = New PdfPCell(New Phrase("MALZEME ADI", font8k)) : c1.VerticalAlignment = Element.ALIGN_MIDDLE
        c1.HorizontalAlignment = Element.ALIGN_CENTER
        c1.BorderWidth = 0.2F
        c1.BackgroundColor = New BaseColor(Color.LightCyan)
        pTablo.AddCell(c1)
        c1 = New PdfPCell(New Phrase("BİRİMİ", font8k)) : c1.VerticalAlignment = Element.ALIGN_MIDDLE
        c1.HorizontalAlignment = Element.ALIGN_CENTER
        c1.BorderWidth = 0.2F
        c1.BackgroundColor = New BaseColor(Color.LightCyan)
        pTablo.AddCell(c1)
        c1 = New PdfPCell(New Phrase("MİKTARI", font8k)) : c1.VerticalAlignment = Element.ALIGN_MIDDLE
        c1.HorizontalAlignment = Element.ALIGN_CENTER
        c1.BorderWidth = 0.2F
        c1.BackgroundColor = New BaseColor(Color.LightCyan)
        pTablo.AddCell(c1)
        ' Column titles go in their own table. kTablo below reuses the same relativeWidths so item
        ' cells sit under the right titles.
        dosya.Add(pTablo)
        Dim kTablo As PdfPTable
        kTablo = New PdfPTable(Sutun1)
        kTablo.WidthPercentage = 100
        kTablo.SpacingAfter = 1.0F
        kTablo.TotalWidth = dosya.PageSize.Width - dosya.LeftMargin - dosya.RightMargin
        kTablo.LockedWidth = True
        kTablo.SetWidths(relativeWidths)

        Dim rr As Integer
        ' rr is the running row number printed in the SR column, starting at 1.
        rr = 1

        Dim sorgu As String
        sorgu = "select * from dtteklifler where serino=? and teklifdurumu='ASIL TEKLİF'"
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = conn
        cmd.CommandText = sorgu
        ' The value is passed as a parameter rather than spliced into the SQL text. Len of Nothing
        ' is 0, so Math.Max keeps the declared size at least 1, and & "" turns Nothing into a
        ' string value.
        cmd.Parameters.Append(cmd.CreateParameter("serino", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(DTserino)), DTserino & ""))
        rs0 = New ADODB.Recordset
        rs0.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' When no offer rows match, kTablo gets no cells and the PDF shows only the column titles
        ' above the signatures.
        If rs0.EOF And rs0.BOF Then


        Else
            rs0.MoveFirst()
            ' Each record adds exactly five cells, one full row, in header order. Concatenating
            ' with "" turns a DBNull field into an empty cell instead of an exception.
            Do Until rs0.EOF
                s = rr.ToString

                c1 = New PdfPCell(New Phrase(s, font6k))
                c1.HorizontalAlignment = Element.ALIGN_CENTER
                c1.VerticalAlignment = Element.ALIGN_MIDDLE
                c1.MinimumHeight = yalc
                c1.BorderWidth = 0.2F
                kTablo.AddCell(c1)
                rr += 1

                s = rs0.Fields("malkodu").Value & ""
                c1 = New PdfPCell(New Phrase(s, font6k))
                c1.HorizontalAlignment = Element.ALIGN_LEFT
                c1.VerticalAlignment = Element.ALIGN_MIDDLE
                c1.MinimumHeight = yalc
                c1.BorderWidth = 0.2F
                kTablo.AddCell(c1)

                s = rs0.Fields("maladi").Value & ""
                c1 = New PdfPCell(New Phrase(s, font6k))
                c1.HorizontalAlignment = Element.ALIGN_LEFT
                c1.VerticalAlignment = Element.ALIGN_MIDDLE
                c1.MinimumHeight = yalc
                c1.BorderWidth = 0.2F
                kTablo.AddCell(c1)

                s = rs0.Fields("birim").Value & ""
                c1 = New PdfPCell(New Phrase(s, font6k))
                c1.HorizontalAlignment = Element.ALIGN_CENTER
                c1.VerticalAlignment = Element.ALIGN_MIDDLE
                c1.MinimumHeight = yalc
                c1.BorderWidth = 0.2F
                kTablo.AddCell(c1)

                s = rs0.Fields("miktar").Value & ""
                c1 = New PdfPCell(New Phrase(s, font6k))
                c1.HorizontalAlignment = Element.ALIGN_CENTER
                c1.VerticalAlignment = Element.ALIGN_MIDDLE
                c1.MinimumHeight = yalc
                c1.BorderWidth = 0.2F
                kTablo.AddCell(c1)

                rs0.MoveNext()
            Loop
        End If
50:
        ' rs0 is a shared field, so it is closed and cleared here before the table is added.
        rs0.Close()
        rs0 = Nothing
        dosya.Add(kTablo)

        'AD SOYAD

        Dim fTablo As New PdfPTable(2)
        ' Two equal columns. The first row holds the requester and the technical assistant
        ' signature blocks. The approval block below spans both columns.
        fTablo.HorizontalAlignment = Element.ALIGN_LEFT
        fTablo.SpacingBefore = 3.0F
        fTablo.TotalWidth = dosya.PageSize.Width - dosya.LeftMargin - dosya.RightMargin
        fTablo.LockedWidth = True
        s = txtOnayMalzemeTalepAdSoyad.Text & vbNewLine & txtOnayMalzemeTalepGörev.Text & vbNewLine & "(İmza)"
        c1 = New PdfPCell(New Phrase(s, font8Italy))
        c1.HorizontalAlignment = Element.ALIGN_CENTER
        c1.VerticalAlignment = Element.ALIGN_MIDDLE
        c1.Border = 0 : fTablo.AddCell(c1)
        s = txtOnayTeknikMüdYrdAdSoyad.Text & vbNewLine & txtOnayTeknikMüdYrdGörev.Text & vbNewLine & "(İmza)"
        c1 = New PdfPCell(New Phrase(s, font8Italy))
        c1.HorizontalAlignment = Element.ALIGN_CENTER
        c1.VerticalAlignment = Element.ALIGN_MIDDLE
        c1.Border = 0 : fTablo.AddCell(c1)
        s = ("...../...../20......" & vbNewLine & "ONAY" & vbNewLine & "Harcama Yetkilisi" & vbNewLine & vbNewLine & txtOnayMüdürAdSoyad.Text & vbNewLine & txtOnayMüdürGörev.Text & vbNewLine & "(İmza)")
        c1 = New PdfPCell(New Phrase(s, font8Italy))
        c1.HorizontalAlignment = Element.ALIGN_CENTER
        c1.VerticalAlignment = Element.ALIGN_MIDDLE : c1.Colspan = 2 : c1.Border = 0 : fTablo.AddCell(c1)

        dosya.Add(fTablo)
        ' Closing the document finishes writing the PDF. The stream is closed after it, so the
        ' reader below can open the complete file.
        dosya.Close()
        belgeAkışı.Close()

        If Not DemoBoolean Then
            Dim stamper As PdfStamper = Nothing
            Dim reader As PdfReader = Nothing
            Dim imagex As Image = Nothing
            Dim content As PdfContentByte = Nothing
            Dim rect As Rectangle = Nothing
            Dim startX As Single, startY As Single

            Dim nPages As Integer = 0

            Dim _image As String = Application.StartupPath & "\itk.jpg"

            ' The stamped output always goes to the same file name and is overwritten because
            ' FileMode.Create is used.
            Dim outputpdf As String = Application.StartupPath & "\itkdemorapor.pdf"
            reader = New PdfReader(dosyaYolu0)

            ' Page 1's size, rotation included, is used to centre the image on every page.
            rect = reader.GetPageSizeWithRotation(1)
            Dim damgaAkışı As New FileStream(outputpdf, FileMode.Create)
            stamper = New PdfStamper(reader, damgaAkışı)

            ' Without the image file the message is shown, the freshly written PDF is deleted and
            ' nothing is opened.
            t = File.Exists(_image)
            If t = False Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", vbCritical, "UYARI")
                File.Delete(dosyaYolu0)
            Else
                imagex = Image.GetInstance(_image)
                ' ScaleToFit keeps the aspect ratio. On A4 (595 x 842), a 1000 x 500 image scales
                ' by 0.595 to 595 x 297.5, so startX = 0 and startY = (842 - 297.5) / 2 = 272.25.
                If imagex.Width > rect.Width OrElse imagex.Height > rect.Height Then
                    imagex.ScaleToFit(rect.Width, rect.Height)
                    startX = (rect.Width - imagex.ScaledWidth) / 2
                    startY = ((rect.Height - imagex.ScaledHeight)) / 2
                Else
                    ' An image that already fits keeps its size and is only centred. For example,
                    ' 400 x 300 gives startX = 97.5 and startY = 271.
                    startX = (rect.Width - imagex.Width) / 2
                    startY = (rect.Height - imagex.Height) / 2
                End If
                imagex.SetAbsolutePosition(startX, startY)
                nPages = reader.NumberOfPages

                For j As Integer = 1 To nPages
                    ' GetUnderContent draws the image beneath the existing page content, so the
                    ' form text stays on top of it.
                    content = stamper.GetUnderContent(j)
                    content.AddImage(imagex)
                Next
                ' The stamper writes the output when it closes, so it must close before its
                ' stream. The reader is closed last, which frees the source file for deletion
                ' below.
                stamper.Close()
                damgaAkışı.Close()
                reader.Close()

                ' Only the stamped copy is left on disk. The unstamped form with the numbered name
                ' is removed.
                t = File.Exists(dosyaYolu0)
                If t = True Then
                    File.Delete(dosyaYolu0)
                End If

                BelgeAç(outputpdf)
            End If

        Else
            ' With DemoBoolean True, no stamping pass runs and the unstamped numbered file is
            ' opened directly.
            BelgeAç(dosyaYolu0)
        End If
200:
    End Sub

End Class
