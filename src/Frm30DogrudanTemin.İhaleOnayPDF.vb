' Builds a tender approval form as an A4 PDF from the form's controls and one row of the
' dtkomisyonlar table, then opens it. A clicked button picks a free file name, and four PdfPTable
' blocks are added in order: header, label/value rows, committee and notes, then approval
' signatures. The document and its FileStream are closed before the second stage starts. When
' ihaleModülPssw.DemoBoolean is False, the saved file is reread and an image is stamped beneath
' every page into a second file. Otherwise the first file is opened as it is.
Imports iTextSharp.text.pdf
Imports iTextSharp.text
Imports System.IO
Imports ADODB

Partial Public Class Frm30DogrudanTemin
    Inherits System.Windows.Forms.Form

    Private Sub BtnYazİhaleOnay_Click(sender As Object, e As EventArgs) Handles BtnYazİhaleOnay.Click
        ' File-name prefix, to which a numeric suffix and ".pdf" are appended.
        Dim DosyaAdı As String = "ihale-onay-"

        Debug.WriteLine("ihale onay belgesi yaz butonu işlemleri")
        ' The suffix starts at 0 and only grows when deleting an existing file at the current path
        ' throws.
        Dim asilsayı As Integer = 0

        ' With a suffix of 0 this gives StartupPath\ihale-onay-0.pdf.
        Dim asil = System.Windows.Forms.Application.StartupPath + "\" + DosyaAdı + CStr(asilsayı) + ".pdf"
        Dim talep = DTmalzemeTalep.Value.ToShortDateString
