' Maintains firm records in a database table named firma and prints them as a landscape A4 PDF
' list. A grid lists each firm's code and name, sorted by name. Selecting a row reloads the full
' record into the text boxes, and saving writes the boxes back: it inserts when the code is new
' and overwrites otherwise. Printing runs in two passes. YazdırPDF lays out a data table in an
' intermediate file, then AddHeaderToPDF copies each of its pages under a repeated title block and
' page number into a second file and opens the result. The text boxes also carry each printed row,
' so printing moves the grid selection and leaves the last firm on screen.
Imports iTextSharp
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.IO

Public Class Frm12FirmaGirisi
    ''' <summary>
    ''' The grid row whose firm is shown in the text boxes; it is set on load and on cell clicks.
    ''' </summary>
    Dim Rowindex As Integer
    ''' <summary>
    ''' FirmaKodu through FirmaTelNo2 hold the values BtnKaydet_Click copies from the text boxes.
    ''' FirmaBilgiKaydet writes these fields, not the boxes, so they must be filled before it is
    ''' called.
    ''' </summary>
    Dim FirmaKodu As String
    Dim FirmaAdı As String
    Dim Firmaili As String
    Dim Firmailçe As String
    Dim FirmaAdres As String
    Dim Firmaemail As String
    Dim Firmaibanno As String
    Dim FirmaVDairesi As String
    Dim FirmaVNo As String
    Dim FirmaYetkili1 As String
    Dim FirmaYetkili2 As String
    Dim FirmaTelNo1 As String
    Dim FirmaTelNo2 As String
    Dim Yazi As String
    ''' <summary>
    ''' Document, writer and fonts shared by AddHeaderToPDF and PDF_üst_baslik. The first opens
    ''' them, and the second adds header tables and draws the page number through them. YazdırPDF
    ''' declares locals with the same names, which hide these fields inside it.
    ''' </summary>
    Dim pdfDoc As Document
    Dim pdfyazar As PdfWriter
    Dim arial As BaseFont
    Dim font0 As Font
    Dim font1 As Font
    Dim font2 As Font
    Dim font3 As Font
    Dim font4 As Font
    Dim cb As PdfContentByte
    Dim txt As Phrase

    Private Sub Frm12FirmaGirisi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = AnaFrm.Icon
        ' The form takes four fifths of the primary screen in each direction and is offset by one
        ' fifteenth. On a 1920 x 1080 screen that gives a 1536 x 864 window at (128, 72).
        Dim x As Integer = Screen.PrimaryScreen.Bounds.Width
        Dim y As Integer = Screen.PrimaryScreen.Bounds.Height
        Me.Size = New Size(x - (x / 5), y - (y / 5))
        Me.Location = New Point(x / 15, y / 15)
        FirmaYükle()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from every row in firma, then selects the first row and loads it into the
    ''' text boxes through FirmaSeç. When the table is empty, Delete stays disabled and the boxes
    ''' keep whatever they held.
    ''' </summary>
    Public Sub FirmaYükle()
        BtnSil.Enabled = False
        With GridFirmalar
            .Rows.Clear()
            Dim strSQL As String = "select * from firma"
            rs = New ADODB.Recordset
            rs.Open(strSQL, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' EOF and BOF both true means the recordset has no rows; only then is MoveFirst
            ' skipped.
            If Not (rs.EOF And rs.BOF) Then rs.MoveFirst()
            Dim i As Integer
            Do While rs.EOF = False
                i = .Rows.Count + 1

                ' Each row is appended with a provisional number in column 0, then gets the code
                ' in column 1 and the name in column 2. Later clicks and printing read column 1
                ' back as the key.
                Dim row As String() = New String() {i.ToString()}
                .Rows.Add(row)
                .Rows(i - 1).Cells(1).Value = rs.Fields("kodu").Value & ""
                .Rows(i - 1).Cells(2).Value = rs.Fields("adi").Value & ""
                rs.MoveNext()
                i = i + 1
            Loop
            rs.Close()
            rs = Nothing
            ' Sorting by name reorders the rows, so column 0 is renumbered afterwards. Firms
            ' loaded as B then A end up shown as 1 A, 2 B.
            .Sort(.Columns(2), System.ComponentModel.ListSortDirection.Ascending)
            For a = 0 To .Rows.Count - 1
                .Rows(a).Cells(0).Value = a + 1
            Next
            If .Rows.Count > 0 Then
                BtnSil.Enabled = True
                Rowindex = 0
                ' Making the first row current keeps the grid selection and the text boxes on the
                ' same firm.
                .CurrentCell = .Rows(Rowindex).Cells(1)
                FirmaKodu = .Rows(Rowindex).Cells(1).Value.ToString
                FirmaSeç(FirmaKodu)
            End If
        End With
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub BtnKaydet_Click(sender As Object, e As EventArgs) Handles BtnKaydet.Click
        ' Any runtime error in validation or saving jumps to hata and is handed to RealHata. This
        ' includes errors raised inside FirmaBilgiKaydet.
        On Error GoTo hata
        If TxtFirmaKodu.Text = "" Then
            MsgBox("Firma Kodu girilmelidir.", MsgBoxStyle.Critical, "UYARI")
            TxtFirmaKodu.Select()
            Exit Sub
        End If

        If TxtFirmaAdi.Text = "" Then
            MsgBox("Firma Adı girilmelidir.", MsgBoxStyle.Critical, "UYARI")
            TxtFirmaAdi.Select()
            Exit Sub
        End If
        ' The form fields are filled before the save call because FirmaBilgiKaydet reads them
        ' rather than the controls.
        FirmaKodu = TxtFirmaKodu.Text
        FirmaAdı = TxtFirmaAdi.Text
        Firmaili = Txtil.Text
        Firmailçe = Txtilçe.Text
        FirmaAdres = TxtAdres.Text
        Firmaemail = TxtMail.Text
        Firmaibanno = TxtibanNo.Text
        FirmaVDairesi = TxtVergiDairesi.Text
        FirmaVNo = TxtVerrgiNo.Text
        FirmaYetkili1 = TxtYetkili1.Text
        FirmaTelNo1 = TxtTelno1.Text
        FirmaYetkili2 = TxtYetkili2.Text
        FirmaTelNo2 = TxtTelNo2.Text
        FirmaBilgiKaydet(FirmaKodu)
        Exit Sub
hata:
        RealHata(Err.Number, Err.Description)
    End Sub

    ''' <summary>
    ''' Upserts by code. With no row matching xFirmaKodu, a new row is added; otherwise every
    ''' matching row is overwritten from the form fields. The grid is then reloaded before the
    ''' confirmation appears, which selects the first firm by name rather than the one just saved.
    ''' </summary>
    Public Sub FirmaBilgiKaydet(xFirmaKodu As String)
        ' Single quotes are doubled so the code stays inside the SQL literal; for example, O'Neil
        ' becomes 'O''Neil'.
        Dim strSQL As String = "select * from firma where kodu='" + Replace(xFirmaKodu, "'", "''") + "'"
        rs = New ADODB.Recordset
        rs.Open(strSQL, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' Both EOF and BOF true means the code is new, so AddNew inserts it.
        If rs.EOF And rs.BOF Then
            rs.AddNew()
            rs.Fields("kodu").Value = FirmaKodu
            rs.Fields("adi").Value = FirmaAdı
            rs.Fields("il").Value = Firmaili
            rs.Fields("ilce").Value = Firmailçe
            rs.Fields("adres").Value = FirmaAdres
            rs.Fields("email").Value = Firmaemail
            rs.Fields("ibanno").Value = Firmaibanno
            rs.Fields("vergidairesi").Value = FirmaVDairesi
            rs.Fields("vergino").Value = FirmaVNo
            rs.Fields("yetkili1").Value = FirmaYetkili1
            rs.Fields("tel1").Value = FirmaTelNo1
            rs.Fields("yetkili2").Value = FirmaYetkili2
            rs.Fields("tel2").Value = FirmaTelNo2
            rs.Update()
        Else
            ' Each row with this code gets the same values, kodu included, and Update saves it
            ' before moving on. When called from BtnKaydet_Click, kodu is rewritten with the code
            ' it already has.
            rs.MoveFirst()
            Do While rs.EOF = False
                rs.Fields("kodu").Value = FirmaKodu
                rs.Fields("adi").Value = FirmaAdı
                rs.Fields("il").Value = Firmaili
                rs.Fields("ilce").Value = Firmailçe
                rs.Fields("adres").Value = FirmaAdres
                rs.Fields("email").Value = Firmaemail
                rs.Fields("ibanno").Value = Firmaibanno
                rs.Fields("vergidairesi").Value = FirmaVDairesi
                rs.Fields("vergino").Value = FirmaVNo
                rs.Fields("yetkili1").Value = FirmaYetkili1
                rs.Fields("tel1").Value = FirmaTelNo1
                rs.Fields("yetkili2").Value = FirmaYetkili2
                rs.Fields("tel2").Value = FirmaTelNo2
                rs.Update()
                rs.MoveNext()
            Loop
        End If
        rs.Close()
        rs = Nothing
        FirmaYükle()
        MsgBox("KAYIT TAMAMLANDI.", MsgBoxStyle.Information, "BİLGİ")
    End Sub

    Private Sub GridFirmalar_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridFirmalar.CellContentClick

    End Sub

    ''' <summary>
    ''' A click on any cell reads the code from column 1 of the current row and loads that firm.
    ''' Nothing happens when there is no current cell.
    ''' </summary>
    Private Sub GridFirmalar_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridFirmalar.CellClick
        With GridFirmalar
            If .CurrentCell Is Nothing Then Exit Sub
            Rowindex = .CurrentCell.RowIndex
            FirmaKodu = .Rows(Rowindex).Cells(1).Value.ToString
            FirmaSeç(FirmaKodu)
        End With
    End Sub

    ''' <summary>
    ''' Clears the boxes first, so a code with no match leaves them all empty. Null columns become
    ''' empty strings through concatenation with "". If several rows share the code, the last one
    ''' read stays in the boxes. Errors show a message box with the error number and description.
    ''' </summary>
    Public Sub FirmaSeç(xFirmaKodu As String)
        On Error GoTo hata
        TxtTemizle()
        Dim strSQL As String = "select * from firma where kodu='" & Replace(xFirmaKodu, "'", "''") & "'"
        rs = New ADODB.Recordset
        rs.Open(strSQL, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' An empty result jumps straight to closing the recordset, skipping the loop.
        If rs.EOF And rs.BOF Then GoTo 10 Else rs.MoveFirst()
        Do While rs.EOF = False
            TxtFirmaKodu.Text = rs.Fields("kodu").Value & ""
            TxtFirmaAdi.Text = rs.Fields("adi").Value & ""
            Txtil.Text = rs.Fields("il").Value & ""
            Txtilçe.Text = rs.Fields("ilce").Value & ""
            TxtAdres.Text = rs.Fields("adres").Value & ""
            TxtMail.Text = rs.Fields("email").Value & ""
            TxtibanNo.Text = rs.Fields("ibanno").Value & ""
            TxtVergiDairesi.Text = rs.Fields("vergidairesi").Value & ""
            TxtVerrgiNo.Text = rs.Fields("vergino").Value & ""
            TxtYetkili1.Text = rs.Fields("yetkili1").Value & ""
            TxtTelno1.Text = rs.Fields("tel1").Value & ""
            TxtYetkili2.Text = rs.Fields("yetkili2").Value & ""
            TxtTelNo2.Text = rs.Fields("tel2").Value & ""
            rs.MoveNext()
        Loop
10:     rs.Close()
        rs = Nothing
        Exit Sub
hata:   MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "HATA UYARISI ...")
    End Sub

    ''' <summary>
    ''' Empties every input box. It is used before loading a firm, for a new entry and after a
    ''' delete.
    ''' </summary>
    Public Sub TxtTemizle()
        TxtFirmaKodu.Text = ""
        TxtFirmaAdi.Text = ""
        Txtil.Text = ""
        Txtilçe.Text = ""
        TxtAdres.Text = ""
        TxtMail.Text = ""
        TxtibanNo.Text = ""
        TxtVergiDairesi.Text = ""
        TxtVerrgiNo.Text = ""
        TxtYetkili1.Text = ""
        TxtTelno1.Text = ""
        TxtYetkili2.Text = ""
        TxtTelNo2.Text = ""
    End Sub

    ''' <summary>
    ''' After clearing, saving a code not yet in the table inserts a new firm.
    ''' </summary>
    Private Sub BtnYeni_Click(sender As Object, e As EventArgs) Handles BtnYeni.Click
        TxtTemizle()
        TxtFirmaKodu.Select()
    End Sub

    ''' <summary>
    ''' Asks for confirmation showing code-name, then deletes every row whose code equals the code
    ''' box, not the grid selection. The statement runs through Recordset.Open, and the reload
    ''' afterwards shows the first firm by name.
    ''' </summary>
    Private Sub BtnSil_Click(sender As Object, e As EventArgs) Handles BtnSil.Click
        Dim Soru As String

        Soru = TxtFirmaKodu.Text + "-" + TxtFirmaAdi.Text

        Select Case MsgBox("Firma Silinecek. Emin misiniz?" + vbCrLf + vbCrLf + Soru, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "UYARI")
            Case MsgBoxResult.Yes
                Dim strSQL As String = "delete from firma where kodu=" & "'" & Replace(TxtFirmaKodu.Text, "'", "''") & "'"
                rs = New ADODB.Recordset
                rs.Open(strSQL, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                TxtTemizle()
                FirmaYükle()
        End Select
    End Sub

    ''' <summary>
    ''' Delete follows the code box: empty text disables it and any text enables it. That includes a
    ''' code not in the table, in which case the delete matches no rows.
    ''' </summary>
    Private Sub TxtKurumKodu_TextChanged(sender As Object, e As EventArgs) Handles TxtFirmaKodu.TextChanged
        If TxtFirmaKodu.Text = "" Then
            BtnSil.Enabled = False
        Else
            BtnSil.Enabled = True
        End If
    End Sub

    Private Sub BtnYazdirPDF_Click(sender As Object, e As EventArgs) Handles BtnYazdirPDF.Click
        YazdırPDF()
    End Sub

    ''' <summary>
    ''' Second printing pass. It reads the body PDF at KayıtDosyaAdi and writes firma_listesiN.pdf,
    ''' where each page gets the title block and page number from PDF_üst_baslik with the source
    ''' page drawn over it. When DemoBoolean is False, the result is stamped with itk.jpg into
    ''' itkdemorapor.pdf and that file is opened. Otherwise firma_listesiN.pdf is opened directly.
    ''' The caller deletes KayıtDosyaAdi afterwards.
    ''' </summary>
    Sub AddHeaderToPDF(ByVal KayıtDosyaAdi As String)
        Dim ImzalıPDF As Boolean = False
        Dim Sayac As Integer = 0
        Dim EksYukseklik As Integer = 0

        Dim renk As String = String.Empty

        Dim reader As PdfReader = Nothing

        Dim pages As Integer = 0

        Dim cb As PdfContentByte = Nothing

        Dim page As PdfImportedPage = Nothing

        Dim rotation As Integer = 0

        Dim font8Kalin As Font = FontFactory.GetFont(FontFactory.HELVETICA, 12, iTextSharp.text.Font.BOLD, BaseColor.BLUE)

        Dim dongu As Integer = 0

        ' The prefix differs from YazdırPDF's firmalistesi, so this output never shares a name
        ' with the body file it is about to read.
        Dim PDF_Dosya As String = "firma_listesi"
        Dim DosyaAdi As String
        ' Same numbered-name search as in YazdırPDF, using its own counter dongu.
        Do
10:         DosyaAdi = Application.StartupPath & "\" & PDF_Dosya & dongu & ".pdf"
            Try
                ImzalıPDF = File.Exists(DosyaAdi)
                If ImzalıPDF = True Then
                    File.Delete(DosyaAdi)
                End If
            Catch ex As Exception
                dongu = dongu + 1
                Continue Do
            End Try
            Exit Do
        Loop
        ' Runs before any header is built, because PDF_üst_baslik takes its first line from
        ' KurumAdı.
        Call KurumBilgileriYükleme()
        reader = New PdfReader(KayıtDosyaAdi)
        pages = reader.NumberOfPages
        ' Landscape A4 with 20-point margins on every side. The body pages were laid out with a
        ' 105-point top margin, so their upper band is empty where the header tables flow in from
        ' the top margin here.
        pdfDoc = New Document(PageSize.A4.Rotate(), 20, 20, 20, 20)
        Dim belgeAkışı As New FileStream(DosyaAdi, FileMode.OpenOrCreate)
        pdfyazar = PdfWriter.GetInstance(pdfDoc, belgeAkışı)
        arial = BaseFont.CreateFont("C:\windows\fonts\arial.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)
        font0 = New Font(arial, 18, iTextSharp.text.Font.BOLD)
        font1 = New Font(arial, 8, iTextSharp.text.Font.BOLD)
        font2 = New Font(arial, 7, iTextSharp.text.Font.BOLD)
        font3 = New Font(arial, 7, iTextSharp.text.Font.NORMAL)
        font4 = New Font(arial, 6, iTextSharp.text.Font.NORMAL)
        With pdfDoc
            Call .AddCreationDate()
            Call .AddProducer()
            Call .Open()
        End With
        cb = pdfyazar.DirectContent
        ' Produces one output page per source page. The header tables go in through pdfDoc.Add,
        ' the imported page is drawn on the direct content at the page origin, and NewPage
        ' finishes the page before the next round. pages supplies the M in "Sayfa N / M".
        For i As Integer = 1 To pages
            Call PDF_üst_baslik(pages)
            If pages >= i Then
                page = pdfyazar.GetImportedPage(reader, i)
                rotation = reader.GetPageRotation(i)  'sayfanın rotation değerini al (0, 90, 180 vs)
                ' A page reporting 90 degrees is placed with the matrix (0, -1, 1, 0) and moved up
                ' by its rotated height, which turns its content back. 270 uses the opposite
                ' matrix with its own offsets. Any other value is drawn unchanged.
                If rotation = 90 Then
                    cb.AddTemplate(page, 0, -1.0F, 1.0F, 0, 0, reader.GetPageSizeWithRotation(i).Height)
                ElseIf rotation = 270 Then
                    cb.AddTemplate(page, 0, 1.0F, -1.0F, 0, reader.GetPageSizeWithRotation(i).Width + 60, -30)
                Else
                    cb.AddTemplate(page, 0, 0)
                End If
            End If
            pdfDoc.NewPage()
        Next
        ' The document must be closed for its last page to be written, and everything is closed
        ' before the file is reopened below.
        reader.Close()
        pdfDoc.Close()
        belgeAkışı.Close()

        ' When DemoBoolean is False, the combined file is reopened and a copy with itk.jpg under
        ' every page is written to itkdemorapor.pdf.
        If DemoBoolean = False Then

            Dim Okuyucu As iTextSharp.text.pdf.PdfReader = Nothing    'raporun tamamını reader olarak burada açıyoruz.
            Dim Doldur As iTextSharp.text.pdf.PdfStamper = Nothing  'doldur nesnesine ekleri aktarıyoruz.
            Dim Bilgi As iTextSharp.text.Image = Nothing       'bilgi değişkeni reader olarak
            Dim Alt As iTextSharp.text.pdf.PdfContentByte = Nothing   'alt değişkeni yazı tipi

            Dim X, Y As Single
            Dim Sayfa_Sayisi As Integer = 0

            Dim BilgiEk As String = Application.StartupPath & "\itk.jpg"
            Dim pdfeklenmisrapor As String = Application.StartupPath & "\itkdemorapor.pdf"
            Dim sablon As Rectangle = Nothing


            Okuyucu = New iTextSharp.text.pdf.PdfReader(DosyaAdi)
            sablon = Okuyucu.GetPageSizeWithRotation(1)
            Dim damgaAkışı As New FileStream(pdfeklenmisrapor, FileMode.Create)
            Doldur = New iTextSharp.text.pdf.PdfStamper(Okuyucu, damgaAkışı)

            ImzalıPDF = File.Exists(BilgiEk)
            ' Without itk.jpg, a message is shown, the combined file is deleted and the method
            ' returns without opening any document.
            If ImzalıPDF = False Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
                ImzalıPDF = File.Exists(DosyaAdi)
                If ImzalıPDF = True Then File.Delete(DosyaAdi)
                Exit Sub
            Else
                Bilgi = iTextSharp.text.Image.GetInstance(BilgiEk)
                ' Centering example for a page 842 wide and 595 high. A 1000 x 500 image is scaled
                ' to 842 x 421, giving X = 0 and Y = 87. A 400 x 300 image keeps its size, giving
                ' X = 221 and Y = 147.5.
                If Bilgi.Width > sablon.Width OrElse Bilgi.Height > sablon.Height Then
                    'Resminiz şablon sayfanızdan büyükse yeni boyuta göre daraltıyoruz.
                    Bilgi.ScaleToFit(sablon.Width, sablon.Height)
                    'En ve boyuna göre ortalamak için x ve y düzeltmelerini yapıyoruz.
                    X = (sablon.Width - Bilgi.ScaledWidth) / 2
                    Y = (sablon.Height - Bilgi.ScaledHeight) / 2
                Else
                    'Resminiz şablon sayfanızdan küçükse ortalamak yeterli
                    X = (sablon.Width - Bilgi.Width) / 2
                    Y = (sablon.Height - Bilgi.Height) / 2
                End If
                Bilgi.SetAbsolutePosition(X, Y)
                'Her sayfaya resmi basıyoruz
                Sayfa_Sayisi = Okuyucu.NumberOfPages

                For i As Integer = 1 To Sayfa_Sayisi 'içerik ekliyoruz
                    ' GetUnderContent puts the image beneath the existing page content, so the
                    ' list is drawn on top of it.
                    Alt = Doldur.GetUnderContent(i)
                    Alt.AddImage(Bilgi)
                Next
                Doldur.Close()
                damgaAkışı.Close()
                reader.Close()
                ' Only the stamped file is kept and opened; the combined intermediate is removed.
                ImzalıPDF = File.Exists(DosyaAdi)
                If ImzalıPDF = True Then File.Delete(DosyaAdi)
                Call BelgeAç(pdfeklenmisrapor)
            End If
        Else
            ' With any other DemoBoolean value, the combined file itself is opened.
            Call BelgeAç(DosyaAdi)
        End If

100:
    End Sub

    ''' <summary>
    ''' Adds the per-page header to pdfDoc. First comes a borderless one-column table with KurumAdı
    ''' and the list title, then an eight-column light-blue heading row, then "Sayfa N / M" drawn
    ''' near the bottom right. It must run while pdfDoc is open, before that page is finished,
    ''' because it reads the writer's current page number.
    ''' </summary>
    Private Sub PDF_üst_baslik(ByVal xSayfaSayısı As Integer)
        ' Tahoma is loaded from the fixed Windows fonts folder and embedded with Identity-H, so
        ' Turkish letters such as İ and Ş are encoded in the output.
        Dim font_turkce As BaseFont = BaseFont.CreateFont("C:\windows\fonts\tahoma.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)

        Dim font14Kalin As Font = New Font(font_turkce, 14.0F, iTextSharp.text.Font.BOLD)
        Dim font8Kalin As Font = New Font(font_turkce, 9.0F, iTextSharp.text.Font.BOLD)
        Dim fontnormal As Font = New Font(font_turkce, 7.0F, iTextSharp.text.Font.BOLD)
        Dim tabloGenislikDegeri As Integer = 20
        Dim satirYukseklik As Integer = 25
        Dim arkaplan As BaseColor = New BaseColor(System.Drawing.Color.LightBlue)

        'table oluşturuyoruz.Yani ana tablomuz
        Dim Ust_Baslik_Bir As New PdfPTable(1)
        'table hücrelerde bir boşluk olacak
        Ust_Baslik_Bir.SpacingAfter = 2
        'Tablonun toplam genişliği ve bir satırda kaç sütun olacağını belirtiyoruz.
        'Tablonun ne kadarını kullandığımızıda belirtiyoruz burada %100 oluyor.
        Ust_Baslik_Bir.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
        Ust_Baslik_Bir.SpacingBefore = 3
        'tablo genişliği sabitleniyor
        Ust_Baslik_Bir.LockedWidth = True
        'Kurum Bilgileri gidecek.
        Yazi = KurumAdı

        Dim Hücre As New PdfPCell(New Phrase(Yazi, font8Kalin))

        With Hücre
            .VerticalAlignment = Element.ALIGN_MIDDLE
            .HorizontalAlignment = Element.ALIGN_CENTER
            .BorderWidth = 0
            .MinimumHeight = satirYukseklik
        End With
        Ust_Baslik_Bir.AddCell(Hücre)

        Hücre = New PdfPCell(New Phrase("F İ R M A   L İ S T E S İ", font14Kalin))

        With Hücre
            .VerticalAlignment = Element.ALIGN_MIDDLE
            .HorizontalAlignment = Element.ALIGN_CENTER
            .BorderWidth = 0
            .MinimumHeight = satirYukseklik
        End With
        Ust_Baslik_Bir.AddCell(Hücre)
        pdfDoc.Add(Ust_Baslik_Bir)

        'şimdi bunun içine tekrar bir table geliyor.
        Dim tabloGenisligi As Single() = New Single() {1, 2, 6, 2, 2, 2, 2, 2}
        'bu table 8 sütun olsun
        Dim Sonuc As New PdfPTable(8)
        'table toplam sayfayı kullansın
        Sonuc.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
        Sonuc.LockedWidth = True
        ' The ratio 1:2:6:2:2:2:2:2 sums to 19 units and matches YazdırPDF, so these headings line
        ' up over the body columns. On landscape A4 with 20-point side margins the width is 802,
        ' so one unit is about 42.2 points and the name column about 253.
        Sonuc.SetWidths(tabloGenisligi)

        Yazi = "SR"
        Hücre = New PdfPCell(New Phrase(Yazi, fontnormal))
        With Hücre
            .VerticalAlignment = Element.ALIGN_MIDDLE
            .HorizontalAlignment = Element.ALIGN_CENTER
            .MinimumHeight = satirYukseklik
            .BorderWidth = 0.3
            .BackgroundColor = arkaplan
        End With
        Sonuc.AddCell(Hücre)

        Yazi = "FİRMA KODU"
        Hücre = New PdfPCell(New Phrase(Yazi, fontnormal))
        With Hücre
            .VerticalAlignment = Element.ALIGN_MIDDLE
            .HorizontalAlignment = Element.ALIGN_CENTER
            .MinimumHeight = satirYukseklik
            .BorderWidth = 0.3
            .BackgroundColor = arkaplan
        End With
        Sonuc.AddCell(Hücre)

        Yazi = "FİRMA ADI"
        Hücre = New PdfPCell(New Phrase(Yazi, fontnormal))
        With Hücre
            .VerticalAlignment = Element.ALIGN_MIDDLE
            .HorizontalAlignment = Element.ALIGN_CENTER
            .MinimumHeight = satirYukseklik
            .BorderWidth = 0.3
            .BackgroundColor = arkaplan
        End With
        Sonuc.AddCell(Hücre)

        Yazi = "İLİ / İLÇESİ"
        Hücre = New PdfPCell(New Phrase(Yazi, fontnormal))
        With Hücre
            .VerticalAlignment = Element.ALIGN_MIDDLE
            .HorizontalAlignment = Element.ALIGN_CENTER
            .MinimumHeight = satirYukseklik
            .BorderWidth = 0.3
            .BackgroundColor = arkaplan
        End With
        Sonuc.AddCell(Hücre)

        Yazi = "E-POSTA"
        Hücre = New PdfPCell(New Phrase(Yazi, fontnormal))
        With Hücre
            .VerticalAlignment = Element.ALIGN_MIDDLE
            .HorizontalAlignment = Element.ALIGN_CENTER
            ' This cell and both contact cells ask for 33 points against 25 for the others. A row
            ' is as tall as its tallest cell, so the whole heading row is at least 33 points high.
            .MinimumHeight = 33
            .BorderWidth = 0.3
            .BackgroundColor = arkaplan
        End With
        Sonuc.AddCell(Hücre)

        Yazi = "VERGİ DAİRESİ / NO"
        Hücre = New PdfPCell(New Phrase(Yazi, fontnormal))
        With Hücre
            .VerticalAlignment = Element.ALIGN_MIDDLE
            .HorizontalAlignment = Element.ALIGN_CENTER
            .MinimumHeight = satirYukseklik
            .BorderWidth = 0.3
            .BackgroundColor = arkaplan
        End With
        Sonuc.AddCell(Hücre)

        Yazi = "YETKİLİ KİŞİ 1 / TEL"
        Hücre = New PdfPCell(New Phrase(Yazi, fontnormal))
        With Hücre
            .VerticalAlignment = Element.ALIGN_MIDDLE
            .HorizontalAlignment = Element.ALIGN_CENTER
            .MinimumHeight = 33
            .BorderWidth = 0.3
            .BackgroundColor = arkaplan
        End With
        Sonuc.AddCell(Hücre)

        Yazi = "YETKİLİ KİŞİ 2 / TEL"
        Hücre = New PdfPCell(New Phrase(Yazi, fontnormal))
        With Hücre
            .VerticalAlignment = Element.ALIGN_MIDDLE
            .HorizontalAlignment = Element.ALIGN_CENTER
            .MinimumHeight = 33
            .BorderWidth = 0.3
            .BackgroundColor = arkaplan
        End With
        Sonuc.AddCell(Hücre)

        pdfDoc.Add(Sonuc)
        'PDF SAYFA NUMARASI YERLEŞTİRME İŞLEMİ
        Dim text = "Sayfa " & pdfyazar.PageNumber & " / " & xSayfaSayısı
        'Yukarıda yer alan pdfyazar.PageNumber benim sayfa numaram olsun istediğimden kullandım

        'metin genişliği ve yüksekliği
        Dim textBase As BaseFont = font_turkce
        Dim textSize = textBase.GetWidthPoint(text, 8)

        'Kullanılacak fontlar
        Dim sayfaFont = BaseFont.CreateFont(BaseFont.HELVETICA, BaseFont.CP1252, BaseFont.NOT_EMBEDDED)

        ' nesnelerimizi tanımlıyalım
        cb = pdfyazar.DirectContent
        Dim template = cb.CreateTemplate(100, 100)
        Dim footerTemplate = cb.CreateTemplate(10, 10)

        'Konum Ayarları
        Dim col1 = pdfDoc.PageSize.GetRight(60)
        ' The text starts 60 points left of the right edge and 10 points above the bottom, inside
        ' the 20-point bottom margin.
        Dim cola = pdfDoc.PageSize.GetBottom(10)

        'Sayfa metni yazma işlemi
        cb.BeginText()
        cb.SetFontAndSize(sayfaFont, 8)
        cb.SetTextMatrix(col1, cola)
        cb.ShowText(text)
        cb.EndText()
        'Sabit ifadeden sonra dinamik değer yazdırıyorum
        textSize = sayfaFont.GetWidthPoint(text, 8)
        cb.AddTemplate(footerTemplate, col1 + textSize, cola)
    End Sub

    ''' <summary>
    ''' First printing pass. It lays out every grid row as an eight-column table in a landscape A4
    ''' file whose 105-point top margin leaves room for the header, then hands that file to
    ''' AddHeaderToPDF and deletes it. The wait cursor covers the whole run.
    ''' </summary>
    Sub YazdırPDF()
        Me.Cursor = Cursors.WaitCursor
        Dim dosyavar As Boolean = False
        Dim Sayac As Integer = 0
        Dim PDF_Dosya As String = "firmalistesi"

        'PDF dosyası kullanımdaysa sıradaki dosya adı denenir
        Dim DosyaAdi As String
        ' An existing file is deleted. Any exception on
        ' the way moves on to the next number, e.g. firmalistesi0.pdf then firmalistesi1.pdf. The
        ' loop stops at the first name that is free.
        Do
10:         DosyaAdi = Application.StartupPath & "\" & PDF_Dosya & Sayac & ".pdf"
            Try
                dosyavar = File.Exists(DosyaAdi)
                If dosyavar = True Then
                    File.Delete(DosyaAdi)
                End If
            Catch ex As Exception
                Sayac = Sayac + 1
                Continue Do
            End Try
            Exit Do
        Loop

        Dim satirsayisi As Integer = 6  'bu sayı her sayfadaki maximum firma sayısını belirler.

        Dim pdfDoc As Document = New Document(PageSize.A4.Rotate(), 20, 20, 105, 20)

        Dim belgeAkışı As New FileStream(DosyaAdi.ToString, FileMode.Create)
        Dim pdfyazar As PdfWriter = PdfWriter.GetInstance(pdfDoc, belgeAkışı)

        Dim arial10 As BaseFont = BaseFont.CreateFont("C:\windows\fonts\tahoma.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)
        Dim font14Kalin As Font = New Font(arial10, 12.0F, iTextSharp.text.Font.BOLD)
        Dim font8Kalin As Font = New Font(arial10, 9.0F, iTextSharp.text.Font.BOLD)
        Dim font7Kalin As Font = New Font(arial10, 8.0F, iTextSharp.text.Font.BOLD)
        Dim fontnormal As Font = New Font(arial10, 7.0F, iTextSharp.text.Font.BOLD)
        Dim font8Kücük As Font = New Font(arial10, 8.0F, iTextSharp.text.Font.NORMAL)
        Dim fontKucuk As Font = New Font(arial10, 7.0F, iTextSharp.text.Font.NORMAL)
        Dim fontKucukAltCizgiili As Font = New Font(arial10, 7.0F, iTextSharp.text.Font.ITALIC)
        Dim fontRaporDip As Font = New Font(arial10, 6.0F, iTextSharp.text.Font.NORMAL)

        With pdfDoc
            If Not .IsOpen Then Call .Open()
        End With

        Dim Yazi As String = ""
        Dim Hücre As New PdfPCell(New Phrase(Yazi, font8Kalin))
        Dim tabloGenisligi As Single() = New Single() {1, 2, 6, 2, 2, 2, 2, 2}
        Dim Sonuc As New PdfPTable(8)
        Sonuc.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
        Sonuc.LockedWidth = True
        Sonuc.SetWidths(tabloGenisligi)

        ' Each row's values come from the database, not the grid: FirmaSeç loads the firm into the
        ' text boxes and the cells are read from them. The grid's current cell follows the loop,
        ' so afterwards the last row is selected and its firm is displayed.
        With GridFirmalar
            For i As Integer = 0 To .Rows.Count - 1

                FirmaKodu = .Rows(i).Cells(1).Value & ""
                FirmaAdı = .Rows(i).Cells(2).Value & ""
                .CurrentCell = .Rows(i).Cells(1)
                .Rows(i).Cells(1).Selected = True
                FirmaSeç(FirmaKodu)

                ' Column 0 holds the name-sorted sequence that FirmaYükle assigned.
                Yazi = .Rows(i).Cells(0).Value & ""     'Sıra
                Hücre = New PdfPCell(New Phrase(Yazi, fontKucuk))
                With Hücre
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                    .HorizontalAlignment = Element.ALIGN_LEFT
                    .MinimumHeight = 22
                    .BorderWidth = 0.3 'Hücre kenar çizgi kalınlığı
                End With
                Sonuc.AddCell(Hücre)

                Yazi = TxtFirmaKodu.Text
                Hücre = New PdfPCell(New Phrase(Yazi, fontKucuk))
                With Hücre
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                    .HorizontalAlignment = Element.ALIGN_LEFT
                    .MinimumHeight = 22
                    .BorderWidth = 0.3 'Hücre kenar çizgi kalınlığı
                End With
                Sonuc.AddCell(Hücre)

                Yazi = TxtFirmaAdi.Text
                Hücre = New PdfPCell(New Phrase(Yazi, fontKucuk))
                With Hücre
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                    .HorizontalAlignment = Element.ALIGN_LEFT
                    .MinimumHeight = 22
                    .BorderWidth = 0.3 'Hücre kenar çizgi kalınlığı
                End With
                Sonuc.AddCell(Hücre)

                Yazi = Txtil.Text & " / " & Txtilçe.Text
                Hücre = New PdfPCell(New Phrase(Yazi, fontKucuk))
                With Hücre
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                    .HorizontalAlignment = Element.ALIGN_LEFT
                    .MinimumHeight = 22
                    .BorderWidth = 0.3 'Hücre kenar çizgi kalınlığı
                End With
                Sonuc.AddCell(Hücre)

                Yazi = TxtMail.Text
                Hücre = New PdfPCell(New Phrase(Yazi, fontKucuk))
                With Hücre
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                    .HorizontalAlignment = Element.ALIGN_LEFT
                    .MinimumHeight = 22
                    .BorderWidth = 0.3 'Hücre kenar çizgi kalınlığı
                End With
                Sonuc.AddCell(Hücre)

                Yazi = TxtVergiDairesi.Text & " / " & TxtVerrgiNo.Text
                Hücre = New PdfPCell(New Phrase(Yazi, fontKucuk))
                With Hücre
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                    .HorizontalAlignment = Element.ALIGN_LEFT
                    .MinimumHeight = 22
                    .BorderWidth = 0.3 'Hücre kenar çizgi kalınlığı
                End With
                Sonuc.AddCell(Hücre)

                ' vbCrLf puts the contact name and the phone number on two lines inside one cell.
                Yazi = TxtYetkili1.Text & vbCrLf & TxtTelno1.Text
                Hücre = New PdfPCell(New Phrase(Yazi, fontKucuk))
                With Hücre
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                    .HorizontalAlignment = Element.ALIGN_LEFT
                    .MinimumHeight = 22
                    .BorderWidth = 0.3 'Hücre kenar çizgi kalınlığı
                End With
                Sonuc.AddCell(Hücre)

                Yazi = TxtYetkili2.Text & vbCrLf & TxtTelNo2.Text
                Hücre = New PdfPCell(New Phrase(Yazi, fontKucuk))
                With Hücre
                    .VerticalAlignment = Element.ALIGN_MIDDLE
                    .HorizontalAlignment = Element.ALIGN_LEFT
                    .MinimumHeight = 22
                    .BorderWidth = 0.3 'Hücre kenar çizgi kalınlığı
                End With
                Sonuc.AddCell(Hücre)

            Next
        End With

        ' Eight cells per firm fill exactly one table row. The table is added once and breaks
        ' across pages by itself; it repeats no heading, because headings come from
        ' AddHeaderToPDF.
        pdfDoc.Add(Sonuc)
        ' Document and stream must be closed before AddHeaderToPDF opens the file with a
        ' PdfReader.
        pdfDoc.Close()
        belgeAkışı.Close()

        Call AddHeaderToPDF(DosyaAdi)

        ' The body file is only an intermediate; the document the user sees is the one
        ' AddHeaderToPDF produced.
        dosyavar = File.Exists(DosyaAdi)
        If dosyavar = True Then
            File.Delete(DosyaAdi)
        End If
        Me.Cursor = Cursors.Default
    End Sub

End Class
