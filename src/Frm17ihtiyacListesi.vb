' Builds an approximate-cost sheet for a purchase and prints it as a PDF. On load it fills
' material types, firms and committees from database tables through ADODB recordsets. Choosing a
' type lists its materials in GridMalzemeler, and checked materials are copied into GridCetvel. Up
' to three firms double-clicked in GridFirmalar become the price-column headers. Editing a sheet
' cell recomputes that row's average and total, then the grand total in LBLgenToplam. Printing
' runs in two passes: YazdirPDF writes the body to an intermediate PDF, then AddHeaderToPDF
' imports each page under a title, column-header row and page number built by PDF_üst_baslik.
Option Explicit On

Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html
Public Class Frm17ihtiyacListesi
    ''' <summary>
    ''' Number of firms currently assigned to the three price columns, kept between 0 and 3 by the
    ''' double-click handler and reset to 0 by BtnTemizle.
    ''' </summary>
    Dim FirmaSay As Integer
    ''' <summary>
    ''' Document and writer of the second PDF pass: AddHeaderToPDF creates them and PDF_üst_baslik
    ''' adds to them, while YazdirPDF declares locals of the same names, so its first-pass document
    ''' never reaches PDF_üst_baslik.
    ''' </summary>
    Private pdfDoc As Document
    Private pdfyazar As PdfWriter
    Dim arial As BaseFont
    Dim font0, font1, font2, font3, font4 As Font
    ''' <summary>
    ''' PDF_üst_baslik draws the page number through this field, while AddHeaderToPDF places
    ''' imported pages through a local of the same name; both come from the same writer's
    ''' DirectContent.
    ''' </summary>
    Dim cb As PdfContentByte
    Dim txt As Phrase
    Private Sub Frm17ihtiyacListesi_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = AnaFrm.Icon
        ' The form takes three quarters of the primary screen and is offset by one eighth on each
        ' side, so it is centred; on a 1920x1080 screen that is 1440x810 at (240,135).
        Dim DikBas As Integer = Screen.PrimaryScreen.Bounds.Height
        Dim YatBas As Integer = Screen.PrimaryScreen.Bounds.Width
        Me.Size = New Size(YatBas - (YatBas / 4), DikBas - (DikBas / 4))
        Me.Location = New Point(YatBas / 8, DikBas / 8)

        FirmaSay = 0
        ' BtnAktar stays disabled until GridSeçimi finds at least one checked material.
        BtnAktar.Enabled = False
        MalzemeCinsiYükle()
        FirmaYükle()
        KomisyonYükle()
        CBoxGöster()  'FORM yüklendiğinde MALZEME SECIM grid başlığına CheckBox göster 
        With CBoxCins
            ' Selecting index 0 can also raise SelectedIndexChanged, which loads the same type;
            ' the direct call fills the grid for the first type whether or not the event fires.
            If .Items.Count > 0 Then .SelectedIndex = 0 : MalzemeCinsiSeç(CBoxCins.Text)
        End With
    End Sub
    ''' <summary>
    ''' Clears the member boxes and refills the committee list from cetvelkomisyonlar. When the list
    ''' has entries, it selects the first one and loads its members through KomisyonSec.
    ''' Button2_Click calls it again after a save.
    ''' </summary>
    Public Sub KomisyonYükle()

        KomisyonTemizle()
        With CboxKomisyonAdi
            .Items.Clear()
            Dim sorgu As String
            sorgu = "select * from cetvelkomisyonlar"
            rs2 = New ADODB.Recordset
            rs2.Open(sorgu, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' An empty recordset has both BOF and EOF true; in that case nothing is added and the
            ' list stays empty.
            If (rs2.EOF And rs2.BOF) Then
            Else
                rs2.MoveFirst()
                Do While rs2.EOF = False
                    ' Appending "" turns a database null into an empty string, so a null name
                    ' appears as a blank item.
                    .Items.Add(rs2.Fields("komisyonadi").Value & "")
                    rs2.MoveNext()
                Loop
            End If
            rs2.Close()
            rs2 = Nothing
            If .Items.Count > 0 Then
                .SelectedIndex = 0
                ' Setting SelectedIndex raises CboxKomisyonAdi_SelectedIndexChanged, which already
                ' calls KomisyonSec; the direct call loads the same row again, so the text boxes
                ' end with the same values.
                KomisyonSec(.SelectedItem)
            End If
        End With
    End Sub
    Public Sub KomisyonTemizle()
        txtBaskan.Text = ""
        txtÜye1.Text = ""
        txtÜye2.Text = ""
        txtÜye3.Text = ""
        txtÜye4.Text = ""
        txtÜye5.Text = ""
    End Sub
    ''' <summary>
    ''' Lists every firm row with its code in column 1 and its name in column 2, then sorts by name
    ''' and renumbers column 0 so the sequence numbers follow the sorted order.
    ''' </summary>
    Public Sub FirmaYükle()
        With GridFirmalar
            .Rows.Clear()
            Dim sorgu As String
            Dim SORU As Integer
            Dim sotun(0) As String
            sorgu = "select * from firma"
            rs = New ADODB.Recordset
            rs.Open(sorgu, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If (rs.EOF And rs.BOF) Then
            Else
                rs.MoveFirst()
                Do While rs.EOF = False
                    ' The row number is one more than the rows already present, and the new row is
                    ' then addressed as SORU - 1.
                    SORU = .Rows.Count + 1
                    sotun(0) = SORU.ToString
                    .Rows.Add(sotun)
                    .Rows(SORU - 1).Cells(1).Value = rs.Fields("kodu").Value & ""
                    .Rows(SORU - 1).Cells(2).Value = rs.Fields("adi").Value & ""
                    SORU += 1
                    rs.MoveNext()
                Loop
            End If
            rs.Close()
            rs = Nothing
            ' Sorting moves rows but keeps their old numbers, so the loop below rewrites column 0
            ' as 1, 2, 3 and so on in display order.
            .Sort(.Columns(2), System.ComponentModel.ListSortDirection.Ascending)
            For n As Integer = 0 To .Rows.Count - 1
                .Rows(n).Cells(0).Value = n + 1
            Next
        End With
    End Sub
    ''' <summary>
    ''' Places the CBoxTümü check box over the header cell of column 1 of GridMalzemeler. The header
    ''' rectangle is relative to the grid, so the grid's own location is added to get coordinates in
    ''' the grid's parent. The box is then made 2 px narrower and 4 px shorter than the cell and
    ''' moved down 2 px, so it sits inside the cell borders.
    ''' </summary>
    Public Sub CBoxGöster()
        With GridMalzemeler
            Dim SutunNo As Integer = 1  'CheckBox Göstereceğimiz SÜTÜN NO
            Dim Konum As New Point      'CheckBox Göstereceğimiz Nokta
            Dim Boyut As New Size
            SutunNo = 1
            Konum = GridMalzemeler.GetColumnDisplayRectangle(SutunNo, False).Location
            Konum.X += GridMalzemeler.Location.X
            Konum.Y += GridMalzemeler.Location.Y + 2
            'Boyutlandırma
            Boyut.Height = GridMalzemeler.Columns(SutunNo).HeaderCell.Size.Height - 4
            Boyut.Width = GridMalzemeler.Columns(SutunNo).HeaderCell.Size.Width - 2
            'Göster
            CBoxTümü.Location = Konum
            CBoxTümü.Size = Boyut
        End With
    End Sub
    ''' <summary>
    ''' Fills CBoxCins from the cins column of malzemecinsi without selecting an item, so Load
    ''' selects the first one afterwards.
    ''' </summary>
    Public Sub MalzemeCinsiYükle()
        With CBoxCins
            .Items.Clear()
            Dim sorgu As String
            sorgu = "select * from malzemecinsi"
            rs = New ADODB.Recordset
            rs.Open(sorgu, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If (rs.EOF And rs.BOF) Then
            Else
                rs.MoveFirst()
                Do While rs.EOF = False
                    .Items.Add(rs.Fields("cins").Value & "")
                    rs.MoveNext()
                Loop
            End If
            rs.Close()
            rs = Nothing
        End With
    End Sub

    Private Sub CBoxCins_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBoxCins.SelectedIndexChanged
        MalzemeCinsiSeç(CBoxCins.Text)
    End Sub
    ''' <summary>
    ''' Rebuilds GridMalzemeler with the materials whose cinsi equals the given type. Column 1 is an
    ''' unchecked selection box, and columns 2 to 6 hold type, code, name, unit and KDV. Every
    ''' column from 6 on is forced to a number. Rows are then sorted by name (column 3) and
    ''' renumbered, and a runtime error jumps to Hata1 to be shown in a message box.
    ''' </summary>
    Public Sub MalzemeCinsiSeç(xMalCinsi As String)
        On Error GoTo Hata1
        With GridMalzemeler
            Dim sorgu As String
            Dim sütun(0) As String
            Dim SoruNum As Integer
            .Rows.Clear()
            ' Single quotes are doubled so the type stays inside the SQL string literal; for
            ' example, A'B becomes 'A''B'.
            sorgu = "select * from malzeme where cinsi='" & Replace(xMalCinsi, "'", "''") & "'"
            rs = New ADODB.Recordset
            rs.Open(sorgu, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If (rs.EOF And rs.BOF) Then
            Else
                rs.MoveFirst()
                Do While Not rs.EOF
                    SoruNum = .Rows.Count + 1
                    sütun(0) = SoruNum.ToString
                    .Rows.Add(sütun)
                    .Rows(SoruNum - 1).Cells(1).Value = False
                    .Rows(SoruNum - 1).Cells(2).Value = rs.Fields("cinsi").Value & ""
                    .Rows(SoruNum - 1).Cells(3).Value = rs.Fields("kodu").Value & ""
                    .Rows(SoruNum - 1).Cells(4).Value = rs.Fields("adi").Value & ""
                    .Rows(SoruNum - 1).Cells(5).Value = rs.Fields("birimi").Value & ""
                    .Rows(SoruNum - 1).Cells(6).Value = rs.Fields("kdv").Value & ""

                    ' Columns 6 and later must hold numbers: an empty value becomes "0" and each
                    ' value is rounded to two decimals, so 1.234 becomes 1.23. A value CDbl cannot
                    ' read raises an error handled at Hata1.
                    For n As Integer = 6 To .ColumnCount - 1
                        If .Rows(SoruNum - 1).Cells(n).Value = "" Then .Rows(SoruNum - 1).Cells(n).Value = "0"
                        .Rows(SoruNum - 1).Cells(n).Value = Math.Round(CDbl(.Rows(SoruNum - 1).Cells(n).Value), 2)
                    Next
                    rs.MoveNext()
                Loop
            End If
10:
            rs.Close()
            rs = Nothing
            .Sort(.Columns(3), System.ComponentModel.ListSortDirection.Ascending)
            For n As Integer = 0 To .Rows.Count - 1
                .Rows(n).Cells(0).Value = n + 1
            Next
        End With
        Exit Sub
Hata1:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "HATA UYARISI ...")
    End Sub

    ''' <summary>
    ''' Sets or clears column 1 on every row to match the header check box, then recounts through
    ''' GridSeçimi so BtnAktar follows the new state.
    ''' </summary>
    Private Sub CBoxTümü_CheckedChanged(sender As Object, e As EventArgs) Handles CBoxTümü.CheckedChanged
        With GridMalzemeler
            If CBoxTümü.Checked = True Then
                For n As Integer = 0 To .Rows.Count - 1
                    .Rows(n).Cells(1).Value = True
                Next
            Else
                For n As Integer = 0 To .Rows.Count - 1
                    .Rows(n).Cells(1).Value = False
                Next
            End If
        End With
        GridSeçimi()
    End Sub
    ''' <summary>
    ''' Counts rows whose column 1 is True and enables BtnAktar only when the count is above zero.
    ''' The button is disabled first, so an all-cleared grid leaves it off.
    ''' </summary>
    Public Sub GridSeçimi()
        Dim SeçilenSay As Integer = 0
        BtnAktar.Enabled = False
        With GridMalzemeler
            For n As Integer = 0 To .Rows.Count - 1
                If .Rows(n).Cells(1).Value = True Then
                    SeçilenSay += 1
                End If
            Next
            If SeçilenSay > 0 Then
                BtnAktar.Enabled = True
            End If
        End With
    End Sub

    Private Sub GridMalzemeler_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridMalzemeler.CellContentClick
    End Sub

    ''' <summary>
    ''' When column 1 is clicked, the handler toggles that row's selection value itself and then
    ''' recounts. Header clicks carry a row index of -1 and are ignored.
    ''' </summary>
    Private Sub GridMalzemeler_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridMalzemeler.CellClick
        With GridMalzemeler
            If e.RowIndex < 0 Then Exit Sub
            If e.ColumnIndex = 1 Then 'CHECKBOX Kolonu
                .Item(e.ColumnIndex, e.RowIndex).Style.BackColor = .Item(1, e.RowIndex).Style.BackColor
                ' Convert.ToBoolean treats a Nothing value as False, so a cell never set before
                ' becomes True on the first click.
                .Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
                If Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).EditedFormattedValue) = True Then
                Else
                End If
                GridSeçimi()
            End If
        End With
    End Sub

    Private Sub BtnAktar_Click(sender As Object, e As EventArgs) Handles BtnAktar.Click
        CevteleAktar()
    End Sub
    ''' <summary>
    ''' Appends one GridCetvel row per checked material, copying type, code, name and unit from
    ''' columns 2 to 5 into columns 1 to 4. Column 0 is numbered as the current row count plus one,
    ''' and existing sheet rows are kept. Price columns stay empty until edited, and then the tab at
    ''' index 1 is shown.
    ''' </summary>
    Public Sub CevteleAktar()
        With GridMalzemeler
            For n As Integer = 0 To .Rows.Count - 1
                If .Rows(n).Cells(1).Value = True Then
                    Dim xSoruNo As Integer = GridCetvel.Rows.Count + 1
                    Dim xSütunNr() As String = {xSoruNo.ToString}
                    GridCetvel.Rows.Add(xSütunNr)
                    GridCetvel.Rows(xSoruNo - 1).Cells(1).Value = .Rows(n).Cells(2).Value & ""
                    GridCetvel.Rows(xSoruNo - 1).Cells(2).Value = .Rows(n).Cells(3).Value & ""
                    GridCetvel.Rows(xSoruNo - 1).Cells(3).Value = .Rows(n).Cells(4).Value & ""
                    GridCetvel.Rows(xSoruNo - 1).Cells(4).Value = .Rows(n).Cells(5).Value & ""
                End If
            Next

        End With
        TabControl1.SelectedIndex = 1
    End Sub

    Private Sub GridFirmalar_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridFirmalar.CellContentClick
    End Sub

    ''' <summary>
    ''' Double-clicking a firm toggles it in or out of the three price columns. A LightGreen row
    ''' background marks a chosen firm. The column header text is the code, a line break and the
    ''' name, and that text is also the key FirmaCikar searches for. A fourth firm is refused with a
    ''' message until one is removed.
    ''' </summary>
    Private Sub GridFirmalar_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridFirmalar.CellDoubleClick
        Dim xFirmaKodu As String = ""
        Dim xFirmaAdı As String = ""
        With GridFirmalar
            xFirmaKodu = .Rows(.CurrentCell.RowIndex).Cells(1).Value
            xFirmaAdı = .Rows(.CurrentCell.RowIndex).Cells(2).Value
            If .Rows(.CurrentCell.RowIndex).DefaultCellStyle.BackColor = Color.LightGreen Then
                FirmaCikar(xFirmaKodu & vbCrLf & xFirmaAdı)
                .Rows(.CurrentCell.RowIndex).DefaultCellStyle.BackColor = Color.White
                ' The floor at zero keeps the counter in range even if it is decremented more
                ' often than incremented.
                FirmaSay -= 1 : If FirmaSay < 0 Then FirmaSay = 0
            Else
                If FirmaSay >= 3 Then
                    MsgBox("3 Firma seçildi. Firmayı iptal etmek için üzerine çift tıklatın.", MsgBoxStyle.Critical, "UYARI")
                    Exit Sub
                End If
                FirmaSay += 1
                FirmaAktar(xFirmaKodu & vbCrLf & xFirmaAdı, "FİRMA" & FirmaSay)
                .Rows(.CurrentCell.RowIndex).DefaultCellStyle.BackColor = Color.LightGreen
            End If
        End With
        ' Once three firms are chosen, the view moves to the tab at index 2.
        If FirmaSay >= 3 Then TabControl1.SelectedIndex = 2
    End Sub
    ''' <summary>
    ''' Finds the column whose header is exactly the given firm text and restores its placeholder
    ''' from its index: column 6 becomes FİRMA1, 7 becomes FİRMA2 and 8 becomes FİRMA3. The restored
    ''' placeholder is what lets FirmaAktar reuse that column.
    ''' </summary>
    Public Sub FirmaCikar(xFirmaAdi As String)
        With GridCetvel
            For n As Integer = 0 To .ColumnCount - 1
                If .Columns(n).HeaderText = xFirmaAdi Then
                    .Columns(n).HeaderText = "FİRMA" & n - 5
                End If
            Next
        End With
    End Sub
    ''' <summary>
    ''' Gives the firm text to the first column whose header still holds its own placeholder, that
    ''' is, column n reading "FİRMA" &amp; (n - 5). With firms in columns 6, 7 and 8 and the one in
    ''' 7 removed, column 7 reads FİRMA2 again. The next firm lands there, while columns 6 and 8
    ''' keep their firms.
    ''' </summary>
    Public Sub FirmaAktar(xFirmaAdi As String, xFirmaNo As String)
        With GridCetvel
            For n As Integer = 0 To .ColumnCount - 1
                If .Columns(n).HeaderText = "FİRMA" & n - 5 Then
                    .Columns(n).HeaderText = xFirmaAdi
                    Exit For
                End If
            Next
        End With
    End Sub

    Private Sub GridCetvel_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridCetvel.CellContentClick
    End Sub

    ''' <summary>
    ''' Recalculates the row that was being edited as soon as editing ends.
    ''' </summary>
    Private Sub GridCetvel_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles GridCetvel.CellEndEdit
        TabloHesapla(GridCetvel.CurrentCell.RowIndex)
    End Sub

    ''' <summary>
    ''' Recomputes one GridCetvel row: column 5 is the quantity, columns 6 to 8 are the three firm
    ''' prices, column 9 is their average and column 10 is quantity times average. Empty cells are
    ''' first set to "0" so Sayı always gets a value. Each result is rounded to two decimals, and
    ''' then the grand total is refreshed. Example: quantity 10 with prices 100, 110 and 120 gives
    ''' an average of 110 and a total of 1100.
    ''' </summary>
    Public Sub TabloHesapla(xRowindex As Integer)
        Dim TmpMiktar As Double = 0
        Dim TmpFirma1 As Double = 0
        Dim TmpFirma2 As Double = 0
        Dim TmpFirma3 As Double = 0
        Dim OrtBirimMaliyet As Double = 0
        Dim ToplamMaliyet As Double = 0

        With GridCetvel
            If .Rows(xRowindex).Cells(5).Value & "" = "" Then .Rows(xRowindex).Cells(5).Value = "0"
            If .Rows(xRowindex).Cells(6).Value & "" = "" Then .Rows(xRowindex).Cells(6).Value = "0"
            If .Rows(xRowindex).Cells(7).Value & "" = "" Then .Rows(xRowindex).Cells(7).Value = "0"
            If .Rows(xRowindex).Cells(8).Value & "" = "" Then .Rows(xRowindex).Cells(8).Value = "0"
            If .Rows(xRowindex).Cells(9).Value & "" = "" Then .Rows(xRowindex).Cells(9).Value = "0"
            If .Rows(xRowindex).Cells(10).Value & "" = "" Then .Rows(xRowindex).Cells(10).Value = "0"
            TmpMiktar = Sayı(.Rows(xRowindex).Cells(5).Value)
            TmpFirma1 = Sayı(.Rows(xRowindex).Cells(6).Value)
            TmpFirma2 = Sayı(.Rows(xRowindex).Cells(7).Value)
            TmpFirma3 = Sayı(.Rows(xRowindex).Cells(8).Value)
            ' The divisor is always 3, so a price left at 0 still counts: prices 100, 110 and 0
            ' give an average of 70.
            OrtBirimMaliyet = (TmpFirma1 + TmpFirma2 + TmpFirma3) / 3
            ToplamMaliyet = TmpMiktar * OrtBirimMaliyet
            .Rows(xRowindex).Cells(5).Value = Math.Round(TmpMiktar, 2)
            .Rows(xRowindex).Cells(6).Value = Math.Round(TmpFirma1, 2)
            .Rows(xRowindex).Cells(7).Value = Math.Round(TmpFirma2, 2)
            .Rows(xRowindex).Cells(8).Value = Math.Round(TmpFirma3, 2)
            .Rows(xRowindex).Cells(9).Value = Math.Round(OrtBirimMaliyet, 2)
            .Rows(xRowindex).Cells(10).Value = Math.Round(ToplamMaliyet, 2)
        End With
        GenelToplamAl()
    End Sub
    ''' <summary>
    ''' Sums the last column of every GridCetvel row, which is the row total from TabloHesapla while
    ''' column 10 is the last column. It shows the sum with the "N" format, grouped with two
    ''' decimals. YazdirPDF reads this label back as the grand total.
    ''' </summary>
    Public Sub GenelToplamAl()
        Dim ToplamMaliyet As Double = 0
        With GridCetvel
            For n As Integer = 0 To .Rows.Count - 1
                ToplamMaliyet += CDbl(.Rows(n).Cells(.ColumnCount - 1).Value)
            Next
        End With
        LBLgenToplam.Text = Format(ToplamMaliyet, "N")
    End Sub
    ''' <summary>
    ''' After confirmation, empties the sheet, restores the three firm headers to FİRMA1 to FİRMA3
    ''' and zeroes the grand total. It also clears the firm highlights and counter and unchecks
    ''' every material, so headers, highlights and FirmaSay start again in step.
    ''' </summary>
    Private Sub BtnTemizle_Click(sender As Object, e As EventArgs) Handles BtnTemizle.Click
        If MsgBox("Maliyet Cetveli Temizlenecek. Emin misiniz?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "UYARI") = MsgBoxResult.Yes Then
            With GridCetvel
                .Rows.Clear()
                For n As Integer = 6 To 8
                    .Columns(n).HeaderText = "FİRMA" & n - 5
                Next
            End With
            GenelToplamAl()
            With GridFirmalar
                Dim n As Integer
                For n = 0 To .Rows.Count - 1
                    .Rows(n).DefaultCellStyle.BackColor = Color.White
                Next
                FirmaSay = 0
            End With

            With GridMalzemeler
                For n As Integer = 0 To .Rows.Count - 1
                    .Rows(n).Cells(1).Value = False
                Next
            End With
        End If
    End Sub

    Private Sub CboxKomisyonAdi_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboxKomisyonAdi.SelectedIndexChanged
        KomisyonSec(CboxKomisyonAdi.SelectedItem)
    End Sub

    ''' <summary>
    ''' Clears the member boxes and fills them from the cetvelkomisyonlar rows whose komisyonadi
    ''' matches. If several rows match, the last one read wins; if none match, the boxes stay empty.
    ''' </summary>
    Public Sub KomisyonSec(xKomisyonAdi As String)
        KomisyonTemizle()
        With CboxKomisyonAdi
            Dim sorgu As String
            sorgu = "select * from cetvelkomisyonlar where komisyonadi='" & Replace(xKomisyonAdi, "'", "''") & "'"
            rs2 = New ADODB.Recordset
            rs2.Open(sorgu, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If (rs2.EOF And rs2.BOF) Then
            Else
                rs2.MoveFirst()
                Do While rs2.EOF = False
                    txtBaskan.Text = rs2.Fields("Başkan").Value & ""
                    txtÜye1.Text = rs2.Fields("Üye1").Value & ""
                    txtÜye2.Text = rs2.Fields("Üye2").Value & ""
                    txtÜye3.Text = rs2.Fields("Üye3").Value & ""
                    txtÜye4.Text = rs2.Fields("Üye4").Value & ""
                    txtÜye5.Text = rs2.Fields("Üye5").Value & ""
                    rs2.MoveNext()
                Loop
            End If
            rs2.Close()
            rs2 = Nothing
        End With
    End Sub

    ''' <summary>
    ''' Switches the committee box to DropDown so a new name can be typed, empties the member boxes
    ''' and enables Button1, which returns the box to list mode.
    ''' </summary>
    Private Sub BtnYeni_Click(sender As Object, e As EventArgs) Handles BtnYeni.Click
        CboxKomisyonAdi.DropDownStyle = ComboBoxStyle.DropDown
        KomisyonTemizle()
        CboxKomisyonAdi.Select()
        Button1.Enabled = True
    End Sub
    ''' <summary>
    ''' Saves the member boxes under the given committee name. If rows with that name exist, each is
    ''' updated and the jump to label 10 skips the insert. Otherwise the empty result of the same
    ''' query receives a new record. Either way a message reports which path ran, and the recordset
    ''' is closed.
    ''' </summary>
    Public Sub CetvelKomisyonKaydet(xKomAdi As String)
        Dim sorgu As String
        sorgu = "select * from cetvelkomisyonlar where komisyonadi='" & Replace(xKomAdi, "'", "''") & "'"
        rs2 = New ADODB.Recordset
        rs2.Open(sorgu, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If (rs2.EOF And rs2.BOF) Then
        Else
            rs2.MoveFirst()
            Do While rs2.EOF = False
                rs2.Fields("komisyonadi").Value = xKomAdi
                rs2.Fields("Başkan").Value = txtBaskan.Text
                rs2.Fields("Üye1").Value = txtÜye1.Text
                rs2.Fields("Üye2").Value = txtÜye2.Text
                rs2.Fields("Üye3").Value = txtÜye3.Text
                rs2.Fields("Üye4").Value = txtÜye4.Text
                rs2.Fields("Üye5").Value = txtÜye5.Text
                rs2.Update()
                rs2.MoveNext()
            Loop
            MsgBox("Kayıt güncellendi.", MsgBoxStyle.Information, "BİLGİ")
            GoTo 10
        End If
        ' Reached only when the query found no row, so the new record carries the typed name and
        ' the current member boxes.
        rs2.AddNew()
        rs2.Fields("komisyonadi").Value = xKomAdi
        rs2.Fields("Başkan").Value = txtBaskan.Text
        rs2.Fields("Üye1").Value = txtÜye1.Text
        rs2.Fields("Üye2").Value = txtÜye2.Text
        rs2.Fields("Üye3").Value = txtÜye3.Text
        rs2.Fields("Üye4").Value = txtÜye4.Text
        rs2.Fields("Üye5").Value = txtÜye5.Text
        rs2.Update()
        MsgBox("Yeni kayıt eklendi.", MsgBoxStyle.Information, "BİLGİ")
10:
        rs2.Close()
        rs2 = Nothing
    End Sub

    ''' <summary>
    ''' Leaves typing mode: the box returns to DropDownList, the first committee is selected and
    ''' loaded, and Button2 is enabled when any committee exists.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        CboxKomisyonAdi.DropDownStyle = ComboBoxStyle.DropDownList
        Button1.Enabled = False
        With CboxKomisyonAdi
            If .Items.Count > 0 Then
                .SelectedIndex = 0
                KomisyonSec(.SelectedItem)
                Button2.Enabled = True
            End If
        End With
    End Sub

    ''' <summary>
    ''' Saves under the text in the box, which in DropDown mode may be a newly typed name.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim xKomAdi As String = CboxKomisyonAdi.Text
        CetvelKomisyonKaydet(xKomAdi)

        CboxKomisyonAdi.DropDownStyle = ComboBoxStyle.DropDownList
        ' The list is reloaded as Load does, with the saved committee selected again.
        KomisyonYükle()
        CboxKomisyonAdi.SelectedItem = xKomAdi
    End Sub

    ''' <summary>
    ''' Keeps GboxKomisyon horizontally centred in TabControl1 at its current height; with the
    ''' control 1000 px wide and the group box 400 px wide, X becomes 300.
    ''' </summary>
    Private Sub TabControl1_Resize(sender As Object, e As EventArgs) Handles TabControl1.Resize
        Dim DikBas As Integer = TabControl1.Width
        Dim YatBas As Integer = TabControl1.Height

        GboxKomisyon.Location = New Point(DikBas / 2 - (GboxKomisyon.Width / 2), GboxKomisyon.Location.Y)
    End Sub

    Private Sub BtnYazdır_Click(sender As Object, e As EventArgs) Handles BtnYazdır.Click
        YazdirPDF()
    End Sub
    ''' <summary>
    ''' Second PDF pass. It picks an output name maliyet_cetveli{x}.pdf, then, for each page of the
    ''' given file, writes the header through PDF_üst_baslik and draws the imported page on the
    ''' direct content to match its rotation. Depending on DemoBoolean, the finished file is either
    ''' stamped with an image into itkdemorapor.pdf or passed to BelgeAç.
    ''' </summary>
    Public Sub AddHeaderToPDF(KayıtDosyaAdi As String)
        'Sorun: iTextSharp dll dosyasının PDFDoc.Close komutu içeriği.Herbir sayfaya sabit başlık eklemiyor.
        'Sadece ilk sayfaya sevabit txt veya image verebiliyor.
        'Kullanım: DEĞİŞKENLER
        Dim ExlActive As Boolean = False

        Dim Kontrol As Integer = 0
        Dim Sayı As Integer = 0
        Dim RaporadiPDF As String = String.Empty
        Dim PdfReader As PdfReader = Nothing
        Dim xSayfaSayısı As Integer = 0
        Dim cb As PdfContentByte = Nothing
        Dim newPage As PdfImportedPage = Nothing
        Dim rotation As Integer = 0
        Dim i As Integer

        '-----------------------------------------------------------------
        Dim YziciFont As iTextSharp.text.Font = FontFactory.GetFont("Helvetica", 12, iTextSharp.text.Font.BOLD, BaseColor.BLUE)

        Dim x As Integer = 0
        Dim dosyavarmi As Boolean
        Dim dosyaadi As String = "maliyet_cetveli"
        Dim path As String
        ' Same free-name search as in YazdirPDF, but the underscore keeps the two passes from
        ' choosing the same file.
        Do
10:         path = Application.StartupPath + "\" & dosyaadi & x & ".pdf"
            Try
                dosyavarmi = File.Exists(path)
                If dosyavarmi = True Then
                    System.IO.File.Delete(path)
                End If
            Catch ex As Exception
                x = x + 1
                Continue Do
            End Try
            Exit Do
        Loop
        KurumBilgileriYükleme()
        'Sayfaları dip not notları ile yeni kopyaları oluşturur.
        PdfReader = New iTextSharp.text.pdf.PdfReader(KayıtDosyaAdi)
        ' The page count drives both the loop and the total shown in each page number.
        xSayfaSayısı = PdfReader.NumberOfPages ' sınırlama yapmıyor
        'Rapor yaz
        pdfDoc = New Document(PageSize.A4, 20, 20, 20, 20)
        Dim belgeAkışı As New FileStream(path, FileMode.OpenOrCreate)
        pdfyazar = PdfWriter.GetInstance(pdfDoc, belgeAkışı)
        arial = BaseFont.CreateFont("C:\windows\fonts\arial.ttf", BaseFont.IDENTITY_H, True)
        font0 = New Font(arial, 18, 1)
        font1 = New Font(arial, 8, 1)
        font2 = New Font(arial, 7, 1)
        font3 = New Font(arial, 7, 0) '"1" deyince kalın font. içerik kalın olmasın diye "0" yapılıyor
        font4 = New Font(arial, 6, 0) '"1" deyince kalın font. içerik kalın olmasın diye "0" yapılıyor

        With pdfDoc
            .AddCreationDate()
            .AddProducer()
            .Open()
        End With

        cb = pdfyazar.DirectContent
        ' NewPage after each import starts a fresh page for the next header, so source page i and
        ' its header share output page i.
        For i = 1 To xSayfaSayısı ' 1. sayfadan itibaren aktarır
            'iki kısımlı yazımda ilk importpage den önce yazılacak.
            PDF_üst_baslik(xSayfaSayısı)  ' Üst başlığı yaz ama rapor verisinden önce olmalı
            If xSayfaSayısı < i Then Exit For
            newPage = pdfyazar.GetImportedPage(PdfReader, i)
            'Get Actual Rotation Direction of an existing page to match the new page with this direction
            rotation = PdfReader.GetPageRotation(i)
            'If Actual Direction is Landscape then rotate new file as Landscape
            If rotation = 90 Then
                ' A page stored as rotated 90 is drawn with the matrix (0,-1,1,0) shifted up by
                ' its rotated height, which turns it upright. A page at 270 uses the opposite
                ' rotation with fixed offsets of 60 and -30. Any other rotation is copied
                ' unchanged at the origin.
                cb.AddTemplate(newPage, 0, -1.0F, 1.0F, 0, 0, PdfReader.GetPageSizeWithRotation(i).Height)
            ElseIf rotation = 270 Then
                cb.AddTemplate(newPage, 0, 1.0F, -1.0F, 0, PdfReader.GetPageSizeWithRotation(i).Width + 60, -30)
            Else
                cb.AddTemplate(newPage, 0, 0)
            End If
            pdfDoc.NewPage()
        Next
        'Genel Kayıt deposunu kapat
        PdfReader.Close()
        ' Closing the document and stream writes the complete file before the stamping step
        ' reopens it by path.
        pdfDoc.Close()
        belgeAkışı.Close()

        'Filigran Yaz:
        ''FİLİGRAN YAPIYORUZ ---------------------------------------------------------------------
        If DemoBoolean = False Then
            ' When DemoBoolean is False, the finished file goes through a stamping step. Without
            ' itk.jpg in the start-up folder, a message is shown and the output is deleted. With
            ' it, the image is added under every page into itkdemorapor.pdf, the unstamped file is
            ' removed and the stamped one is passed to BelgeAç.
            Dim mainPdfReader As iTextSharp.text.pdf.PdfReader = Nothing
            Dim stamper As iTextSharp.text.pdf.PdfStamper = Nothing
            Dim img As iTextSharp.text.Image = Nothing
            Dim waterMarkV As iTextSharp.text.pdf.PdfContentByte = Nothing
            Dim pageRect As iTextSharp.text.Rectangle = Nothing
            Dim xOff As Single
            Dim yOff As Single
            Dim numOfPages As Integer = 0
            Dim imgPath As String = Application.StartupPath + "\itk.jpg"
            'Sadece raporları aktarmada görülmeyen DEMO ibaresi
            Dim filigranDemoRapor As String = Application.StartupPath + "\itkdemorapor.pdf"
            mainPdfReader = New iTextSharp.text.pdf.PdfReader(path)
            pageRect = mainPdfReader.GetPageSizeWithRotation(1)
            Dim damgaAkışı As New System.IO.FileStream(filigranDemoRapor, FileMode.Create)
            stamper = New iTextSharp.text.pdf.PdfStamper(mainPdfReader, damgaAkışı)
            dosyavarmi = File.Exists(imgPath)
            If dosyavarmi = False Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
                dosyavarmi = File.Exists(path)
                If dosyavarmi = True Then
                    System.IO.File.Delete(path)
                End If
            Else
                img = iTextSharp.text.Image.GetInstance(imgPath)
                ' An image larger than the page in either direction is scaled to fit, keeping its
                ' proportions, and then centred. A 1190x842 image on a 595x842 A4 page becomes
                ' 595x421 at (0, 210.5); a 300x200 image keeps its size and goes to (147.5, 321).
                If (img.Width > pageRect.Width) OrElse (img.Height > pageRect.Height) Then
                    img.ScaleToFit(pageRect.Width, pageRect.Height)
                    xOff = (pageRect.Width - img.ScaledWidth) / 2
                    yOff = (pageRect.Height - img.ScaledHeight) / 2
                Else
                    xOff = (pageRect.Width - img.Width) / 2
                    yOff = (pageRect.Height - img.Height) / 2
                End If
                img.SetAbsolutePosition(xOff, yOff)
                numOfPages = mainPdfReader.NumberOfPages
                For j As Integer = 1 To numOfPages
                    ' Under-content places the image beneath the existing page content, so the
                    ' tables are painted over it.
                    waterMarkV = stamper.GetUnderContent(j)
                    waterMarkV.AddImage(img)
                Next
                stamper.Close()
                damgaAkışı.Close()
                PdfReader.Close()
                If System.IO.File.Exists(path) = True Then System.IO.File.Delete(path)
                BelgeAç(filigranDemoRapor)
            End If
        Else
            BelgeAç(path)
        End If
100:
    End Sub

    ''' <summary>
    ''' Builds the header repeated on each output page. It has a borderless table with KurumAdı and
    ''' a title from the selected material type, then a table holding only GridCetvel's column
    ''' headers, then the page number at the bottom right. The column weights must match those in
    ''' YazdirPDF, because both tables span the same width and the header cells must line up with
    ''' the first-pass data columns.
    ''' </summary>
    Private Sub PDF_üst_baslik(xSayfaSayısı As Integer)
        Dim Font11Tahoma As iTextSharp.text.pdf.BaseFont = iTextSharp.text.pdf.BaseFont.CreateFont("C:\windows\fonts\tahoma.ttf", BaseFont.IDENTITY_H, True)
        Dim FontArial11B As iTextSharp.text.Font = New Font(Font11Tahoma, 11, 1)
        Dim FontArial8B As iTextSharp.text.Font = New Font(Font11Tahoma, 8, 1)
        Dim FontArial8 As iTextSharp.text.Font = New Font(Font11Tahoma, 8, 0)
        Dim FontArial7B As iTextSharp.text.Font = New Font(Font11Tahoma, 7, 1)
        Dim xRenk As BaseColor = New BaseColor(Color.LightYellow)

        Dim xSpc As Integer = 15
        Dim xUzunluk As Integer = 1
        Dim xMetin As String
        'ÜstBaslik Kısmı üstte
        Dim KurumTablo As PdfPTable = New PdfPTable(1)
        KurumTablo.SpacingAfter = 1
        ' The usable width is the page width less the side margins: 595 - 20 - 20 = 555 points on
        ' A4.
        KurumTablo.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
        KurumTablo.SpacingBefore = 1 'tablo üstünden ne kadar uzaklık olsun
        KurumTablo.LockedWidth = True

        xMetin = KurumAdı
        Dim KurumAdı1Cell As PdfPCell = New PdfPCell(New Phrase(xMetin, FontArial11B))
        KurumAdı1Cell.VerticalAlignment = Element.ALIGN_MIDDLE
        KurumAdı1Cell.HorizontalAlignment = Element.ALIGN_CENTER
        KurumAdı1Cell.BorderWidth = 0
        KurumAdı1Cell.MinimumHeight = xSpc
        KurumTablo.AddCell(KurumAdı1Cell)

        xMetin = CBoxCins.Text + " ALIMI YAKLAŞIK MALİYETE İLİŞKİN HESAP CETVELİ"
        KurumAdı1Cell = New PdfPCell(New Phrase(xMetin, FontArial11B))
        KurumAdı1Cell.VerticalAlignment = Element.ALIGN_MIDDLE
        KurumAdı1Cell.HorizontalAlignment = Element.ALIGN_CENTER
        KurumAdı1Cell.BorderWidth = 0
        KurumAdı1Cell.MinimumHeight = xSpc
        KurumTablo.AddCell(KurumAdı1Cell)

        'PDF BAŞLIK YAZ
        pdfDoc.Add(KurumTablo)

        '3.Tablo Kısmı Burada. Font değerleri diğer tablolarla eşitlendi. Bir ara düzeltilebilir.
        Dim xSütunSayısı As Integer = GridCetvel.ColumnCount
        Dim CetvelTablo As PdfPTable = New PdfPTable(xSütunSayısı)
        CetvelTablo.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
        CetvelTablo.LockedWidth = True
        ' Widths are relative weights. With eleven columns they are 2,5,3,10,5,5,5,5,5,5,6, which
        ' total 56, so column 3 gets 10/56 of 555 (about 99 points) and the last column gets 6/56
        ' (about 59).
        Dim xWidths(xSütunSayısı - 1) As Integer
        For n As Integer = 0 To xSütunSayısı - 1
            If n = 0 Then
                xWidths(n) = 2
            ElseIf n = 1 Then
                xWidths(n) = 5
            ElseIf n = 2 Then
                xWidths(n) = 3
            ElseIf n = 3 Then
                xWidths(n) = 10
            ElseIf n = 4 Then
                xWidths(n) = 5
            ElseIf n = xSütunSayısı - 1 Then
                xWidths(n) = 6
            Else
                xWidths(n) = 5
            End If
        Next
        CetvelTablo.SetWidths(xWidths)

        For n As Integer = 0 To GridCetvel.ColumnCount - 1
            ' Header text is cut to its first 90 characters; firm headers carry a line break
            ' between code and name, so they print on two lines in the cell.
            xMetin = Mid(GridCetvel.Columns(n).HeaderText, 1, 90)
            KurumAdı1Cell = New PdfPCell(New Phrase(xMetin, FontArial7B))
            KurumAdı1Cell.VerticalAlignment = Element.ALIGN_MIDDLE
            KurumAdı1Cell.HorizontalAlignment = Element.ALIGN_CENTER
            ' The 20-point margin, 1-point spacings, two 15-point title rows and this 75-point row
            ' add up to about the 127-point top margin YazdirPDF leaves free.
            KurumAdı1Cell.MinimumHeight = 75
            KurumAdı1Cell.BorderWidth = 0.3
            KurumAdı1Cell.BackgroundColor = xRenk
            CetvelTablo.AddCell(KurumAdı1Cell)
        Next

        pdfDoc.Add(CetvelTablo)

        'sayfa numaralarını yazdır
        Dim text As String = "Sayfa " + pdfyazar.PageNumber.ToString & " / " & xSayfaSayısı
        Dim textSize As Single = Font11Tahoma.GetWidthPoint(text, 8)
        Dim bf As BaseFont = BaseFont.CreateFont(BaseFont.HELVETICA, BaseFont.CP1252, BaseFont.NOT_EMBEDDED)
        cb = pdfyazar.DirectContent
        Dim template As PdfTemplate = cb.CreateTemplate(100, 100)
        Dim xtemp As PdfTemplate = cb.CreateTemplate(10, 10)

        ' The text starts 60 points left of the right edge and 10 points above the bottom, inside
        ' the 20-point bottom margin.
        Dim x As Single = pdfDoc.PageSize.GetRight(60)
        Dim y As Single = pdfDoc.PageSize.GetBottom(10)

        cb.BeginText()
        cb.SetFontAndSize(bf, 8)
        cb.SetTextMatrix(x, y)
        cb.ShowText(text)
        cb.EndText()

        ' The width is measured again with the Helvetica font actually used for drawing, so the
        ' small template is placed right after the printed text.
        textSize = bf.GetWidthPoint(text, 8)
        cb.AddTemplate(xtemp, x + textSize, y)

    End Sub
    ''' <summary>
    ''' First PDF pass. It writes the sheet rows, the grand total and the committee signatures to
    ''' maliyet-cetveli{x}.pdf. It then hands that file to AddHeaderToPDF and deletes it once the
    ''' final file has been produced. The wait cursor stays on for the whole run.
    ''' </summary>
    Public Sub YazdirPDF()
        Me.Cursor = Cursors.WaitCursor

        Dim RaporadiPDF As String
        Dim xTabloGenisligi As Integer
        Dim pdfDoc As Document
        Dim pdfyazar As PdfWriter
        Dim arial As BaseFont
        Dim font0, font1, font2, font3, font4, font5, font6, font7 As Font
        '-----------------------------------------------------------------

        Dim dosyaadi As String = "maliyet-cetveli"
        Dim x As Integer = 0
        Dim dosyavarmi As Boolean
        Do
10:         RaporadiPDF = Application.StartupPath + "\" & dosyaadi & x & ".pdf"
            Try
                dosyavarmi = File.Exists(RaporadiPDF)
                ' An existing file is deleted. If that
                ' throws, the next number is tried (maliyet-cetveli0.pdf, maliyet-cetveli1.pdf and
                ' so on).
                If dosyavarmi = True Then
                    System.IO.File.Delete(RaporadiPDF)
                End If
            Catch ex As Exception
                x = x + 1
                Continue Do
            End Try
            Exit Do
        Loop
        'Rapor yaz
        xTabloGenisligi = 6
        ' The 127-point top margin leaves room on every page for the title and column-header
        ' tables that AddHeaderToPDF adds over this pass's pages.
        pdfDoc = New Document(PageSize.A4, 20, 20, 127, 20)
        Dim belgeAkışı As New FileStream(RaporadiPDF.ToString, FileMode.Create)
        pdfyazar = PdfWriter.GetInstance(pdfDoc, belgeAkışı)
        arial = BaseFont.CreateFont("C:\windows\fonts\tahoma.ttf", BaseFont.IDENTITY_H, True)
        'Tahoma 12 b siyah
        font0 = New Font(arial, 12, 1)
        font1 = New Font(arial, 9, 1)
        font2 = New Font(arial, 8, 1)
        font3 = New Font(arial, 7, 1)
        font4 = New Font(arial, 8, 0)
        font5 = New Font(arial, 7, 0)
        font6 = New Font(arial, 7, 2)
        font7 = New Font(arial, 6, 0)

        If pdfDoc.IsOpen = False Then pdfDoc.Open()

        Dim xCell As PdfPCell = New PdfPCell(New Phrase("", font1))
        Dim xText As String = ""
        Dim xSayfaNo As Integer = 1

        'Tablo yaz
        Dim SütunSayısı As Integer = GridCetvel.ColumnCount
        Dim CetvelTablo As PdfPTable = New PdfPTable(SütunSayısı)
        CetvelTablo.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
        CetvelTablo.LockedWidth = True
        Dim xWidths(SütunSayısı - 1) As Integer
        For n As Integer = 0 To SütunSayısı - 1
            If n = 0 Then
                xWidths(n) = 2
            ElseIf n = 1 Then
                xWidths(n) = 5
            ElseIf n = 2 Then
                xWidths(n) = 3
            ElseIf n = 3 Then
                xWidths(n) = 10
            ElseIf n = 4 Then
                xWidths(n) = 5
            ElseIf n = SütunSayısı - 1 Then
                xWidths(n) = 6
            Else
                xWidths(n) = 5
            End If
        Next
        CetvelTablo.SetWidths(xWidths)

        'Son sütun toplamlar için ayrılmıştır.
        Dim CetvelTablo2 As PdfPTable = New PdfPTable(SütunSayısı)
        CetvelTablo2.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
        CetvelTablo2.LockedWidth = True
        CetvelTablo2.SetWidths(xWidths)

        ' Every cell of every row is written. Columns after 4 (quantity, prices, average, total)
        ' are parsed, formatted with two decimals and digit grouping, and right-aligned, while
        ' text columns stay left-aligned. CetvelTablo2 uses the header's width weights, so each
        ' cell sits under its header in the final file.
        With GridCetvel
            For i As Integer = 0 To .Rows.Count - 1
                For j As Integer = 0 To .ColumnCount - 1
                    xText = .Rows(i).Cells(j).Value
                    If j > 4 Then xText = FormatNumber(CDbl(.Rows(i).Cells(j).Value), 2, , , TriState.True)
                    xCell = New PdfPCell(New Phrase(xText, font5))
                    xCell.VerticalAlignment = Element.ALIGN_MIDDLE
                    xCell.HorizontalAlignment = Element.ALIGN_LEFT
                    If j > 4 Then xCell.HorizontalAlignment = Element.ALIGN_RIGHT
                    xCell.MinimumHeight = 15
                    xCell.BorderWidth = 0.3
                    CetvelTablo2.AddCell(xCell)
                Next
            Next
        End With
        pdfDoc.Add(CetvelTablo2)

        'GENEL TOPLAM
        Dim GenelToplamTablo As New PdfPTable(3)
        ' The total block uses three columns weighted 4:3:1: an empty spacer, the label and the
        ' amount, followed by the text ParaCevir returns for the same amount.
        GenelToplamTablo.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
        GenelToplamTablo.LockedWidth = True
        GenelToplamTablo.SpacingBefore = 5
        Dim xGeniş As Single() = New Single(2) {4, 3, 1}
        GenelToplamTablo.SetWidths(xGeniş)
        xText = ""
        xCell = New PdfPCell(New Phrase(xText, font3))
        xCell.VerticalAlignment = Element.ALIGN_MIDDLE
        xCell.HorizontalAlignment = Element.ALIGN_RIGHT
        xCell.MinimumHeight = 15
        xCell.BorderWidth = 0
        GenelToplamTablo.AddCell(xCell)
        xText = "MALİYET GENEL TOPLAMI: "
        xCell = New PdfPCell(New Phrase(xText, font3))
        xCell.VerticalAlignment = Element.ALIGN_MIDDLE
        xCell.HorizontalAlignment = Element.ALIGN_RIGHT
        xCell.MinimumHeight = 15
        xCell.BorderWidth = 0
        GenelToplamTablo.AddCell(xCell)
        ' The grand total is read back from the label GenelToplamAl fills and reformatted with two
        ' decimals, so it matches the on-screen total.
        xText = LBLgenToplam.Text

        xCell = New PdfPCell(New Phrase(FormatNumber(CDbl(xText.ToString), 2, , , TriState.True), font3))
        xCell.VerticalAlignment = Element.ALIGN_MIDDLE
        xCell.HorizontalAlignment = Element.ALIGN_RIGHT
        xCell.MinimumHeight = 15
        xCell.BorderWidth = 0
        GenelToplamTablo.AddCell(xCell)

        'Boş Hücre
        xText = ""
        xCell = New PdfPCell(New Phrase(xText, font3))
        xCell.VerticalAlignment = Element.ALIGN_MIDDLE
        xCell.HorizontalAlignment = Element.ALIGN_RIGHT
        xCell.MinimumHeight = 15
        xCell.BorderWidth = 0
        GenelToplamTablo.AddCell(xCell)

        Dim xToplamText As String = "YALNIZ   " & ParaCevir(CDbl(LBLgenToplam.Text))
        xCell = New PdfPCell(New Phrase(xToplamText, font2))
        xCell.VerticalAlignment = Element.ALIGN_MIDDLE
        xCell.HorizontalAlignment = Element.ALIGN_RIGHT
        xCell.Border = 0
        xCell.Colspan = 3
        GenelToplamTablo.AddCell(xCell)
        '------------------------------- 
        pdfDoc.Add(GenelToplamTablo)

        'KOMİSYON, iMZA, YAZI İŞLERİ 
        'Başkan ayrı. Üyeler bir arada.
        Dim xKomisyonUyeSayısı As Integer = 3
        ' The signature table gets one column per person, three by default. Filled member boxes
        ' raise it to 4 for Üye3, 5 for Üye4 and 6 for Üye5, with the highest filled box deciding.
        ' A filled Üye5 gives 6 even when Üye3 and Üye4 are empty.
        If txtÜye3.Text <> "" Then xKomisyonUyeSayısı = 4
        If txtÜye4.Text <> "" Then xKomisyonUyeSayısı = 5
        If txtÜye5.Text <> "" Then xKomisyonUyeSayısı = 6
        '-------------------------------
        Dim IMZATablo As PdfPTable = New PdfPTable(xKomisyonUyeSayısı)
        IMZATablo.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
        IMZATablo.LockedWidth = True
        IMZATablo.SpacingBefore = 5

        ' The chair's cell shows the chair's name on one line and, below it, the committee name
        ' followed by BAŞKANI.
        xText = txtBaskan.Text & vbCrLf & CboxKomisyonAdi.Text & " BAŞKANI"
        xCell = New PdfPCell(New Phrase(xText, font5))
        xCell.VerticalAlignment = Element.ALIGN_MIDDLE
        xCell.HorizontalAlignment = Element.ALIGN_CENTER
        xCell.MinimumHeight = 15
        xCell.BorderWidth = 0
        IMZATablo.AddCell(xCell)

        xText = txtÜye1.Text & vbCrLf & "ÜYE"
        xCell = New PdfPCell(New Phrase(xText, font5))
        xCell.VerticalAlignment = Element.ALIGN_MIDDLE
        xCell.HorizontalAlignment = Element.ALIGN_CENTER
        xCell.MinimumHeight = 15
        xCell.BorderWidth = 0
        IMZATablo.AddCell(xCell)

        xText = txtÜye2.Text & vbCrLf & "ÜYE"
        xCell = New PdfPCell(New Phrase(xText, font5))
        xCell.VerticalAlignment = Element.ALIGN_MIDDLE
        xCell.HorizontalAlignment = Element.ALIGN_CENTER
        xCell.MinimumHeight = 15
        xCell.BorderWidth = 0
        IMZATablo.AddCell(xCell)
        If xKomisyonUyeSayısı > 2 Then
            xText = txtÜye3.Text & vbCrLf & "ÜYE"
            xCell = New PdfPCell(New Phrase(xText, font5))
            xCell.VerticalAlignment = Element.ALIGN_MIDDLE
            xCell.HorizontalAlignment = Element.ALIGN_CENTER
            xCell.MinimumHeight = 15
            xCell.BorderWidth = 0
            IMZATablo.AddCell(xCell)
        End If
        If xKomisyonUyeSayısı > 3 Then
            xText = txtÜye4.Text & vbCrLf & "ÜYE"
            xCell = New PdfPCell(New Phrase(xText, font5))
            xCell.VerticalAlignment = Element.ALIGN_MIDDLE
            xCell.HorizontalAlignment = Element.ALIGN_CENTER
            xCell.Border = 0
            IMZATablo.AddCell(xCell)
        End If
        If xKomisyonUyeSayısı > 4 Then
            xText = txtÜye5.Text & vbCrLf & "ÜYE"
            xCell = New PdfPCell(New Phrase(xText, font5))
            xCell.VerticalAlignment = Element.ALIGN_MIDDLE
            xCell.HorizontalAlignment = Element.ALIGN_CENTER
            xCell.Border = 0
            IMZATablo.AddCell(xCell)
        End If
        '--------- Hesap Cetveli SAyfasına imzaları ekle
        pdfDoc.Add(IMZATablo)
        ' Both the document and the stream are closed before AddHeaderToPDF opens the file with
        ' PdfReader.
        pdfDoc.Close()
        belgeAkışı.Close()

        AddHeaderToPDF(RaporadiPDF)  'Eklenen PDF: Elle duzenlenen basligı ekleyerek tum sayfalarda birincideki yerine yazar.
        'İşi bitince eski pdf dosyasını sil
        If System.IO.File.Exists(RaporadiPDF) = True Then
            System.IO.File.Delete(RaporadiPDF)
        End If
        Me.Cursor = Cursors.Default
    End Sub
End Class