tekrar:
        ' An existing file from an earlier run is deleted so the new PDF starts from an empty
        ' file. A missing file skips the delete.
        Try
            If File.Exists(asil) Then

                File.Delete(asil)

            End If
        Catch ex As Exception
            ' If the delete throws, for example while another program holds ihale-onay-0.pdf open,
            ' the suffix moves to 1 and the loop tries ihale-onay-1.pdf. This repeats until a path
            ' is either absent or deletable.
            asilsayı = asilsayı + 1
            asil = System.Windows.Forms.Application.StartupPath + "\" + DosyaAdı + CStr(asilsayı) + ".pdf"
            talep = DTmalzemeTalep.Value.ToShortDateString
            GoTo tekrar
        End Try
        ' Runs before the first cell that shows KurumAdı is built.
        KurumBilgileriYükleme()

        Dim evrakno = 6

        ' A4 page with 20-point margins on every side. All table widths below are derived from
        ' these margins.
        Dim pdfDoc As New Document(PageSize.A4, 20.0F, 20.0F, 20.0F, 20.0F)
        ' pdfDoc.Close only flushes the stream; it is closed after it, before PdfReader reopens the
        ' same path.
        Dim belgeAkışı As New FileStream(asil.ToString, FileMode.OpenOrCreate)
        ' Binds the document to the stream. This must come before pdfDoc.Open, or the content
        ' would have no writer to go to.
        PdfWriter.GetInstance(pdfDoc, belgeAkışı)
        ' The font is embedded with the Identity-H encoding so that Turkish letters such as İ, ş
        ' and ğ in the labels and user text render in the PDF. Reading it needs tahoma.ttf at that
        ' fixed Windows path.
        Dim bf As BaseFont = BaseFont.CreateFont("C:\windows\fonts\tahoma.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)

        ' The third Font argument is the iTextSharp style: 1 is bold, as in this group, and 0 is
        ' normal, as in the group below.
        Dim KBaslık As New Font(bf, 16, 1)
        Dim OzelFont As New Font(bf, 12, 1)
        Dim DtKonuBaşlık As New Font(bf, 9, 1)
        Dim altbaslık As New Font(bf, 8, 1)
        Dim altbaslık1 As New Font(bf, 7, 1)
        Dim altbaslıksmall As New Font(bf, 6, 1)

        Dim BaslıkAlti As New Font(bf, 8, 0)
        Dim bastext As New Font(bf, 7, 0)
        Dim bastextsmall As New Font(bf, 6, 0)

        ' Base row height in points. Individual cells use multiples of it: ×2 = 44, /2 = 11, ×3 =
        ' 66, ×4 = 88, ×5 = 110.
        Dim hucreh As Double = 22


        ' Open must be called before the first Add, because adding to an unopened Document throws.
        If pdfDoc.IsOpen = False Then
            pdfDoc.Open()
        End If

        Dim tablo3 As New PdfPTable(1)
        tablo3.SpacingAfter = 1
        ' 595 − 20 − 20 = 555 points, the A4 width inside the margins. LockedWidth makes the table
        ' use this absolute width rather than a percentage.
        tablo3.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
        tablo3.LockedWidth = True


        Dim hucretext As String
        Dim hücre As PdfPCell


        hucretext = KurumAdı
        hücre = New PdfPCell(New Phrase(hucretext, OzelFont))
        hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        hücre.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        hücre.BorderWidth = 0.0F
        ' Double height (44 points) for the institution name at the top of the page.
        hücre.MinimumHeight = hucreh * 2
        tablo3.AddCell(hücre)

        hucretext = "İHALE ONAY BELGESİ"
        hücre = New PdfPCell(New Phrase(hucretext, KBaslık))
        hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        hücre.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        hücre.BorderWidth = 0.0F
        hücre.MinimumHeight = hucreh
        tablo3.AddCell(hücre)

        hucretext = "EK:3"
        hücre = New PdfPCell(New Phrase(hucretext, DtKonuBaşlık))
        hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        hücre.HorizontalAlignment = PdfPCell.ALIGN_RIGHT
        hücre.BorderWidth = 0.0F
        ' Half height (11 points) for the small right-aligned attachment mark.
        hücre.MinimumHeight = hucreh / 2
        tablo3.AddCell(hücre)


        ' The single-column header block is written before the detail table, so it appears at the
        ' top of the page.
        pdfDoc.Add(tablo3)

        '--------------------------------------------------------------------------

        Dim tablo5 = New PdfPTable(2)
        ' Two-column table of label/value pairs. Cells fill left to right, so each label must be
        ' followed by exactly one value cell to keep every row complete.
        tablo5.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
        tablo5.LockedWidth = True


        '' ilkleri bir diziye atıyoruz. ve her stünün genişliğini belirglyoruz.
        Dim widths5 = New Single() {2, 2}
        ' The relative widths 2:2 split the 555 points into two columns of 277.5 each.
        tablo5.SetWidths(widths5)


        hucretext = "İhaleyi Yapan İdarenin Adı"
        hücre = New PdfPCell(New Phrase(hucretext, BaslıkAlti))
        hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        hücre.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        hücre.BorderWidth = 0.2F
        hücre.MinimumHeight = hucreh
        tablo5.AddCell(hücre)

        hucretext = KurumAdı
        hücre = New PdfPCell(New Phrase(hucretext, DtKonuBaşlık))
        hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        hücre.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        hücre.BorderWidth = 0.2F
        hücre.MinimumHeight = hucreh
        tablo5.AddCell(hücre)

        hucretext = "Belge Tarih ve Sayısı"
        hücre = New PdfPCell(New Phrase(hucretext, BaslıkAlti))
        hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        hücre.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        hücre.BorderWidth = 0.2F
        hücre.MinimumHeight = hucreh

        tablo5.AddCell(hücre)

        ' The approval date is formatted with the current culture's short date pattern, so the
        ' printed format depends on the machine's regional settings.
        hucretext = (DTihaleOnay.Value.ToShortDateString)
        hücre = New PdfPCell(New Phrase(hucretext, DtKonuBaşlık))
        hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        hücre.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        hücre.BorderWidth = 0.2F
        hücre.MinimumHeight = hucreh
        tablo5.AddCell(hücre)

        hucretext = "İşin Tanımı"
        hücre = New PdfPCell(New Phrase(hucretext, BaslıkAlti))
        hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        hücre.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        hücre.BorderWidth = 0.2F
        hücre.MinimumHeight = hucreh
        tablo5.AddCell(hücre)

        ' A ComboBox's Text is used, so a value typed by hand prints just like a selected item.
        hucretext = CBoxTanım.Text
        hücre = New PdfPCell(New Phrase(hucretext, DtKonuBaşlık))
        hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        hücre.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        hücre.BorderWidth = 0.2F
        hücre.MinimumHeight = hucreh
        tablo5.AddCell(hücre)

        hucretext = "İşin Niteliği"
        hücre = New PdfPCell(New Phrase(hucretext, BaslıkAlti))
        hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        hücre.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        hücre.BorderWidth = 0.2F
        hücre.MinimumHeight = hucreh
        tablo5.AddCell(hücre)

        hucretext = txtNitelik.Text
        hücre = New PdfPCell(New Phrase(hucretext, DtKonuBaşlık))
        hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        hücre.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        hücre.BorderWidth = 0.2F
        hücre.MinimumHeight = hucreh
        tablo5.AddCell(hücre)

        hucretext = "İşin Miktarı"
        hücre = New PdfPCell(New Phrase(hucretext, BaslıkAlti))
        hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        hücre.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        hücre.BorderWidth = 0.2F
        hücre.MinimumHeight = hucreh
        tablo5.AddCell(hücre)

        hucretext = txtMiktar.Text
        hücre = New PdfPCell(New Phrase(hucretext, DtKonuBaşlık))
        hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        hücre.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        hücre.BorderWidth = 0.2F
        hücre.MinimumHeight = hucreh
        tablo5.AddCell(hücre)

        hucretext = "Yaklaşık Maliyet (KDV Hariç) (TL)"
        hücre = New PdfPCell(New Phrase(hucretext, BaslıkAlti))
        hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        hücre.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        hücre.BorderWidth = 0.2F
        hücre.MinimumHeight = hucreh
        tablo5.AddCell(hücre)

        ' Amounts are printed exactly as typed in the text boxes, with no numeric parsing or
        ' currency formatting.
        hucretext = txtMaliyet.Text
        hücre = New PdfPCell(New Phrase(hucretext, DtKonuBaşlık))
        hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        hücre.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        hücre.BorderWidth = 0.2F
        hücre.MinimumHeight = hucreh
        tablo5.AddCell(hücre)

        hucretext = "Kullanılabilir Ödenek Tutarı (KDV Dahil)"
        hücre = New PdfPCell(New Phrase(hucretext, BaslıkAlti))
        hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        hücre.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        hücre.BorderWidth = 0.2F
        hücre.MinimumHeight = hucreh
        tablo5.AddCell(hücre)

        hucretext = txtÖdenek.Text
        hücre = New PdfPCell(New Phrase(hucretext, DtKonuBaşlık))
        hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        hücre.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        hücre.BorderWidth = 0.2F
        hücre.MinimumHeight = hucreh
        tablo5.AddCell(hücre)

        hucretext = "Yatırım Proje Numarası (Varsa )"
        hücre = New PdfPCell(New Phrase(hucretext, BaslıkAlti))
        hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        hücre.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        hücre.BorderWidth = 0.2F
        hücre.MinimumHeight = hucreh
        tablo5.AddCell(hücre)

        hucretext = txtYprojeNo.Text
        hücre = New PdfPCell(New Phrase(hucretext, DtKonuBaşlık))
        hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        hücre.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        hücre.BorderWidth = 0.2F
        hücre.MinimumHeight = hucreh
        tablo5.AddCell(hücre)

        hucretext = "Bütçe Tertibi (Varsa)"
        hücre = New PdfPCell(New Phrase(hucretext, BaslıkAlti))
        hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        hücre.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        hücre.BorderWidth = 0.2F
        hücre.MinimumHeight = hucreh
        tablo5.AddCell(hücre)

        hucretext = txtBütceTertibi.Text
        hücre = New PdfPCell(New Phrase(hucretext, DtKonuBaşlık))
        hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        hücre.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        hücre.BorderWidth = 0.2F
        hücre.MinimumHeight = hucreh
        tablo5.AddCell(hücre)

        hucretext = "Avans Verilecekse Şartları"
        hücre = New PdfPCell(New Phrase(hucretext, BaslıkAlti))
        hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        hücre.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        hücre.BorderWidth = 0.2F
        hücre.MinimumHeight = hucreh
        tablo5.AddCell(hücre)

        hucretext = txtAvans.Text
        hücre = New PdfPCell(New Phrase(hucretext, DtKonuBaşlık))
        hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        hücre.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        hücre.BorderWidth = 0.2F
        hücre.MinimumHeight = hucreh
        tablo5.AddCell(hücre)

        hucretext = "İhale Usulü "
        hücre = New PdfPCell(New Phrase(hucretext, BaslıkAlti))
        hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        hücre.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        hücre.BorderWidth = 0.2F
        hücre.MinimumHeight = hucreh
        tablo5.AddCell(hücre)

        hucretext = CBoxihaleUsulü.Text
        hücre = New PdfPCell(New Phrase(hucretext, DtKonuBaşlık))
        hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        hücre.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        hücre.BorderWidth = 0.2F
        hücre.MinimumHeight = hucreh
        tablo5.AddCell(hücre)

        hucretext = "İlanın Şekli ve Adedi (Yapılacaksa)"
        hücre = New PdfPCell(New Phrase(hucretext, BaslıkAlti))
        hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        hücre.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        hücre.BorderWidth = 0.2F
        hücre.MinimumHeight = hucreh
        tablo5.AddCell(hücre)

        hucretext = txtİlan.Text
        hücre = New PdfPCell(New Phrase(hucretext, DtKonuBaşlık))
        hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        hücre.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        hücre.BorderWidth = 0.2F
        hücre.MinimumHeight = hucreh
        tablo5.AddCell(hücre)

        hucretext = "İhale Dökümanı Satış Bedeli"
        hücre = New PdfPCell(New Phrase(hucretext, BaslıkAlti))
        hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        hücre.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        hücre.BorderWidth = 0.2F
        hücre.MinimumHeight = hucreh
        tablo5.AddCell(hücre)

        hucretext = txtdökSatısBedeli.Text
        hücre = New PdfPCell(New Phrase(hucretext, DtKonuBaşlık))
        hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        hücre.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        hücre.BorderWidth = 0.2F
        hücre.MinimumHeight = hucreh
        tablo5.AddCell(hücre)

        hucretext = "Sözleşme Düzenlenip Düzenlenmeyeceği"
        hücre = New PdfPCell(New Phrase(hucretext, BaslıkAlti))
        hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        hücre.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        hücre.BorderWidth = 0.2F
        hücre.MinimumHeight = hucreh
        tablo5.AddCell(hücre)

        hucretext = CBoxSözleşme.Text
        hücre = New PdfPCell(New Phrase(hucretext, DtKonuBaşlık))
        hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        hücre.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        hücre.BorderWidth = 0.2F
        hücre.MinimumHeight = hucreh
        tablo5.AddCell(hücre)

        hucretext = "Şartname Düzenlenip Düzenlenmeyeceği"
        hücre = New PdfPCell(New Phrase(hucretext, BaslıkAlti))
        hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        hücre.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        hücre.BorderWidth = 0.2F
        hücre.MinimumHeight = hucreh
        tablo5.AddCell(hücre)

        hucretext = CBoxSartname.Text
        hücre = New PdfPCell(New Phrase(hucretext, DtKonuBaşlık))
        hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        hücre.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        hücre.BorderWidth = 0.2F
        hücre.MinimumHeight = hucreh
        tablo5.AddCell(hücre)

        hucretext = "Yeterlilik Kriterlerinin Aranıp Aranmayacağı"
        hücre = New PdfPCell(New Phrase(hucretext, BaslıkAlti))
        hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        hücre.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        hücre.BorderWidth = 0.2F
        hücre.MinimumHeight = hucreh
        tablo5.AddCell(hücre)

        hucretext = CBoxYeterlilik.Text
        hücre = New PdfPCell(New Phrase(hucretext, DtKonuBaşlık))
        hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        hücre.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        hücre.BorderWidth = 0.2F
        hücre.MinimumHeight = hucreh
        tablo5.AddCell(hücre)

        '-----------------------------------
        pdfDoc.Add(tablo5)

        ' Second two-column table: one label cell and one committee cell, then two full-width rows
        ' for the notes and one for the ONAY heading.
        Dim tablo8 = New PdfPTable(2)
        tablo8.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
        tablo8.LockedWidth = True


        '' ilkleri bir diziye atıyoruz. ve her stünün genişliğini belirglyoruz.
        Dim width8 = New Single() {2, 2}
        tablo8.SetWidths(width8)

        ' Doğrudan Temin Usulü ile Mal veya Hizmet satın alınacak ya da yapım işi yaptırılacaksa piyasa fiyat araştırması yapmak üzere görevlendirilecek kişi / kişiler
        hucretext = "Doğrudan Temin Usulü ile Mal veya Hizmet satın alınacak ya da yapım işi yaptırılacaksa piyasa fiyat araştırması yapmak üzere görevlendirilecek kişi / kişiler"
        hücre = New PdfPCell(New Phrase(hucretext, BaslıkAlti))
        hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        hücre.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        hücre.BorderWidth = 0.2F
        hücre.MinimumHeight = hucreh
        tablo8.AddCell(hücre)


        Dim komisyonadı = txtKomisyon.Text
        ' Cleared first so that, when no committee matches, the cell added below is still created
        ' with empty text and the row stays complete.
        hucretext = ""

        ' Apostrophes in the committee name are doubled so a name containing one stays inside the
        ' SQL string literal.
        Dim sql2 = "select * from dtkomisyonlar where komisyonadi='" + komisyonadı.Replace("'", "''") + "'"
        rs2 = New Recordset
        ' Opened on conn with a dynamic cursor and optimistic locking, although the loop below
        ' only reads fields and moves forward.
        rs2.Open(sql2, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        ' EOF and BOF are both True only for an empty recordset. In that case the loop is skipped
        ' and hucretext stays empty.
        If Not (rs2.EOF And rs2.BOF) Then
            rs2.MoveFirst()
            ' Each pass rebuilds hucretext from scratch instead of appending. If several rows
            ' share the name, only the last row's members reach the PDF.
            While Not rs2.EOF

                ' Six lines result: the chair tagged with the committee name plus " Başkanı", then
                ' Üye1 to Üye5, each tagged " (Üye)".
                hucretext = rs2.Fields("başkan").Value & " (" & komisyonadı & " Başkanı)"
                hucretext = hucretext & vbNewLine & rs2.Fields("Üye1").Value & " (Üye)"
                hucretext = hucretext & vbNewLine & rs2.Fields("Üye2").Value & " (Üye)"
                hucretext = hucretext & vbNewLine & rs2.Fields("Üye3").Value & " (Üye)"
                hucretext = hucretext & vbNewLine & rs2.Fields("Üye4").Value & " (Üye)"
                hucretext = hucretext & vbNewLine & rs2.Fields("Üye5").Value & " (Üye)"


                rs2.MoveNext()
            End While
        End If
        ' The recordset is closed and released before the cell is built; the text has already been
        ' copied into hucretext.
        rs2.Close()
        rs2 = Nothing
        hücre = New PdfPCell(New Phrase(hucretext, BaslıkAlti))
        hücre.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        hücre.BorderWidth = 0.2F
        ' Four times the base height (88 points) leaves room for the six stacked name lines.
        hücre.MinimumHeight = hucreh * 4
        tablo8.AddCell(hücre)

        hucretext = "DİĞER AÇIKLAMALAR"
        hücre = New PdfPCell(New Phrase(hucretext, OzelFont))
        hücre.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        hücre.BorderWidth = 0.2F
        ' Colspan 2 makes this cell fill a whole row of the two-column table on its own, so no
        ' partner cell is needed.
        hücre.Colspan = 2
        hücre.MinimumHeight = hucreh
        tablo8.AddCell(hücre)


        hucretext = txtAciklama.Text
        hücre = New PdfPCell(New Phrase(hucretext, DtKonuBaşlık))
        hücre.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        hücre.BorderWidth = 0.2F
        hücre.Colspan = 2
        hücre.MinimumHeight = hucreh * 3
        tablo8.AddCell(hücre)

        hucretext = "ONAY"
        hücre = New PdfPCell(New Phrase(hucretext, OzelFont))
        hücre.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        hücre.BorderWidth = 0.2F
        hücre.Colspan = 2
        hücre.MinimumHeight = hucreh
        tablo8.AddCell(hücre)

        pdfDoc.Add(tablo8)


        '------------------------------------------------------------------
        Dim tablo12 = New PdfPTable(2)
        ' Signature table in which the left request text gets three quarters and the right
        ' approval block one quarter of the width.
        tablo12.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
        tablo12.LockedWidth = True


        '' ilkleri bir diziye atıyoruz. ve her stünün genişliğini belirglyoruz.
        Dim width12 = New Single() {3, 1}
        ' With 555 points of width, 3:1 gives columns of 416.25 and 138.75 points.
        tablo12.SetWidths(width12)

        Dim heading As String

        '  onay müd
        heading = "Yukarıda belirtilen malın/hizmetin satın alınması/yapım işinin yapılması için ilgililerin görevlendirilmeleri hususunu onaylarınıza arz ederim."
        ' The three blank lines leave space for a handwritten signature above the typed name and
        ' title of the person submitting.
        heading = heading + vbNewLine + vbNewLine + vbNewLine + txtOnayMüdYrdAdSoyad.Text + vbNewLine + txtOnayMüdYrdGörev.Text
        hücre = New PdfPCell(New Phrase(heading, BaslıkAlti))
        hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        hücre.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        hücre.BorderWidth = 0.2F
        hücre.MinimumHeight = hucreh
        tablo12.AddCell(hücre)

        heading = "UYGUNDUR" + vbNewLine + vbNewLine
        heading = heading + vbNewLine + "İHALE YETKİLİSİ" + vbNewLine + txtOnayMüdürAdSoyad.Text + vbNewLine + txtOnayMüdürGörev.Text

        hücre = New PdfPCell(New Phrase(heading, BaslıkAlti))
        hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        hücre.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        hücre.BorderWidth = 0.2F
        ' Five times the base height (110 points). The taller cell sets the height of the row, so
        ' the left cell grows to match.
        hücre.MinimumHeight = hucreh * 5
        tablo12.AddCell(hücre)


        heading = "EK: İdarece Hazırlanan Yaklaşık Maliyet Hesap Cetveli"
        hücre = New PdfPCell(New Phrase(heading, BaslıkAlti))
        hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        hücre.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        hücre.BorderWidth = 0.0F
        hücre.MinimumHeight = hucreh / 2
        ' A borderless note spanning both columns, which completes the last row of the table.
        hücre.Colspan = 2
        tablo12.AddCell(hücre)

        pdfDoc.Add(tablo12)
        ' The document is closed before its stream, so the PDF is fully written to asil before
        ' anything reads it back.
        pdfDoc.Close()
        belgeAkışı.Close()

        ' When DemoBoolean is False, the finished file goes through the stamping stage below. When
        ' it is True, the plain file is opened directly.
        If ihaleModülPssw.DemoBoolean = False Then

            Dim pdfReader As PdfReader = Nothing
            Dim pdfStamper As PdfStamper = Nothing
            Dim itextImage As iTextSharp.text.Image = Nothing
            Dim pdfContent As PdfContentByte = Nothing
            Dim pagesize As iTextSharp.text.Rectangle = Nothing


            Dim SayfaSayisi As Integer = 0

            ' Fixed paths. FileMode.Create below truncates itkdemorapor.pdf, so every run
            ' overwrites the previous stamped output.
            Dim resimyol As String = System.Windows.Forms.Application.StartupPath + "\itk.jpg"
            Dim ciktiyol As String = System.Windows.Forms.Application.StartupPath + "\itkdemorapor.pdf"

            ' Reads back the file just written to asil; this works only because both the document
            ' and its stream were closed above.
            pdfReader = New PdfReader(asil)
            ' The size of page 1, rotation included, is used to position the image on every page.
            pagesize = pdfReader.GetPageSizeWithRotation(1)
            Dim damgaAkışı As New FileStream(ciktiyol, FileMode.Create)
            pdfStamper = New PdfStamper(pdfReader, damgaAkışı)

            ' If the image file is absent, a warning is shown, the unstamped PDF is deleted and no
            ' document is opened.
            If File.Exists(resimyol) = False Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
                File.Delete(asil)
            Else
                itextImage = iTextSharp.text.Image.GetInstance(resimyol)

                Dim x As Single
                Dim y As Single

                ' The image is shrunk only if it overflows the page, keeping its aspect ratio, and
                ' is then centred. For an 800×600 image on a 595×842 page, the scale is
                ' min(595/800, 842/600) = 0.74375. That gives 595×446.25, so x = 0 and y = (842 −
                ' 446.25)/2 = 197.875.
                If itextImage.Width > pagesize.Width OrElse itextImage.Height > pagesize.Height Then
                    itextImage.ScaleToFit(pagesize.Width, pagesize.Height)
                    x = (pagesize.Width - itextImage.ScaledWidth) / 2
                    y = (pagesize.Height - itextImage.ScaledHeight) / 2
                Else
                    ' An image that already fits keeps its natural size and is only centred.
                    x = (pagesize.Width - itextImage.Width) / 2
                    y = (pagesize.Height - itextImage.Height) / 2
                End If
                ' The same positioned image object is reused for every page in the loop below.
                itextImage.SetAbsolutePosition(x, y)

                SayfaSayisi = pdfReader.NumberOfPages
                ' Page numbers in PdfReader start at 1, so the loop runs from 1 through
                ' NumberOfPages inclusive.
                For i As Integer = 1 To SayfaSayisi
                    ' The under-content layer is drawn beneath the existing page content, so the
                    ' table text prints over the image.
                    pdfContent = pdfStamper.GetUnderContent(i)
                    pdfContent.AddImage(itextImage)

                Next

                ' The stamper is closed first to finish writing the output, then its stream, then
                ' the reader. After that the intermediate file at asil is deleted and only
                ' itkdemorapor.pdf remains.
                pdfStamper.Close()
                damgaAkışı.Close()
                pdfReader.Close()
                If File.Exists(asil) Then File.Delete(asil)

                ' The stamped copy is passed to BelgeAç.
                BelgeAç(ciktiyol)
            End If
        Else
            ' The unstamped PDF at asil is passed to BelgeAç and left on disk.
            BelgeAç(asil)
        End If

    End Sub

End Class
