' Shows and edits the material lines of one tender in a grid, saves them to the ihalemalzeme table
' and prints them as a PDF report. The constructor receives the tender details and a list of
' material categories. On load, each category's materials are read from the malzeme table, joined
' with any saved quantities and prices for this tender, sorted by code and totalled. Editing a row
' recomputes its amount, tax and total along with the grand totals; saving replaces each row's
' saved line, and deleting removes the ticked lines and reloads the grid. Printing writes the rows
' to a temporary PDF with YazdirPdf, then AddHeaderToPDF copies each page under a header built by
' PDF_üst_baslik into the final file.
Option Explicit On
Option Infer On

Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Public Class Frm15ihaleMalzemeleri
    ''' <summary>
    ''' Material categories passed in by the caller; the load and the reload after a delete both
    ''' query the malzeme table once per entry, in array order.
    ''' </summary>
    Dim MalCinsi() As String
    ''' <summary>
    ''' Tender key used in every query on ihalemalzeme, both when reading saved quantities and
    ''' prices and when deleting and inserting on save.
    ''' </summary>
    Dim İhlKayıtNo As String
    Dim İhlTürü As String
    Dim İhlAdı As String
    Dim İhlFirma As String
    Dim İhlBaşTarih As String
    Dim İhlBitTarih As String
    Dim İhlSüresi As String
    ''' <summary>
    ''' Status text; the exact value "SONA ERDİ" disables saving and deleting, both at load and each
    ''' time GridSeçimi recounts ticks.
    ''' </summary>
    Dim İhlDurumu As String
    ''' <summary>
    ''' Counters refreshed by MalSay: every grid row, and the rows whose quantity is above zero.
    ''' </summary>
    Dim MalAdet As Integer
    Dim MalKayıtlı As Integer

    ''' <summary>
    ''' Scratch text reused for each header cell built in PDF_üst_baslik.
    ''' </summary>
    Dim Yazi As String
    ''' <summary>
    ''' Output document and writer shared by AddHeaderToPDF and PDF_üst_baslik; AddHeaderToPDF must
    ''' create and open them before PDF_üst_baslik adds tables or reads the page number.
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

    ''' <summary>
    ''' Copies the tender details into fields for the PDF header and shows the number and status in
    ''' labels; no database access happens here, and the grid is filled only when the Load event
    ''' runs.
    ''' </summary>
    Public Sub New(xİhaleNo As String, xİhaleTürü As String, xihaleAdi As String, xİhaleFirma As String,
                   xİhaleBaşTarih As String, xİhaleBitTarih As String, xİhaleSüresi As String, xMalCinsi() As String, xİhaleDurumu As String)
        InitializeComponent()
        İhlKayıtNo = xİhaleNo
        İhlTürü = xİhaleTürü
        İhlAdı = xihaleAdi
        İhlFirma = xİhaleFirma
        İhlBaşTarih = xİhaleBaşTarih
        İhlBitTarih = xİhaleBitTarih
        İhlSüresi = xİhaleSüresi
        LBLihaleNo.Text = xİhaleNo
        LBLihaleDurumu.Text = xİhaleDurumu
        MalCinsi = xMalCinsi
        İhlDurumu = xİhaleDurumu
    End Sub

    Private Sub Frm15ihaleMalzemeleri_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = AnaFrm.Icon
        Dim EkranGen As Integer = Screen.PrimaryScreen.Bounds.Width
        Dim EkranYük As Integer = Screen.PrimaryScreen.Bounds.Height
        ' Sizes the form to four fifths of the primary screen and offsets it by a tenth on each
        ' side so it sits centred; a 1920 by 1080 screen gives 1536 by 864 at position 192, 108.
        Me.Size = New Size(EkranGen - EkranGen / 5, EkranYük - EkranYük / 5)
        Me.Location = New Point(EkranGen / 10, EkranYük / 10)
        ' Re-reads the tender number from the label the constructor filled, so the queries below
        ' use the same value shown on screen.
        İhlKayıtNo = LBLihaleNo.Text
        MalAdet = 0
        MalKayıtlı = 0
        ' Each category appends its rows and re-sorts the whole grid, so the final order is by
        ' material code across all categories, not by category.
        For k As Integer = 0 To MalCinsi.Count - 1
            MalzemeCinsiSeç(MalCinsi(k))
        Next k
        ' Header overlays are placed once rows exist, then the delete button is set from the tick
        ' state, which is all unticked right after loading.
        CBoxGöster()
        GridSeçimi()
        If İhlDurumu = "SONA ERDİ" Then
            BtnSil.Enabled = False
            BtnKaydet.Enabled = False
        End If
        If LBLihaleDurumu.Text = "SONA ERDİ" Then
            LBLihaleDurumu.ForeColor = Color.Red
        Else
            LBLihaleDurumu.ForeColor = Color.Green
        End If
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Lays a select-all check box over the header of column 1 and a search text box over the
    ''' header of column 4. Each rectangle from GetColumnDisplayRectangle is relative to the grid,
    ''' so the grid's own location is added to get coordinates in the parent; the 2-pixel shift and
    ''' 4-pixel shorter height keep each control inside its header cell. Positions are computed only
    ''' when this runs.
    ''' </summary>
    Sub CBoxGöster()
        With GridMalzemeler
            'TÜMÜ KUTUSU
            Dim i As Integer = 1
            Dim r As Point = New Point
            Dim r1 As Size = New Size
            i = 1
            r = .GetColumnDisplayRectangle(i, False).Location
            r.X = r.X + .Location.X
            r.Y = r.Y + .Location.Y + 2
            r1.Height = .Columns(i).HeaderCell.Size.Height - 4
            r1.Width = .Columns(i).HeaderCell.Size.Width
            CBoxTümü.Location = r
            CBoxTümü.Size = r1

            'MALZEMENİN KABA ADI
            i = 4
            r = .GetColumnDisplayRectangle(i, False).Location
            r.X = r.X + .Location.X
            r.Y = r.Y + .Location.Y + 2
            r1.Height = .Columns(i).HeaderCell.Size.Height - 4
            r1.Width = .Columns(i).HeaderCell.Size.Width
            TxtMalzemeAdi.Location = r
            TxtMalzemeAdi.Size = r1
            TxtMalzemeAdi.Visible = True
        End With
    End Sub

    ''' <summary>
    ''' Appends one grid row per malzeme record of the given category, fills in its saved tender
    ''' figures and normalises the numeric columns. It then re-sorts by code, renumbers column 0 and
    ''' refreshes totals and counters. Any runtime error jumps to the message at L0 and skips the
    ''' sort, renumbering and totals for this call.
    ''' </summary>
    Sub MalzemeCinsiSeç(xMalCinsi As String)
        On Error GoTo L0
        With GridMalzemeler
            Dim xSql As String = "select * from malzeme where cinsi='" & SqlMetni(xMalCinsi) & "'"
            rs = New ADODB.Recordset
            rs.Open(xSql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' EOF and BOF together mean the query returned no records; the grid is still sorted
            ' and renumbered below in that case.
            If rs.EOF And rs.BOF Then
            Else
                rs.MoveFirst()
                Dim n As Integer
                Dim Satır() As String

                While rs.EOF = False
                    'MALZEMELERİN KOD ADI
                    n = .Rows().Count + 1
                    Satır = New String() {n}
                    .Rows.Add(Satır)
                    ' Column 1 is the tick box used for deletion, and it starts unticked.
                    .Rows(n - 1).Cells(1).Value = False
                    .Rows(n - 1).Cells(2).Value = rs.Fields("cinsi").Value & ""
                    .Rows(n - 1).Cells(3).Value = rs.Fields("kodu").Value & ""
                    .Rows(n - 1).Cells(4).Value = rs.Fields("adi").Value & ""
                    .Rows(n - 1).Cells(5).Value = rs.Fields("birimi").Value & ""
                    ' Fills columns 6 to 10 from the saved tender line; if no line exists, those
                    ' cells stay empty.
                    İhaleMalzemeBilgileri(İhlKayıtNo, rs.Fields("kodu").Value & "", n - 1) 'MİKTAR, FİYAT, TUTAR, KDV, TOPTUTAR
                    ' Empty cells (Nothing compares equal to an empty string) become "0", then
                    ' every numeric column is rounded to two places and stored as a Double, which
                    ' GenelToplamAl and the print filter depend on.
                    For sutun As Integer = 6 To .ColumnCount - 1
                        If .Rows(n - 1).Cells(sutun).Value = "" Then
                            .Rows(n - 1).Cells(sutun).Value = "0"
                        End If
                        .Rows(n - 1).Cells(sutun).Value = Math.Round(CDbl(.Rows(n - 1).Cells(sutun).Value), 2)
                    Next sutun
                    rs.MoveNext()
                End While
            End If
10:
            rs.Close()
            rs = Nothing
            ' Sorting runs after each category's rows are added, so row order follows the code
            ' column rather than the load order.
            .Sort(.Columns(3), System.ComponentModel.ListSortDirection.Ascending)
            'SR SÜTUNUN DOLDURULMASI
            For j As Integer = 0 To .Rows.Count - 1
                .Rows(j).Cells(0).Value = j + 1
            Next j
        End With

        GenelToplamAl()
        MalSay()
        Exit Sub
L0:
        MsgBox(Err.Number & " " & Err.Description,
        MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "HATA UYARISI ...")
    End Sub

    ''' <summary>
    ''' Counts every row, and the rows whose quantity in column 6 is above zero as Sayı reads it,
    ''' then shows both counts in the two description labels.
    ''' </summary>
    Sub MalSay()
        MalKayıtlı = 0
        MalAdet = 0
        With GridMalzemeler
            For i As Integer = 0 To .Rows.Count - 1
                MalAdet += 1
                If Sayı(.Rows(i).Cells(6).Value) > 0 Then MalKayıtlı += 1
            Next i
            LBLaçıklama1.Text = "MALZEME SAYISI: " & MalAdet
            LBLaçıklama2.Text = "GİRİŞ YAPILAN : " & MalKayıtlı
        End With
    End Sub

    ''' <summary>
    ''' Looks up the saved line for one tender and material code, and copies its quantity, price,
    ''' amount, tax and total into columns 6 to 10 of the given row. The values go in as strings,
    ''' and Null fields become empty strings through the concatenation. If several lines match, the
    ''' last one read wins.
    ''' </summary>
    Sub İhaleMalzemeBilgileri(xİhaleKayıtNo As String, xMalKodu As String, xRindex As Integer)
        With GridMalzemeler
            Dim xSql As String = "select * from ihalemalzeme where kayitno='" & SqlMetni(xİhaleKayıtNo) & "' and malkodu='" & SqlMetni(xMalKodu) & "'"
            rs0 = New ADODB.Recordset
            rs0.Open(xSql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If rs0.EOF And rs0.BOF Then
            Else
                rs0.MoveFirst()
                While rs0.EOF = False
                    ' malzeme sırası var
                    ' CINSI var
                    ' kod var
                    ' adı var
                    ' birimi var
                    .Rows(xRindex).Cells(6).Value = rs0.Fields("miktar").Value & ""
                    .Rows(xRindex).Cells(7).Value = rs0.Fields("fiyat").Value & ""
                    .Rows(xRindex).Cells(8).Value = rs0.Fields("tutar").Value & ""
                    .Rows(xRindex).Cells(9).Value = rs0.Fields("kdv").Value & ""
                    .Rows(xRindex).Cells(10).Value = rs0.Fields("toptutar").Value & ""
                    rs0.MoveNext()
                End While
            End If
            rs0.Close()
            rs0 = Nothing
        End With
    End Sub

    Private Sub GridMalzemeler_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridMalzemeler.CellContentClick
    End Sub

    ''' <summary>
    ''' Returns the tax rate stored on the malzeme record for a code, used as a percentage by
    ''' CellEndEdit. With no record, or an empty kdv field, the result stays 1; with several
    ''' records, the last non-empty value is returned.
    ''' </summary>
    Function KDVoranıAl(xMalKodu As String) As Double
        KDVoranıAl = 1
        Dim xSql As String = "select * from malzeme where kodu='" & SqlMetni(xMalKodu) & "'"
        rs = New ADODB.Recordset
        rs.Open(xSql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If rs.EOF And rs.BOF Then
        Else
            rs.MoveFirst()
            While rs.EOF = False
                If rs.Fields("kdv").Value & "" <> "" Then KDVoranıAl = CDbl(rs.Fields("kdv").Value & "")
                rs.MoveNext()
            End While
        End If
        rs.Close()
        rs = Nothing
    End Function

    ''' <summary>
    ''' Whatever column was edited, the whole calculation reruns for the row holding the current
    ''' cell: amount is quantity times price, tax is amount times rate over 100, and total is amount
    ''' plus tax. For example, quantity 10, price 2.5 and rate 18 give amount 25, tax 4.5 and total
    ''' 29.5. All five values are written back rounded to two places, then the grand totals are
    ''' refreshed.
    ''' </summary>
    Private Sub GridMalzemeler_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridMalzemeler.CellEndEdit
        ' MİKTAR --> TUTAR
        ' TUTAR --> TOPLAM TUTAR
        ' TOPLAM TUTAR --> KDV DAHİL TUTAR
        Dim Miktar As Double = 0
        Dim Fiyat As Double = 0
        Dim Tutar As Double = 0
        Dim xKDVoranı As Double = 1
        Dim xKDV As Double = 0
        Dim xTopTutar As Double = 0
        With GridMalzemeler
            ' Column 3 holds the material code used to look up the tax rate.
            xKDVoranı = KDVoranıAl(.Rows(.CurrentCell.RowIndex).Cells(3).Value)
            Miktar = Sayı(.Rows(.CurrentCell.RowIndex).Cells(6).Value)
            Fiyat = Sayı(.Rows(.CurrentCell.RowIndex).Cells(7).Value)
            Tutar = Miktar * Fiyat
            xKDV = Tutar * xKDVoranı / 100
            xTopTutar = Tutar + xKDV
            .Rows(.CurrentCell.RowIndex).Cells(6).Value = Math.Round(Miktar, 2)
            .Rows(.CurrentCell.RowIndex).Cells(7).Value = Math.Round(Fiyat, 2)
            .Rows(.CurrentCell.RowIndex).Cells(8).Value = Math.Round(Tutar, 2)
            .Rows(.CurrentCell.RowIndex).Cells(9).Value = Math.Round(xKDV, 2)
            .Rows(.CurrentCell.RowIndex).Cells(10).Value = Math.Round(xTopTutar, 2)
        End With
        GenelToplamAl()
    End Sub

    ''' <summary>
    ''' Sums the last three grid columns (amount, tax and total) over every row, including rows
    ''' hidden by the search filter, and shows them in "N" format, with grouped thousands and two
    ''' decimals in the current culture. Every cell there must convert with CDbl; the zero filling
    ''' on load and the rounding on edit provide that. Rows of 25/4.5/29.5 and 10/1/11 show 35.00,
    ''' 5.50 and 40.50.
    ''' </summary>
    Sub GenelToplamAl()
        Dim topTutar As Double = 0.0
        Dim topKDV As Double = 0.0
        Dim topTopTutar As Double = 0.0
        With GridMalzemeler
            For i As Integer = 0 To .Rows.Count - 1
                topTutar += CDbl(.Rows(i).Cells(.ColumnCount - 3).Value)
                topKDV += CDbl(.Rows(i).Cells(.ColumnCount - 2).Value)
                topTopTutar += CDbl(.Rows(i).Cells(.ColumnCount - 1).Value)
            Next i
            Dim TxtTopTutarı As String = topTopTutar.ToString
            LBLtopTutar.Text = Format(topTutar, "N")
            LBLtopKDV.Text = Format(topKDV, "N")
            LBLgenToplam.Text = Format(topTopTutar, "N")
        End With
        MalSay()
    End Sub

    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes the grid to ihalemalzeme for this tender. Each row's existing line for its code is
    ''' deleted first, so saving twice never duplicates a line, and a new line is added only when
    ''' the amount in column 8 is nonzero. A row whose amount is zero therefore ends up with no
    ''' saved line at all. The recordset opened first serves only as the target for AddNew.
    ''' </summary>
    Private Sub BtnKaydet_Click(sender As Object, e As EventArgs) Handles BtnKaydet.Click
        'burada kayıtlı varsa silinsir sonra eklenir.
        Dim xSql As String = "select * from ihalemalzeme where kayitno='" & SqlMetni(İhlKayıtNo) & "'"
        rs = New ADODB.Recordset
        rs.Open(xSql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        With GridMalzemeler
            For i As Integer = 0 To .Rows.Count - 1
                VeriSil(İhlKayıtNo, .Rows(i).Cells(3).Value.ToString)
                ' A zero amount leaves nothing to store; the delete just above has already removed
                ' any older line for this code.
                If Sayı(.Rows(i).Cells(8).Value) = 0 Then
                    Continue For
                End If
                rs.AddNew()
                rs.Fields("kayitno").Value = İhlKayıtNo
                rs.Fields("cins").Value = .Rows(i).Cells(2).Value() 'malzeme cinsi
                rs.Fields("malkodu").Value = .Rows(i).Cells(3).Value()
                rs.Fields("maladi").Value = .Rows(i).Cells(4).Value()
                rs.Fields("birim").Value = .Rows(i).Cells(5).Value() 'Birimi
                rs.Fields("miktar").Value = .Rows(i).Cells(6).Value()
                rs.Fields("fiyat").Value = .Rows(i).Cells(7).Value()
                rs.Fields("tutar").Value = .Rows(i).Cells(8).Value()
                rs.Fields("kdv").Value = .Rows(i).Cells(9).Value()
                rs.Fields("toptutar").Value = .Rows(i).Cells(10).Value()
                rs.Update()
            Next i
        End With

        rs.Close()
        rs = Nothing
        MalSay()
        MsgBox("KAYIT TAMAMLANDI.",
        MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "BİLGİ")
    End Sub

    ''' <summary>
    ''' Opening a recordset with a delete statement makes ADO run it on the connection; no rows come
    ''' back, so the object is simply released.
    ''' </summary>
    Sub VeriSil(xİhlKayitNo As String, xMalKodu As String)
        Dim xSql As String = "delete from ihalemalzeme where kayitno='" & SqlMetni(xİhlKayitNo) & "' and malkodu='" & SqlMetni(xMalKodu) & "'"
        rs1 = New ADODB.Recordset
        rs1.Open(xSql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        rs1 = Nothing
    End Sub

    ''' <summary>
    ''' For the input it's, the result is it''s, which the database reads back as a single quote
    ''' inside the literal.
    ''' </summary>
    Function SqlMetni(xMetin As String) As String
        ' tek tırnaklar sorguya gömülmeden önce çiftlenir
        Return Replace(xMetin, "'", "''")
    End Function

    ''' <summary>
    ''' After confirmation, deletes the saved lines of every ticked row, then rebuilds the grid from
    ''' the database by clearing it and reloading each category. Unsaved edits in any row are
    ''' discarded by the reload. All ticks come back cleared, so GridSeçimi disables the button
    ''' again.
    ''' </summary>
    Private Sub BtnSil_Click(sender As Object, e As EventArgs) Handles BtnSil.Click
        Dim YN As Integer = MsgBox("Seçili malzemeler " & İhlKayıtNo & " nolu ihaleden silinecek. Emin misiniz?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "SİLME ONAYI")
        If YN = vbYes Then
            ' Veri Silme
            ' alt tabloda seçılı olan kayıtların silinmesi
            With GridMalzemeler
                For i As Integer = 0 To .Rows.Count - 1
                    If .Rows(i).Cells(1).Value = True Then
                        VeriSil(İhlKayıtNo, .Rows(i).Cells(3).Value.ToString)
                    End If
                Next i
            End With
            ' The grid holds no link to database rows, so clearing and reloading is what makes it
            ' show only what is now saved.
            GridMalzemeler.Rows.Clear()
            For k As Integer = 0 To MalCinsi.Count - 1
                MalzemeCinsiSeç(MalCinsi(k))
            Next k
            MalSay()
            GridSeçimi()
        End If
    End Sub

    ''' <summary>
    ''' A click anywhere in a column 1 cell flips the tick in code and then recounts the ticks;
    ''' clicks on the header row, whose index is -1, are ignored.
    ''' </summary>
    Private Sub GridMalzemeler_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridMalzemeler.CellClick
        With GridMalzemeler
            Dim iRow As Integer = e.RowIndex
            Dim iCol As Integer = e.ColumnIndex
            If iRow < 0 Then
                Exit Sub
            End If

            If iCol = 1 Then
                .Item(iCol, iRow).Style.BackColor = .Item(1, iRow).Style.BackColor
                .Rows(iRow).Cells(iCol).Value = Not Convert.ToBoolean(.Rows(iRow).Cells(iCol).Value)
                If Convert.ToBoolean(.Rows(iRow).Cells(iCol).EditedFormattedValue) Then
                End If
                GridSeçimi()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Enables delete only while at least one row is ticked and the tender has not ended. A cell
    ''' that was never set holds Nothing, which counts as unticked.
    ''' </summary>
    Sub GridSeçimi()
        Dim kayıtsayısı As Integer = 0
        BtnSil.Enabled = False
        With GridMalzemeler
            For i As Integer = 0 To .Rows.Count - 1
                If .Rows(i).Cells(1).Value = True Then
                    kayıtsayısı += 1
                End If
            Next i
            If kayıtsayısı > 0 AndAlso İhlDurumu <> "SONA ERDİ" Then
                BtnSil.Enabled = True
            End If
        End With
    End Sub

    ''' <summary>
    ''' Ticks or unticks every row, including rows hidden by the search filter, so a delete after
    ''' filtering also removes hidden rows that were ticked this way.
    ''' </summary>
    Private Sub CBoxTümü_CheckedChanged(sender As Object, e As EventArgs) Handles CBoxTümü.CheckedChanged
        With GridMalzemeler
            If CBoxTümü.Checked Then
                For i As Integer = 0 To .Rows.Count - 1
                    .Rows(i).Cells(1).Value = True
                Next i
            Else
                For i As Integer = 0 To .Rows.Count - 1
                    .Rows(i).Cells(1).Value = False
                Next i
            End If
        End With
        GridSeçimi()
    End Sub

    Private Sub TxtMalzemeAdi_TextChanged(sender As Object, e As EventArgs) Handles TxtMalzemeAdi.TextChanged
        MalzemeAra()
    End Sub

    ''' <summary>
    ''' Shows only rows whose name in column 4 starts with the typed text, ignoring case. An empty
    ''' search text matches at position 0, so all rows reappear. Any exception ends the loop
    ''' silently and leaves the remaining rows as they were.
    ''' </summary>
    Public Sub MalzemeAra()
        ' ara butonu yok
        Try
            For Each xRow As DataGridViewRow In GridMalzemeler.Rows
                Dim xString As String = xRow.Cells(4).Value
                If xString.IndexOf(TxtMalzemeAdi.Text, StringComparison.InvariantCultureIgnoreCase) = 0 Then
                    ' Make row `xRow` visible
                    xRow.Visible = True
                Else
                    ' Hide row `xRow`
                    xRow.Visible = False
                End If
            Next xRow
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the print options dialog; only an OK result prints, passing on the dialog's SFRsecim
    ''' choice, which makes YazdirPdf leave out rows whose total is zero.
    ''' </summary>
    Private Sub BtnYazdir_Click(sender As Object, e As EventArgs) Handles BtnYazdir.Click
        Dim f As New Frm15PDFihallemalzemeleri
        Dim sonuc As DialogResult
        sonuc = f.ShowDialog

        If sonuc = DialogResult.OK Then

            YazdirPdf(f.SFRsecim)

        End If
    End Sub


    ''' <summary>
    ''' Turns the body-only PDF written by YazdirPdf into the final report. Each source page gets a
    ''' new A4 page carrying the header, column titles and page number from PDF_üst_baslik, with the
    ''' source page drawn underneath. The fields pdfDoc, pdfyazar and the fonts are set here before
    ''' PDF_üst_baslik uses them. Depending on DemoBoolean, the result is then either stamped with
    ''' an image into a second file or opened directly.
    ''' </summary>
    Sub AddHeaderToPDF(KayıtDosyaAdi As String)
        Dim VarMı As Boolean = False
        Dim xSayac As Integer = 0
        Dim xRapPath As String = String.Empty
        Dim reader As PdfReader = Nothing
        Dim PageCount As Integer = 0
        Dim cb As PdfContentByte = Nothing
        Dim page As PdfImportedPage = Nothing
        Dim rotation As Integer = 0, j As Integer = 0
        Dim font As Font = iTextSharp.text.FontFactory.GetFont("Helvetica", 12, iTextSharp.text.Font.BOLD, iTextSharp.text.BaseColor.BLUE)

        Dim RaporOnDosyaAdi As String
        Dim y As Integer = 0
        RaporOnDosyaAdi = "İhale_maalzeme_listesi"
        ' Looks for a usable file name. An existing file with the current number is
        ' deleted; any exception in that step moves on to the next
        ' number. The loop ends only when a number is free or its file was removed.
        Do
10:         xRapPath = Application.StartupPath & "\" & RaporOnDosyaAdi & y & ".pdf"
            ' With y at 0, the first path tried is İhale_maalzeme_listesi0.pdf in the startup
            ' folder; if that file is locked, the delete throws and y moves on to 1.
            Try
                VarMı = File.Exists(xRapPath)
                If VarMı = True Then
                    File.Delete(xRapPath)
                End If
            Catch ex As Exception
                y += 1
                Continue Do
            End Try
            Exit Do
        Loop
        KurumBilgileriYükleme()
        ' Start PDF Import
        'PdfStamper'a entegre edilen belgeleri okuyun
        reader = New PdfReader(KayıtDosyaAdi)
        '' 'daki sayfa sayısını hesaplayın
        PageCount = reader.NumberOfPages


        'Belgenin beyaz sayfasını yaratın
        pdfDoc = New Document(PageSize.A4, 20, 20, 20, 20)

        ' Dosyayı bir akışa yazmak için bir yazar yaratın
        Dim belgeAkışı As New FileStream(xRapPath, FileMode.OpenOrCreate)
        ' The search loop exits only after the path was found free or its file was deleted, so
        ' OpenOrCreate normally starts from an empty file here.
        pdfyazar = PdfWriter.GetInstance(pdfDoc, belgeAkışı)


        ' These fonts are kept on the fields; the header itself uses its own Tahoma fonts created
        ' inside PDF_üst_baslik.
        arial = BaseFont.CreateFont("C:\windows\fonts\arial.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)
        font0 = New Font(arial, 18, iTextSharp.text.Font.BOLD)
        font1 = New Font(arial, 8, iTextSharp.text.Font.BOLD)
        font2 = New Font(arial, 7, iTextSharp.text.Font.BOLD)
        font3 = New Font(arial, 7, iTextSharp.text.Font.NORMAL)
        font4 = New Font(arial, 6, iTextSharp.text.Font.NORMAL)

        With pdfDoc
            pdfDoc.AddCreationDate()
            pdfDoc.AddProducer()

            ' açık belge
            .Open()

        End With


        ' PdfPTable ile doldurmak istiyoruz
        cb = pdfyazar.DirectContent

        ' Şimdi kaynak PDF'deki her sayfayı döndürmek gerekiyor döngü.
        For i As Integer = 1 To PageCount
            'PDF'deki her sayfa için boş bir sayfa oluşturun
            Call PDF_üst_baslik(PageCount)
            '----------------Sayfa geçişleri sağlamak için--------------
            If PageCount >= i Then
                'Önceki sayfadan bir kopyayı içeri aktarın, şimdi sayfa 'i' için dönüm değerini alın, dönüş döndürülmüşse.
                'Şimdi, bu dönme ile önceki sayfa eklemek istediğimiz PDF belgesinin 'i' sayfasını tanımlayalım.
                Dim pageIndex As Integer = i
                'İthal edilen sayfaları(from existing PDF) almak için kullanılan sayfa sayısını eklemek istiyoruz
                page = pdfyazar.GetImportedPage(reader, pageIndex)
                'Şimdi, sayfa tekrar dönerse çıkarmak istiyoruz.
                rotation = reader.GetPageRotation(pageIndex)
                ' Bundan sonra, önceki sayfanın sayfasının döndürülmüş olup olmadığına bakıyoruz, yeni ve yeni altında, önceki sayfa 90 değilse,270 değilse,
                'sonunda sayfa döndürülür; Sayfa, döndürülmüş olmanın, olmamasının ptp-le oluşturulmuş olana eklenmiş olması
                If rotation = 90 Then
                    ' For a page rotated by 90 degrees, the matrix turns the imported page and
                    ' shifts it up by the rotated height so it lands upright; the 270 case turns
                    ' it the other way with its own offsets. Pages written by YazdirPdf are plain
                    ' A4 portrait and take the last branch.
                    cb.AddTemplate(page, 0, -1.0F, 1.0F, 0, 0, reader.GetPageSizeWithRotation(pageIndex).Height)
                ElseIf rotation = 270 Then
                    cb.AddTemplate(page, 0, 1.0F, -1.0F, 0, reader.GetPageSizeWithRotation(pageIndex).Width + 60, -30)
                Else
                    ' Drawn at the origin, the source page covers the whole new page; its
                    ' 155-point top margin leaves the blank band where the header tables just
                    ' added appear.
                    cb.AddTemplate(page, 0, 0)
                End If
            End If

            'Sayfa yapısı sağlamak için döngünün (for) üzerini bırakın
            pdfDoc.NewPage()

        Next


        'Başlangıçta açtığımız kaynak okuyucuyu kapat.
        reader.Close()
        ' Closing the document finishes writing the report file, and the stream is closed after
        ' it.
        pdfDoc.Close()
        belgeAkışı.Close()
        ' BelgeEnd PDF Import

        If DemoBoolean = False Then
            ' damga ekleme
            Dim unalteredPDF As String = String.Empty
            Dim reader1 As PdfReader = Nothing

            Dim stamper As PdfStamper = Nothing
            Dim image As iTextSharp.text.Image = Nothing
            Dim foreground As PdfContentByte = Nothing
            Dim rect As iTextSharp.text.Rectangle = Nothing
            Dim x As Single = 0
            Dim y1 As Single = 0
            Dim pagecount1 As Integer = 0

            unalteredPDF = Application.StartupPath & "\itk.jpg"
            Dim outFile As String = Application.StartupPath & "\itkdemorapor.pdf"

            reader1 = New PdfReader(xRapPath)

            ' The first page's size decides the image placement for every page.
            rect = reader1.GetPageSizeWithRotation(1)

            Dim damgaAkışı As New FileStream(outFile, FileMode.Create)
            stamper = New PdfStamper(reader1, damgaAkışı)
            VarMı = File.Exists(unalteredPDF)

            ' Without the image file, the warning is shown and the unstamped report is deleted, so
            ' no report is opened.
            If VarMı = False Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "UYARI")
                VarMı = File.Exists(xRapPath)
                If VarMı = True Then File.Delete(xRapPath)
            Else
                image = iTextSharp.text.Image.GetInstance(unalteredPDF)

                ' resim sayfadan büyük ise ölçekleme yapar.
                If image.Width > rect.Width OrElse image.Height > rect.Height Then
                    ' ScaleToFit keeps proportions, so an 800 by 600 image on a 595 by 842 page
                    ' becomes 595 by 446.25, placed at x 0 and y 197.875 to centre it.
                    image.ScaleToFit(rect.Width, rect.Height)
                    x = (rect.Width - image.ScaledWidth) / 2
                    y1 = (rect.Height - image.ScaledHeight) / 2
                Else
                    x = (rect.Width - image.Width) / 2
                    y1 = (rect.Height - image.Height) / 2
                End If

                image.SetAbsolutePosition(x, y1)
                pagecount1 = reader1.NumberOfPages
                For sayfa As Integer = 1 To pagecount1
                    ' GetUnderContent draws the image beneath the existing page content, so the
                    ' report text stays on top.
                    foreground = stamper.GetUnderContent(sayfa)
                    foreground.AddImage(image)
                Next
                stamper.Close()
                damgaAkışı.Close()
                reader.Close()
                'unalteredPDF dosyasını okunuyorsa, erişim izni reddedildi nedeniyle silinemez
                VarMı = File.Exists(xRapPath)
                ' Once stamped, the unstamped report file is removed and only the stamped copy is
                ' opened.
                If VarMı = True Then File.Delete(xRapPath)
                BelgeAç(outFile)
            End If
        Else
            ' In this branch the report is opened without stamping.
            BelgeAç(xRapPath)
        End If
100:
    End Sub


    ''' <summary>
    ''' Adds the header for the current output page: a one-column table with the institution name
    ''' and report title, a four-column table of tender details, and a row of column titles matching
    ''' the body table. It then writes "Sayfa n / total" near the bottom right. It needs pdfDoc open
    ''' and pdfyazar set by AddHeaderToPDF. xSayfaSayısı is the source page count, which equals the
    ''' output count because one page is made per source page.
    ''' </summary>
    Private Sub PDF_üst_baslik(xSayfaSayısı As Integer)

        Dim arial As BaseFont = iTextSharp.text.pdf.BaseFont.CreateFont("C:\windows\fonts\tahoma.ttf", iTextSharp.text.pdf.BaseFont.IDENTITY_H, iTextSharp.text.pdf.BaseFont.EMBEDDED)
        Dim font As Font = New Font(arial, 14, iTextSharp.text.Font.BOLD)
        Dim font1 As Font = New Font(arial, 9, iTextSharp.text.Font.BOLD)
        Dim font2 As Font = New Font(arial, 7, iTextSharp.text.Font.BOLD)
        Dim font3 As Font = New Font(arial, 7, iTextSharp.text.Font.NORMAL)

        Dim bs As BaseColor = New BaseColor(System.Drawing.Color.LightBlue)

        Const sutunsayısı As Integer = 4
        Dim satıryükseklikleri As Integer = 25
        Dim pdftable As PdfPTable = New PdfPTable(1)
        pdftable.SpacingAfter = 1
        pdftable.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
        pdftable.SpacingBefore = 1
        pdftable.LockedWidth = True

        Dim sell As PdfPCell
        Yazi = KurumAdı
        sell = New PdfPCell(New Phrase(Yazi, font1))
        sell.VerticalAlignment = Element.ALIGN_MIDDLE
        sell.HorizontalAlignment = Element.ALIGN_CENTER
        sell.BorderWidth = 0
        sell.MinimumHeight = 22
        pdftable.AddCell(sell)
        ' rapor ismi yazdırılır.
        sell = New PdfPCell(New Phrase("İ H A L E     M A L Z E M E     L İ S T E S İ", font))
        sell.VerticalAlignment = Element.ALIGN_MIDDLE
        sell.HorizontalAlignment = Element.ALIGN_CENTER
        sell.BorderWidth = 0
        sell.MinimumHeight = 22
        pdftable.AddCell(sell)
        pdfDoc.Add(pdftable)


        Dim pdftable1 As PdfPTable = New PdfPTable(sutunsayısı) 'Call 4 column
        pdftable1.SpacingAfter = 1
        pdftable1.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
        pdftable1.SpacingBefore = 1
        pdftable1.LockedWidth = True
        ' Relative widths 8:30:10:10 give the labels narrow columns and the values wide ones; the
        ' details are laid out as two label-value pairs per row.
        Dim wids As Single() = New Single() {8.0F, 30.0F, 10.0F, 10.0F}
        pdftable1.SetWidths(wids)
        Dim sel As PdfPCell

        Yazi = ""
        sel = New PdfPCell(New Phrase(Yazi, font2))

        Yazi = "İHALE KAYIT NO: "
        sel = New PdfPCell(New Phrase(Yazi, font3))
        sel.BorderWidth = 0
        pdftable1.AddCell(sel)
        Yazi = İhlKayıtNo
        sel = New PdfPCell(New Phrase(Yazi, font2))
        sel.BorderWidth = 0
        pdftable1.AddCell(sel)

        Yazi = "İHALE BAŞLANGIÇ TARİHİ: "
        sel = New PdfPCell(New Phrase(Yazi, font3))
        sel.BorderWidth = 0
        pdftable1.AddCell(sel)
        Yazi = İhlBaşTarih
        sel = New PdfPCell(New Phrase(Yazi, font2))
        sel.BorderWidth = 0
        pdftable1.AddCell(sel)

        Yazi = "İHALE TÜRÜ / ADI: "
        sel = New PdfPCell(New Phrase(Yazi, font3))
        sel.BorderWidth = 0
        pdftable1.AddCell(sel)
        Yazi = İhlTürü & " / " & İhlAdı
        sel = New PdfPCell(New Phrase(Yazi, font2))
        sel.BorderWidth = 0
        pdftable1.AddCell(sel)

        Yazi = "İHALE BİTİŞ TARİHİ: "
        sel = New PdfPCell(New Phrase(Yazi, font3))
        sel.BorderWidth = 0
        pdftable1.AddCell(sel)
        Yazi = İhlBitTarih
        sel = New PdfPCell(New Phrase(Yazi, font2))
        sel.BorderWidth = 0
        pdftable1.AddCell(sel)

        Yazi = "İHALEYİ ALAN FİRMA: "
        sel = New PdfPCell(New Phrase(Yazi, font3))
        sel.BorderWidth = 0
        ' The firm label and value span two rows, taking the first two columns of rows three and
        ' four; the duration pair then fills the right half of row three and the status pair the
        ' right half of row four.
        sel.Rowspan = 2
        pdftable1.AddCell(sel)
        Yazi = İhlFirma
        sel = New PdfPCell(New Phrase(Yazi, font2))
        sel.BorderWidth = 0
        sel.Rowspan = 2
        pdftable1.AddCell(sel)

        Yazi = "İHALE SÜRESİ: "
        sel = New PdfPCell(New Phrase(Yazi, font3))
        sel.BorderWidth = 0
        pdftable1.AddCell(sel)
        Yazi = İhlSüresi & " GÜN"
        sel = New PdfPCell(New Phrase(Yazi, font2))
        sel.BorderWidth = 0
        pdftable1.AddCell(sel)

        Yazi = "İHALE DURUMU: "
        sel = New PdfPCell(New Phrase(Yazi, font3))
        sel.BorderWidth = 0
        pdftable1.AddCell(sel)
        Yazi = İhlDurumu
        sel = New PdfPCell(New Phrase(Yazi, font2))
        sel.BorderWidth = 0
        pdftable1.AddCell(sel)

        pdfDoc.Add(pdftable1)

        ' One PDF column per grid column, except the tick column. Widths are relative: 1 for the
        ' row number, 3 for category, 5 for name and 2 for the rest, so 11 grid columns give
        ' 1,3,2,5,2,2,2,2,2,2 out of 23. YazdirPdf uses the same pattern so the titles line up
        ' with the data.
        Dim xSüt As Integer = GridMalzemeler.ColumnCount - 1
        Dim pdftable2 As PdfPTable = New PdfPTable(xSüt)
        pdftable2.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
        pdftable2.LockedWidth = True
        Dim n(xSüt - 1) As Integer
        For i = 0 To xSüt - 1
            If i = 0 Then
                n(i) = 1
            ElseIf i = 1 Then
                n(i) = 3
            ElseIf i = 3 Then
                n(i) = 5
            Else
                n(i) = 2
            End If
        Next i

        pdftable2.SetWidths(n)
        For i As Integer = 0 To GridMalzemeler.ColumnCount - 1
            If i = 1 Then
                '   1 ride seç sütunu var
                Continue For
            End If
            Yazi = GridMalzemeler.Columns().Item(i).HeaderText()
            sell = New PdfPCell(New Phrase(Yazi, font2))
            sell.VerticalAlignment = Element.ALIGN_MIDDLE
            sell.HorizontalAlignment = Element.ALIGN_CENTER
            sell.MinimumHeight = 45
            sell.BorderWidth = 0.3
            sell.BackgroundColor = bs
            pdftable2.AddCell(sell)
        Next i
        pdfDoc.Add(pdftable2)

        ' PageNumber is the writer's current page, so each header shows its own page against the
        ' source page count.
        Dim texts As String = "Sayfa " + pdfyazar.PageNumber.ToString() & " / " & xSayfaSayısı
        'Sayfa sayısının ağırlığını alın
        Dim len As Single = arial.GetWidthPoint(texts, 8)
        Dim bf As BaseFont = BaseFont.CreateFont(BaseFont.HELVETICA, BaseFont.CP1252, BaseFont.NOT_EMBEDDED)

        cb = pdfyazar.DirectContent
        Dim tp As PdfTemplate = cb.CreateTemplate(100, 100)
        Dim tp1 As PdfTemplate = cb.CreateTemplate(10, 10)
        ' The text starts 60 points left of the right edge and 10 above the bottom, inside the
        ' 20-point bottom margin.
        Dim x As Single = pdfDoc.PageSize.GetRight(60)
        Dim y As Single = pdfDoc.PageSize.GetBottom(10)
        cb.BeginText()
        'Yazı tipini veya boyutu ayarlayın, bu satırı kaldırabilirsiniz.
        cb.SetFontAndSize(bf, 8)
        'Koordinat
        cb.SetTextMatrix(x, y)
        ' Texti Gönder
        cb.ShowText(texts)
        'Not: Şablona yazılan içerik, şablonun içerik sınırını aşmaz
        'Eklenmeden Önce karakter içeriğini yazın
        cb.EndText()
        ' şablonu istediğiniz konuma ekleyin.
        len = bf.GetWidthPoint(texts, 8)
        cb.AddTemplate(tp1, x + len, y)

    End Sub


    ''' <summary>
    ''' Builds the body of the report into a temporary numbered file: one row per grid row, or only
    ''' rows with a nonzero total when xSFR is set, followed by a three-row totals block. It then
    ''' hands the file to AddHeaderToPDF and deletes it afterwards. The 155-point top margin leaves
    ''' room on every page for the header that AddHeaderToPDF draws on top.
    ''' </summary>
    Public Sub YazdirPdf(xSFR As Boolean)
        Me.Cursor = Cursors.WaitCursor

        Dim VarMı As Boolean = False
        Dim RaporOnDosyaAdi As String
        Dim xsayacı As Integer = 0
        RaporOnDosyaAdi = "ihalemalzemelistesi"
        Dim i As Integer = 1
        Dim pdfDosyaYolu As String
        ' Same file-name search as in AddHeaderToPDF: an existing file is
        ' deleted. On any exception the next number is tried.
        Do
10:         pdfDosyaYolu = Application.StartupPath & "\" & RaporOnDosyaAdi & xsayacı & ".pdf"
            ' With xsayacı at 0, the first path tried is ihalemalzemelistesi0.pdf in the startup
            ' folder.
            Try
                VarMı = File.Exists(pdfDosyaYolu)

                If VarMı = True Then
                    File.Delete(pdfDosyaYolu)
                End If
            Catch ex As Exception
                xsayacı += 1
                Continue Do
            End Try
            Exit Do
        Loop
        Dim xSüt As Integer = 6   ' SR - CINSI - KOD - AD - BIRIM - MIKTAR

        Dim fontpath As String = "C:\windows\fonts\tahoma.ttf"
        Dim document As Document = New Document(PageSize.A4, 20, 20, 155, 20)
        Dim pdfwriter As PdfWriter
        Dim belgeAkışı As New FileStream(pdfDosyaYolu.ToString(), FileMode.Create)
        pdfwriter = PdfWriter.GetInstance(document, belgeAkışı)

        Dim arial As BaseFont = BaseFont.CreateFont(fontpath, BaseFont.IDENTITY_H, BaseFont.EMBEDDED)
        Dim font As Font = New Font(arial, 12, iTextSharp.text.Font.BOLD)
        Dim font1 As Font = New Font(arial, 9, iTextSharp.text.Font.BOLD)
        Dim font2 As Font = New Font(arial, 8, iTextSharp.text.Font.BOLD)
        Dim font3 As Font = New Font(arial, 7, iTextSharp.text.Font.BOLD)
        Dim font4 As Font = New Font(arial, 8, iTextSharp.text.Font.NORMAL)
        Dim font5 As Font = New Font(arial, 7, iTextSharp.text.Font.NORMAL)
        Dim font6 As Font = New Font(arial, 7, iTextSharp.text.Font.ITALIC)
        Dim font7 As Font = New Font(arial, 6, iTextSharp.text.Font.NORMAL)
        If Not document.IsOpen Then document.Open()

        Dim s As String = ""
        ' The tick column is not printed, so the table has one column fewer than the grid.
        xSüt = GridMalzemeler.ColumnCount - 1
        Dim p(xSüt - 1) As Integer
        For i = 0 To xSüt - 1
            If i = 0 Then
                p(i) = 1
            ElseIf i = 1 Then
                p(i) = 3
            ElseIf i = 3 Then
                p(i) = 5
            Else
                p(i) = 2
            End If
        Next i

        With GridMalzemeler
            Dim pdftable As PdfPTable = New PdfPTable(xSüt)
            pdftable.TotalWidth = document.PageSize.Width - document.LeftMargin - document.RightMargin
            pdftable.LockedWidth = True
            pdftable.SetWidths(p)
            Dim cell As PdfPCell = New PdfPCell(New Phrase(s, font1))
            ' RsayacI numbers only the printed rows, so skipping zero-total rows leaves no gaps;
            ' the grid's own column 0 is not used.
            Dim RsayacI As Integer = 1
            For r As Integer = 0 To .Rows.Count - 1
                If xSFR Then
                    ' The last grid column holds the rounded total as a Double, and comparing it
                    ' with "0" converts the text to a number; a row totalling 29.5 prints, while
                    ' one totalling 0 is skipped.
                    If .Rows(r).Cells(.ColumnCount - 1).Value = "0" Then Continue For
                    For s1 As Integer = 0 To .ColumnCount - 1
                        If s1 = 1 Then
                            ' seç sütunu olduğundan bu sütun dikkate alınmaz
                            Continue For
                        End If
                        If s1 = 0 Then
                            s = RsayacI
                            RsayacI += 1
                        ElseIf s1 > 5 Then
                            ' Columns after 5 are the numeric figures; FormatNumber with -1 digits
                            ' takes the decimal count from the regional settings and groups
                            ' thousands, and these cells are right aligned below.
                            s = FormatNumber(.Rows(r).Cells(s1).Value.ToString, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                        Else
                            s = .Rows(r).Cells(s1).Value
                        End If
                        cell = New PdfPCell(New Phrase(s, font5))
                        cell.VerticalAlignment = Element.ALIGN_MIDDLE
                        cell.HorizontalAlignment = Element.ALIGN_LEFT
                        If s1 > 5 Then
                            cell.HorizontalAlignment = Element.ALIGN_RIGHT
                        End If
                        cell.MinimumHeight = 15
                        cell.BorderWidth = 0.3
                        pdftable.AddCell(cell)
100:
                    Next s1
                Else
                    ' Without the filter, every row is printed with the same cell layout as the
                    ' filtered branch.
                    For s1 As Integer = 0 To .ColumnCount - 1
                        If s1 = 1 Then
                            ' seç sütunu olduğundan bu sütun dikkate alınmaz
                            Continue For
                        End If
                        If s1 = 0 Then
                            s = RsayacI
                            RsayacI += 1
                        ElseIf s1 > 5 Then
                            s = FormatNumber(.Rows(r).Cells(s1).Value.ToString, -1, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                        Else
                            s = .Rows(r).Cells(s1).Value
                        End If
                        cell = New PdfPCell(New Phrase(s, font5))
                        cell.VerticalAlignment = Element.ALIGN_MIDDLE
                        cell.HorizontalAlignment = Element.ALIGN_LEFT
                        If s1 > 5 Then
                            cell.HorizontalAlignment = Element.ALIGN_RIGHT
                        End If
                        cell.MinimumHeight = 15
                        cell.BorderWidth = 0.3
                        pdftable.AddCell(cell)
200:
                    Next s1
                End If

            Next r
            ' The table is added once after all rows; PdfPTable breaks across pages by itself, and
            ' each new page again leaves the 155-point header band.
            document.Add(pdftable)
        End With


        ' toplam satırı
        Dim pdftable2 As PdfPTable = New PdfPTable(3)
        ' Totals block: each of its three rows holds an empty borderless spacer, a caption and the
        ' matching total, with widths 8:2:2 so the figures sit under the right-hand columns.
        pdftable2.TotalWidth = document.PageSize.Width - document.LeftMargin - document.RightMargin
        pdftable2.LockedWidth = True
        pdftable2.SpacingBefore = 5
        Dim wids As Single() = New Single() {8.0F, 2.0F, 2.0F}
        pdftable2.SetWidths(wids)
        Dim sel As PdfPCell

        sel = New PdfPCell(New Phrase(s, font1))

        s = ""
        sel = New PdfPCell(New Phrase(s, font3))
        sel.VerticalAlignment = Element.ALIGN_MIDDLE
        sel.HorizontalAlignment = Element.ALIGN_RIGHT
        sel.MinimumHeight = 15
        sel.BorderWidth = 0
        pdftable2.AddCell(sel)

        ' The captions come from Label5, Label3 and Label2 on the form, and the figures from the
        ' total labels GenelToplamAl last filled, so the printed totals always cover every grid
        ' row.
        s = Me.Label5.Text
        sel = New PdfPCell(New Phrase(s, font3))
        sel.VerticalAlignment = Element.ALIGN_MIDDLE
        sel.HorizontalAlignment = Element.ALIGN_RIGHT
        sel.MinimumHeight = 15
        sel.BorderWidth = 0.3
        pdftable2.AddCell(sel)
        s = Me.LBLtopTutar.Text
        sel = New PdfPCell(New Phrase(s, font3))
        sel.VerticalAlignment = Element.ALIGN_MIDDLE
        sel.HorizontalAlignment = Element.ALIGN_RIGHT
        sel.MinimumHeight = 15
        sel.BorderWidth = 0.3
        pdftable2.AddCell(sel)


        s = ""
        sel = New PdfPCell(New Phrase(s, font3))
        sel.VerticalAlignment = Element.ALIGN_MIDDLE
        sel.HorizontalAlignment = Element.ALIGN_RIGHT
        sel.MinimumHeight = 15
        sel.BorderWidth = 0
        pdftable2.AddCell(sel)

        s = Me.Label3.Text
        sel = New PdfPCell(New Phrase(s, font3))
        sel.VerticalAlignment = Element.ALIGN_MIDDLE
        sel.HorizontalAlignment = Element.ALIGN_RIGHT
        sel.MinimumHeight = 15
        sel.BorderWidth = 0.3
        pdftable2.AddCell(sel)

        s = Me.LBLtopKDV.Text
        sel = New PdfPCell(New Phrase(s, font3))
        sel.VerticalAlignment = Element.ALIGN_MIDDLE
        sel.HorizontalAlignment = Element.ALIGN_RIGHT
        sel.MinimumHeight = 15
        sel.BorderWidth = 0.3
        pdftable2.AddCell(sel)

        ' birinci satırın alt boyutu satır atlanır

        s = ""
        sel = New PdfPCell(New Phrase(s, font3))
        sel.VerticalAlignment = Element.ALIGN_MIDDLE
        sel.HorizontalAlignment = Element.ALIGN_RIGHT
        sel.MinimumHeight = 15
        sel.BorderWidth = 0
        pdftable2.AddCell(sel)

        s = Me.Label2.Text
        sel = New PdfPCell(New Phrase(s, font3))
        sel.VerticalAlignment = Element.ALIGN_MIDDLE
        sel.HorizontalAlignment = Element.ALIGN_RIGHT
        sel.MinimumHeight = 15
        sel.BorderWidth = 0.3
        pdftable2.AddCell(sel)

        s = Me.LBLgenToplam.Text
        sel = New PdfPCell(New Phrase(s, font3))
        sel.VerticalAlignment = Element.ALIGN_MIDDLE
        sel.HorizontalAlignment = Element.ALIGN_RIGHT
        sel.MinimumHeight = 15
        sel.BorderWidth = 0.3
        pdftable2.AddCell(sel)

        document.Add(pdftable2)

        ' The body file must be closed before AddHeaderToPDF reads it with PdfReader.
        document.Close()
        belgeAkışı.Close()
        AddHeaderToPDF(pdfDosyaYolu)

        ' The body file is only an intermediate; once the final report is built, it is removed.
        VarMı = File.Exists(pdfDosyaYolu)
        If VarMı = True Then File.Delete(pdfDosyaYolu)
        Me.Cursor = Cursors.Default
    End Sub

End Class
