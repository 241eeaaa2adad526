' Exports the direct-procurement list shown in Gridihaleler to PDF and handles the form's
' approximate-cost, material-search and layout events. ListeYazdir writes the filtered grid rows
' into a landscape A4 table, closes the file, passes its path to AddHeaderToPDF and then deletes
' it. PDF_üst_baslik draws the institution name, title, column-header row and a page-number text
' onto the shared pdfDoc and pdfyazar objects, using the same column weights as ListeYazdir so
' headers line up with rows. The three cost buttons open Frm30Maliyet1 for the chosen firm, then
' re-sum the amount from the dtmaliyet table through YaklaşıkMaliyetTutarıHesapla and save with
' DTKaydet. Shared form fields such as DTserino, Yazi, conn and rs2 carry state between these
' members.
Imports ADODB
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.IO


Partial Public Class Frm30DogrudanTemin
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws the header onto the shared pdfDoc, which must already be open with pdfyazar attached.
    ''' It adds a borderless two-column table holding KurumAdı and the title plus xSözTürü, then a
    ''' one-row table of Gridihaleler header texts, then "Sayfa current / xSayfaSayısı" near the
    ''' bottom right. Tahoma is loaded embedded with IDENTITY_H so Turkish letters such as Ğ and İ
    ''' render.
    ''' </summary>
    Private Sub PDF_üst_baslik(ByVal xSayfaSayısı As Integer, ByVal xSözTürü As String)
        Dim fontPath As String = "C:\windows\fonts\tahoma.ttf"
        Dim BF As BaseFont = BaseFont.CreateFont(fontPath, BaseFont.IDENTITY_H, True)
        Dim TitleFont As New iTextSharp.text.Font(BF, 14, iTextSharp.text.Font.BOLD)
        Dim baslikfont As New iTextSharp.text.Font(BF, 10, iTextSharp.text.Font.BOLD)
        Dim Normalfont As New iTextSharp.text.Font(BF, 8, iTextSharp.text.Font.NORMAL)
        Dim kalem As New iTextSharp.text.Font(BF, 9, iTextSharp.text.Font.BOLD)
        Dim clrbaslik As New BaseColor(Color.LightBlue)
        Dim pdfRowHeight = 25
        Dim pdfTabloFontSize = 1
        Dim addPdfBaslik As New PdfPTable(2)
        addPdfBaslik.SpacingAfter = 1
        ' Width is the page width minus both margins; LockedWidth makes iText use this absolute
        ' width instead of a percentage.
        addPdfBaslik.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
        addPdfBaslik.LockedWidth = True
        Dim metin As String = KurumAdı
        Dim pdfcell As New PdfPCell(New Phrase(metin, baslikfont))
        pdfcell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        pdfcell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        pdfcell.BorderWidth = 0
        pdfcell.MinimumHeight = 20
        ' Colspan 2 makes each text fill a whole row, so this two-column table ends up with two
        ' single-cell rows.
        pdfcell.Colspan = 2
        addPdfBaslik.AddCell(pdfcell)
        metin = "D O Ğ R U D A N   T E M İ N   İ H A L E L E R" & vbCrLf & xSözTürü
        pdfcell = New PdfPCell(New Phrase(metin, TitleFont))
        pdfcell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        pdfcell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        pdfcell.BorderWidth = 0
        pdfcell.MinimumHeight = 30
        pdfcell.Colspan = 2
        addPdfBaslik.AddCell(pdfcell)
        pdfDoc.Add(addPdfBaslik)
        Dim sütünsayısı = Gridihaleler.Columns.Count
        Dim Grid As New PdfPTable(sütünsayısı)
        Grid.WidthPercentage = 100
        Grid.SpacingBefore = 3
        Grid.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
        Grid.LockedWidth = True

        ' Column weights are relative: first column 1, column 6 gets 7, last column 3, the rest 2.
        ' With 8 columns that is 1,2,2,2,2,2,7,3, summing to 21, so column 6 takes a third of the
        ' width. The column-6 test runs first, so with exactly 7 columns the last column gets 7,
        ' not 3. ListeYazdir uses the same weights, which keeps header and body columns aligned.
        Dim Arr(sütünsayısı - 1) As Integer
        For i = 0 To sütünsayısı - 1
            If i = 0 Then
                Arr(i) = 1
            ElseIf i = 6 Then
                Arr(i) = 7
            ElseIf i = sütünsayısı - 1 Then
                Arr(i) = 3
            Else
                Arr(i) = 2
            End If
        Next
        Grid.SetWidths(Arr)
        Dim metins As String = ""
        Dim gridCell As New PdfPCell(New Phrase(metins, baslikfont))
        With Gridihaleler
            For i = 0 To .ColumnCount - 1
                ' Yazi is a shared form field and is overwritten here.
                Yazi = .Columns(i).HeaderText
                gridCell = New PdfPCell(New Phrase(Yazi, kalem))
                gridCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                gridCell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
                gridCell.BorderWidth = 0.2
                gridCell.MinimumHeight = 20
                gridCell.BackgroundColor = New BaseColor(Color.LightCyan)
                Grid.AddCell(gridCell)
            Next
        End With
        pdfDoc.Add(Grid)
        ' PageNumber is the writer's current page at the moment of the call.
        Dim sayfaYazı = "Sayfa " & pdfyazar.PageNumber & " / " & xSayfaSayısı
        Dim textLength As Single = BF.GetWidthPoint(sayfaYazı, 8)
        ' The page text is drawn in Helvetica with CP1252 rather than Tahoma, so its width is
        ' measured again with this font further down.
        Dim font As BaseFont = BaseFont.CreateFont(BaseFont.HELVETICA, BaseFont.CP1252, BaseFont.NOT_EMBEDDED)
        cb = pdfyazar.DirectContent
        Dim pagecount As PdfTemplate = cb.CreateTemplate(100, 100)
        Dim Xyer As PdfTemplate = cb.CreateTemplate(10, 10)
        ' Absolute coordinates that ignore margins: 60 points left of the right edge and 10 points
        ' above the bottom.
        Dim x As Single = pdfDoc.PageSize.GetRight(60)
        Dim y As Single = pdfDoc.PageSize.GetBottom(10)
        cb.BeginText()
        cb.SetFontAndSize(font, 8)
        cb.SetTextMatrix(x, y)
        cb.ShowText(sayfaYazı)
        cb.EndText()
        textLength = font.GetWidthPoint(sayfaYazı, 8)
        ' Places the 10 by 10 template right where the page text ends, offset by the measured
        ' textLength.
        cb.AddTemplate(Xyer, x + textLength, y)
    End Sub
    Sub ListeYazdir(ByVal xSözTürü As String)
        Dim IsExists As Boolean
        Dim say As Integer = 0
        Dim sdizi As String = "dogrudan-temin-ihaleler"
' If the existing file cannot be deleted, the counter rises and the next name is tried, e.g.
' dogrudan-temin-ihaleler0.pdf, then dogrudan-temin-ihaleler1.pdf, for as long as deletion keeps
' failing.
repeat:
10:
        Dim adres As String = Application.StartupPath() & "\" & sdizi & say & ".pdf"
        Dim xTarih = DTmalzemeTalep.Value.ToShortDateString
        Try
            IsExists = File.Exists(adres)
            If IsExists Then
                System.IO.File.Delete(adres)
            End If
        Catch ex As Exception
            say += 1
            GoTo repeat
        End Try
        Dim pdfTabloFontSize = 6
        ' Landscape A4 with a 100-point top margin and 20 points on the other sides, so the table
        ' body starts well below the top edge.
        Dim pdfBelge As New iTextSharp.text.Document(PageSize.A4.Rotate, 20, 20, 100, 20)
        ' Any earlier file at this path was deleted above, so OpenOrCreate normally creates a
        ' fresh file.
        Dim belgeAkışı As New FileStream(adres.ToString(), FileMode.OpenOrCreate)
        PdfWriter.GetInstance(pdfBelge, belgeAkışı)
        Dim fontPath As String = "C:\windows\fonts\tahoma.ttf"
        Dim BF As BaseFont = BaseFont.CreateFont(fontPath, BaseFont.IDENTITY_H, True)
        Dim TitleFont As New iTextSharp.text.Font(BF, 14, iTextSharp.text.Font.BOLD)
        Dim baslikfont As New iTextSharp.text.Font(BF, 10, iTextSharp.text.Font.BOLD)
        Dim kalem As New iTextSharp.text.Font(BF, 9, iTextSharp.text.Font.BOLD)
        Dim cizgifont As New iTextSharp.text.Font(BF, 8, iTextSharp.text.Font.BOLD)
        Dim ArialcizgifontD As New iTextSharp.text.Font(BF, 7, iTextSharp.text.Font.BOLD)
        Dim ArialcizgifontH As New iTextSharp.text.Font(BF, 6, iTextSharp.text.Font.BOLD)
        Dim Normalfont As New iTextSharp.text.Font(BF, 8, iTextSharp.text.Font.NORMAL)
        Dim NormalfontD As New iTextSharp.text.Font(BF, 7, iTextSharp.text.Font.NORMAL)
        Dim NormalfontH As New iTextSharp.text.Font(BF, 6, iTextSharp.text.Font.NORMAL)
        If pdfBelge.IsOpen() = False Then pdfBelge.Open()
        Dim PdfRowHeight As Double = 15
        Dim KolTanimlari As New iTextSharp.text.pdf.PdfPCell(New Phrase(Yazi, baslikfont))
        'kolon adlarını yazmak için
        Dim sütünsayısı = Gridihaleler.Columns.Count
        ' Only data rows go into this table; no header row is added here.
        Dim Grid As New PdfPTable(sütünsayısı)
        Grid.WidthPercentage = 100
        Grid.SpacingBefore = 3
        Grid.TotalWidth = pdfBelge.PageSize.Width - pdfBelge.LeftMargin - pdfBelge.RightMargin
        Grid.LockedWidth = True

        ' The same weights as in PDF_üst_baslik; change both together or header and data columns
        ' drift apart.
        Dim Arr(sütünsayısı - 1) As Integer
        For i = 0 To sütünsayısı - 1
            If i = 0 Then
                Arr(i) = 1
            ElseIf i = 6 Then
                Arr(i) = 7
            ElseIf i = sütünsayısı - 1 Then
                Arr(i) = 3
            Else
                Arr(i) = 2
            End If
        Next
        Grid.SetWidths(Arr)
        Dim gridCell As PdfPCell
        With Gridihaleler
            ' "NORMAL" keeps rows whose column 1 begins with "NDT", "SÖZLEŞMELİ" keeps those
            ' beginning with "SDT", and any other value keeps every row. Each kept row adds
            ' exactly ColumnCount cells, so every PdfPTable row is complete.
            For i = 0 To .Rows.Count - 1
                If xSözTürü = "NORMAL" Then
                    If Mid(.Rows(i).Cells(1).Value, 1, 3) = "NDT" Then
                        For c As Integer = 0 To .ColumnCount - 1
                            Yazi = .Rows(i).Cells(c).Value
                            gridCell = New PdfPCell(New Phrase(Yazi, Normalfont))
                            gridCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                            gridCell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
                            gridCell.BorderWidth = 0.2
                            gridCell.MinimumHeight = 20
                            Grid.AddCell(gridCell)
                        Next
                    End If
                ElseIf xSözTürü = "SÖZLEŞMELİ" Then
                    If Mid(.Rows(i).Cells(1).Value, 1, 3) = "SDT" Then
                        For c As Integer = 0 To .ColumnCount - 1
                            Yazi = .Rows(i).Cells(c).Value
                            gridCell = New PdfPCell(New Phrase(Yazi, Normalfont))
                            gridCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                            gridCell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
                            gridCell.BorderWidth = 0.2
                            gridCell.MinimumHeight = 20
                            Grid.AddCell(gridCell)
                        Next
                    End If
                Else
                    For c As Integer = 0 To .ColumnCount - 1
                        Yazi = .Rows(i).Cells(c).Value
                        gridCell = New PdfPCell(New Phrase(Yazi, Normalfont))
                        gridCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                        gridCell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
                        gridCell.BorderWidth = 0.2
                        gridCell.MinimumHeight = 20
                        Grid.AddCell(gridCell)
                    Next
                End If
            Next
        End With
        pdfBelge.Add(Grid)
        ' The document is closed before its stream, and both are closed before AddHeaderToPDF
        ' receives the path.
        pdfBelge.Close()
        belgeAkışı.Close()
        AddHeaderToPDF(adres, xSözTürü)
        ' The file at adres is deleted once AddHeaderToPDF returns, so in this method it serves
        ' only as that call's input.
        IsExists = File.Exists(adres)
        If IsExists Then
            System.IO.File.Delete(adres)
        End If
    End Sub
    ''' <summary>
    ''' Uses the grid's current cell rather than e.RowIndex. Column 1 holds the serial number,
    ''' stored in the shared DTserino and Rowindex before DTSeç loads that record; the view then
    ''' switches to the second tab.
    ''' </summary>
    Private Sub Gridihaleler_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Gridihaleler.CellDoubleClick
        With Gridihaleler
            Rowindex = .CurrentCell.RowIndex
            DTserino = .Rows(Rowindex).Cells(1).Value.ToString
            DTSeç(DTserino)
        End With
        TabControl1.SelectedIndex = 1
    End Sub
    ''' <summary>
    ''' Builds a prefix plus DTsayisi's count padded to at least three digits: 7 becomes "007"
    ''' giving "NDT007", 12 becomes "012", and 1234 stays as is. After the first If pads to length
    ''' 3, the second If no longer matches. Any xSözTürü other than "NORMAL" gets the SDT prefix.
    ''' </summary>
    Function SözlesmeNoAl(ByVal xSözTürü As String) As String
        Dim metin As String = ""
        Dim dTsay As String = ""
        If xSözTürü = "NORMAL" Then
            dTsay = Convert.ToString(DTsayisi("NDT"))
            If Len(dTsay) = 1 Then dTsay = "00" & dTsay
            If Len(dTsay) = 2 Then dTsay = "0" & dTsay
            metin = "NDT" & dTsay
        Else
            dTsay = Convert.ToString(DTsayisi("SDT"))
            If Len(dTsay) = 1 Then dTsay = "00" & dTsay
            If Len(dTsay) = 2 Then dTsay = "0" & dTsay
            metin = "SDT" & dTsay
        End If
        Return metin
    End Function

    Private Sub TxtMalzemeAdi_TextChanged(sender As Object, e As EventArgs) Handles TxtMalzemeAdi.TextChanged
        MalzemeAra()
    End Sub

    ''' <summary>
    ''' A row stays visible only when its column 4 text starts with the search text, compared
    ''' case-insensitively in the invariant culture; IndexOf = 0 means a prefix match, not a
    ''' contains match. An empty search gives IndexOf 0, so every row shows, and &amp; "" turns an
    ''' empty cell into "". Any exception ends the pass silently, and rows not yet visited keep
    ''' their earlier visibility.
    ''' </summary>
    Sub MalzemeAra()
        Try
            For Each InvRow As DataGridViewRow In GridMalzemeler.Rows
                If (InvRow.Cells(4).Value & "").IndexOf(TxtMalzemeAdi.Text, StringComparison.InvariantCultureIgnoreCase) = 0 Then
                    InvRow.Visible = True
                Else
                    InvRow.Visible = False
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the cost dialog modally with the serial number, material type, selected firm, the
    ''' "YAKLAŞIK MALİYET 1" label and the numeric Fazla value; CDbl throws if that text is not a
    ''' number. On OK the total is re-read from the database and the record is saved under
    ''' txtSeriNo.Text.
    ''' </summary>
    Private Sub BtnMaliyet1_Click(sender As Object, e As EventArgs) Handles BtnMaliyet1.Click
        Dim frmMaliyet As New Frm30Maliyet1(DTserino, DTMalzemeCinsi, CBoxMaliyet1.Text, "YAKLAŞIK MALİYET 1", CDbl(CBoxMaliyet1Fazla.Text))
        Dim sonuc = frmMaliyet.ShowDialog()
        If sonuc = DialogResult.OK Then
            LBLmaliyetTutar1.Text = YaklaşıkMaliyetTutarıHesapla(DTserino, CBoxMaliyet1.Text, "YAKLAŞIK MALİYET 1").ToString("N")
            DTKaydet(txtSeriNo.Text)
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the first cost button, for the second firm and label.
    ''' </summary>
    Private Sub BtnMaliyet2_Click(sender As Object, e As EventArgs) Handles BtnMaliyet2.Click
        Dim frmMaliyet As New Frm30Maliyet1(DTserino, DTMalzemeCinsi, CBoxMaliyet2.Text, "YAKLAŞIK MALİYET 2", CDbl(CBoxMaliyet2Fazla.Text))
        Dim sonuc = frmMaliyet.ShowDialog()
        If sonuc = DialogResult.OK Then
            LBLmaliyetTutar2.Text = YaklaşıkMaliyetTutarıHesapla(DTserino, CBoxMaliyet2.Text, "YAKLAŞIK MALİYET 2").ToString("N")
            DTKaydet(txtSeriNo.Text)
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the first cost button, for the third firm and label.
    ''' </summary>
    Private Sub BtnMaliyet3_Click(sender As Object, e As EventArgs) Handles BtnMaliyet3.Click
        Dim frmMaliyet As New Frm30Maliyet1(DTserino, DTMalzemeCinsi, CBoxMaliyet3.Text, "YAKLAŞIK MALİYET 3", CDbl(CBoxMaliyet3Fazla.Text))
        Dim sonuc = frmMaliyet.ShowDialog()
        If sonuc = DialogResult.OK Then
            LBLmaliyetTutar3.Text = YaklaşıkMaliyetTutarıHesapla(DTserino, CBoxMaliyet3.Text, "YAKLAŞIK MALİYET 3").ToString("N")
            DTKaydet(txtSeriNo.Text)
        End If
    End Sub

    ''' <summary>
    ''' Sums tutar over every dtmaliyet row matching the serial number, firm and offer label. No
    ''' matching rows returns 0; rows of 100 and 250.5 return 350.5.
    ''' </summary>
    Function YaklaşıkMaliyetTutarıHesapla(ByVal xDTseriNo As String, ByVal xFirmaAdı As String, ByVal xTeklifDurumu As String) As Double
        Dim sorgu As String = "select * from dtmaliyet where serino=? and firma=? and teklifdurumu=?"
        Dim xTutar As Double = 0
        Dim komut As New ADODB.Command
        komut.ActiveConnection = conn
        komut.CommandText = sorgu
        ' The size is at least 1, so an empty string still gets a positive length for the
        ' variable-length parameter, and & "" turns Nothing into "".
        komut.Parameters.Append(komut.CreateParameter("serino", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(xDTseriNo)), xDTseriNo & ""))
        komut.Parameters.Append(komut.CreateParameter("firma", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(xFirmaAdı)), xFirmaAdı & ""))
        komut.Parameters.Append(komut.CreateParameter("teklifdurumu", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(xTeklifDurumu)), xTeklifDurumu & ""))
        ' rs2 is a shared form field; it is closed and set to Nothing before returning.
        rs2 = New ADODB.Recordset
        rs2.Open(komut, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' EOF and BOF both true means the query returned no rows.
        If rs2.EOF = True And rs2.BOF = True Then
        Else
            rs2.MoveFirst()
            Do While Not rs2.EOF
                ' Null or empty amounts are skipped; the value is appended to "" and then
                ' implicitly converted to Double by +=, parsed with the current culture.
                If rs2.Fields("tutar").Value & "" <> "" Then xTutar += rs2.Fields("tutar").Value & ""
                rs2.MoveNext()
            Loop
        End If
        rs2.Close()
        rs2 = Nothing
        Return xTutar
    End Function

    ''' <summary>
    ''' Clearing the text disables the button; with text present the button is enabled only if
    ''' CBoxMaliyet2 also has text, otherwise Enabled is left as it was.
    ''' </summary>
    Private Sub CBoxMaliyet2Fazla_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBoxMaliyet2Fazla.SelectedIndexChanged
        With CBoxMaliyet2Fazla
            If .Text <> "" Then
                If CBoxMaliyet2.Text <> "" Then BtnMaliyet2.Enabled = True
            Else
                BtnMaliyet2.Enabled = False
            End If
        End With
    End Sub

    ''' <summary>
    ''' Same enable logic as the second set, for the third firm.
    ''' </summary>
    Private Sub CBoxMaliyet3Fazla_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBoxMaliyet3Fazla.SelectedIndexChanged
        With CBoxMaliyet3Fazla
            If .Text <> "" Then
                If CBoxMaliyet3.Text <> "" Then BtnMaliyet3.Enabled = True
            Else
                BtnMaliyet3.Enabled = False
            End If
        End With
    End Sub

    ''' <summary>
    ''' Re-sums the first cost when the firm changes; "N" formats with group separators and two
    ''' decimals in the current culture. The button state is not touched here.
    ''' </summary>
    Private Sub CBoxMaliyet1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBoxMaliyet1.SelectedIndexChanged
        LBLmaliyetTutar1.Text = YaklaşıkMaliyetTutarıHesapla(DTserino, CBoxMaliyet1.Text, "YAKLAŞIK MALİYET 1").ToString("N")
    End Sub

    ''' <summary>
    ''' Centres five group boxes horizontally inside the tab control and keeps each Y. For w = 1000
    ''' and a width of 400, x = 300; for w = 1001, CInt rounds 300.5 to the even 300.
    ''' </summary>
    Private Sub TabControl1_Resize(sender As Object, e As EventArgs) Handles TabControl1.Resize
        Dim w = TabControl1.Width
        Dim h = TabControl1.Height
        GBoxBilgiler.Location = New Point(CInt(w / 2 - GBoxBilgiler.Width / 2), GBoxBilgiler.Location.Y)
        GBoxRaporlar.Location = New Point(CInt(w / 2 - GBoxRaporlar.Width / 2), GBoxRaporlar.Location.Y)
        GBoxOnaylayanlar.Location = New Point(CInt(w / 2 - GBoxOnaylayanlar.Width / 2), GBoxOnaylayanlar.Location.Y)
        GBoxFaturaTarihi.Location = New Point(CInt(w / 2 - GBoxFaturaTarihi.Width / 2), GBoxFaturaTarihi.Location.Y)
        GBoxYüklenici.Location = New Point(CInt(w / 2 - GBoxYüklenici.Width / 2), GBoxYüklenici.Location.Y)
    End Sub

    ''' <summary>
    ''' The button is enabled only when both this box and CBoxMaliyet1 have text.
    ''' </summary>
    Private Sub CBoxMaliyet1Fazla_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBoxMaliyet1Fazla.SelectedIndexChanged
        With CBoxMaliyet1Fazla
            If .Text <> "" And CBoxMaliyet1.Text <> "" Then
                BtnMaliyet1.Enabled = True
            Else
                BtnMaliyet1.Enabled = False
            End If
        End With
    End Sub

    ''' <summary>
    ''' Re-sums the second cost when its firm changes.
    ''' </summary>
    Private Sub CBoxMaliyet2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBoxMaliyet2.SelectedIndexChanged
        LBLmaliyetTutar2.Text = YaklaşıkMaliyetTutarıHesapla(DTserino, CBoxMaliyet2.Text, "YAKLAŞIK MALİYET 2").ToString("N")
    End Sub

    ''' <summary>
    ''' Re-sums the third cost when its firm changes.
    ''' </summary>
    Private Sub CBoxMaliyet3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBoxMaliyet3.SelectedIndexChanged
        LBLmaliyetTutar3.Text = YaklaşıkMaliyetTutarıHesapla(DTserino, CBoxMaliyet3.Text, "YAKLAŞIK MALİYET 3").ToString("N")
    End Sub
End Class
