' Manages the material list. It loads the malzeme table into GridMalzemeler and lets the user add,
' edit, delete and re-code materials, and it also maintains the malzemecinsi category list. Grid
' reloads go through MalzemeYükle, which re-selects the row whose code is in MalKodu and pushes
' that row's values into the editors via MalzemeSeç, so saving and re-coding set MalKodu before
' they reload. All database work reuses the rs recordset over conn. Printing takes two passes:
' YazdirPdf writes the category tables to a first file, then AddHeaderToPDF copies each page under
' a header and footer into a second file, which is then given to BelgeAç.
Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf


Public Class Frm13MalzeemeGirisi
    ''' <summary>
    ''' Index of the grid row shown in the editors; MalzemeYükle keeps it when MalKodu is not found
    ''' and resets it to 0 when it points past the last row.
    ''' </summary>
    Dim Rowindex As Integer
    ''' <summary>
    ''' MalKodu is the code of the selected or last saved material and decides which row
    ''' MalzemeYükle re-selects; the other four hold the values BtnKaydet_Click copies from the
    ''' editors for MalzemeBilgiKaydet to write.
    ''' </summary>
    Dim MalKodu, MalAdı, MalCinsi, MalBirimi, MalKDV As String
    ''' <summary>
    ''' Old and new codes for the re-code operation; Yazi is scratch text for the PDF header cells.
    ''' </summary>
    Dim EskiMalKodu, YeniMalKodu, Yazi As String
    Private pdfDoc As Document  'PDF dosyasını oluşturmak için kullanıyoruz..
    Private pdfyazar As PdfWriter 'PDF yazar
    Private arial As BaseFont
    ''' <summary>
    ''' Arial-based fonts created again on each AddHeaderToPDF run.
    ''' </summary>
    Private font0, font1, font2, font3, font4 As Font
    ''' <summary>
    ''' Set and used by PDF_üst_baslik to draw the page footer on the writer's direct content.
    ''' </summary>
    Dim cb As PdfContentByte
    Dim txt As Phrase


    ''' <summary>
    ''' Prepares the editors for a new material and proposes the next free code, in the form ML plus
    ''' four digits.
    ''' </summary>
    Private Sub BtnYeni_Click(sender As Object, e As EventArgs) Handles BtnYeni.Click
        TxtTemizle()
        ' The code box is disabled so the proposed code cannot be typed over.
        TxtKod.Enabled = False
        LBLaçiklama.Text = "YENİ MALZEME GİRİŞİ"
        Dim XKodu As String
        ' Starts from the row count plus one: with 7 rows XKodu is "8", the padding below makes it
        ' "0008", and the proposal is ML0008.
        XKodu = GridMalzemeler.Rows.Count + 1
5:      If DemoBoolean = False And XKodu > 10 Then MsgBox("Programı demo olarak kullanıldığı için 10 dan fazla giriş yapılamaz." & vbCrLf & "PROGRAM HAKKINDA BÖLÜMÜNDEN AYRINTILARI İNCELEYİNİZ.", MsgBoxStyle.Critical, "UYARI") : Exit Sub
        ' These three lines pad one to three digit numbers to four digits; a number with four or
        ' more digits is left as it is.
        If Len(XKodu) = 1 Then XKodu = "000" & XKodu
        If Len(XKodu) = 2 Then XKodu = "00" & XKodu
        If Len(XKodu) = 3 Then XKodu = "0" & XKodu
        With GridMalzemeler
            For i As Integer = 0 To .Rows.Count - 1
                ' On a clash the string is added to as a number, so "0008" + 1 gives "9". The jump
                ' back to label 5 repeats the limit check and the padding, then rescans from the
                ' first row until no row holds the code.
                If .Rows(i).Cells(1).Value = "ML" & XKodu Then XKodu = XKodu + 1 : GoTo 5
            Next
        End With
        TxtKod.Select()
        TxtKod.Text = "ML" & XKodu
        CBoxCins.Select()
    End Sub

    ''' <summary>
    ''' Clears code and name and rebuilds both combo lists, which also empties the unit text; the
    ''' KDV box is not touched here.
    ''' </summary>
    Public Sub TxtTemizle()
        TxtKod.Text = ""
        TxtAd.Text = ""
        CBoxYüyle()
    End Sub
    ''' <summary>
    ''' Reloads categories from the database and refills the unit list with a fixed set of seven
    ''' units.
    ''' </summary>
    Public Sub CBoxYüyle()
        MalzemeCinsiYükle()
        With CBoxBirim
            .Items.Clear()
            .Text = ""
            .Items.Add("ADET")
            .Items.Add("KİLOGRAM")
            .Items.Add("KOLİ")
            .Items.Add("LİTRE")
            .Items.Add("PAKET")
            .Items.Add("GÜN")
            .Items.Add("METRE")
        End With
    End Sub
    ''' <summary>
    ''' Fills CBoxCins with the cins value of every malzemecinsi row, in the order the recordset
    ''' returns them. On an empty table the jump to label 5 skips the loop and only closes the
    ''' recordset.
    ''' </summary>
    Sub MalzemeCinsiYükle()
        With CBoxCins
            .Items.Clear()
            Dim sql As String
            sql = "select * from malzemecinsi"
            ' Assigning a new recordset to rs replaces whatever recordset the variable held
            ' before.
            rs = New ADODB.Recordset
            rs.Open(sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If rs.EOF = True And rs.BOF = True Then GoTo 5

            rs.MoveFirst()
            While rs.EOF = False
                ' Appending "" turns a database null into an empty string before it is added to
                ' the list.
                .Items.Add(rs.Fields("cins").Value & "")
                rs.MoveNext()
            End While
5:          rs.Close()
            rs = Nothing
        End With
    End Sub

    Private Sub Frm13MalzeemeGirisi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = AnaFrm.Icon
        Dim iEcranEni As Integer
        Dim iEcranBoyu As Integer
        iEcranEni = Screen.PrimaryScreen.Bounds.Width 'Ekran Eni
        iEcranBoyu = Screen.PrimaryScreen.Bounds.Height 'Ekran Boyu
        ' Sizes the form to four fifths of the primary screen and offsets it by one fifteenth; on
        ' 1920x1080 that gives 1536x864 at (128, 72).
        Me.Size = New System.Drawing.Size(iEcranEni - (iEcranEni / 5), iEcranBoyu - (iEcranBoyu / 5))
        Me.Location = New Point(iEcranEni / 15, iEcranBoyu / 15) 'Başlık çubuğunun sol üst koordinatları veriliyor...

        ' The filter boxes are laid over the header before the grid is filled.
        TxtDüzenle()
        CBoxYüyle()
        MalzemeYükle()
        Me.Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Lays the four filter text boxes over the header cells of grid columns 1 to 4, so each box
    ''' sits on the column it filters.
    ''' </summary>
    Sub TxtDüzenle()
        With GridMalzemeler
            Dim rect As System.Drawing.Rectangle
            rect = New System.Drawing.Rectangle
            Dim size As Size
            size = New Size
            Dim sütün As Integer

            sütün = 1
            ' GetColumnDisplayRectangle is relative to the grid, so adding the grid's own Location
            ' gives coordinates relative to the grid's container. Each box is made 3 pixels
            ' shorter than its header cell.
            rect = .GetColumnDisplayRectangle(sütün, False)
            Dim pos As Point
            pos = rect.Location
            pos.X = pos.X + GridMalzemeler.Location.X
            pos.Y = pos.Y + GridMalzemeler.Location.Y
            size.Height = .Columns(sütün).HeaderCell().Size.Height - 3
            size.Width = .Columns(sütün).HeaderCell().Size.Width
            TxtMalzemeKodu.Location = pos
            TxtMalzemeKodu.Size = size

            sütün = 2
            rect = .GetColumnDisplayRectangle(sütün, False)
            pos = rect.Location
            pos.X = pos.X + GridMalzemeler.Location.X
            pos.Y = pos.Y + GridMalzemeler.Location.Y
            size.Height = .Columns(sütün).HeaderCell().Size.Height - 3
            size.Width = .Columns(sütün).HeaderCell().Size.Width
            TxtMalzemeCinsi.Location = pos
            TxtMalzemeCinsi.Size = size

            sütün = 3
            rect = .GetColumnDisplayRectangle(sütün, False)
            pos = rect.Location
            pos.X = pos.X + GridMalzemeler.Location.X
            pos.Y = pos.Y + GridMalzemeler.Location.Y
            size.Height = .Columns(sütün).HeaderCell().Size.Height - 3
            size.Width = .Columns(sütün).HeaderCell().Size.Width
            TxtMalzemeAdi.Location = pos
            TxtMalzemeAdi.Size = size

            sütün = 4
            rect = .GetColumnDisplayRectangle(sütün, False)
            pos = rect.Location
            pos.X = pos.X + GridMalzemeler.Location.X
            pos.Y = pos.Y + GridMalzemeler.Location.Y
            size.Height = .Columns(sütün).HeaderCell().Size.Height - 3
            size.Width = .Columns(sütün).HeaderCell().Size.Width
            TxtMalzemeBirimi.Location = pos
            TxtMalzemeBirimi.Size = size
        End With
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from every malzeme row, sorts it by code, renumbers column 0 and
    ''' re-selects a row; the delete button is enabled only when at least one row exists.
    ''' </summary>
    Sub MalzemeYükle()
        BtnSil.Enabled = False
        With GridMalzemeler
            .Rows.Clear()
            Dim sql As String
            sql = "select * from malzeme"
            rs = New ADODB.Recordset
            rs.Open(sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If rs.EOF = True And rs.BOF = True Then GoTo 5
            rs.MoveFirst()
            Do While rs.EOF = False
                Dim rowo As Integer
                rowo = .Rows.Count + 1
                ' The new row gets only its number in column 0 and becomes the last row, at index
                ' rowo - 1, which the next lines fill.
                Dim row As String() = New String() {rowo.ToString}
                .Rows.Add(row)

                .Rows(rowo - 1).Cells(1).Value = rs.Fields("kodu").Value & ""
                .Rows(rowo - 1).Cells(2).Value = rs.Fields("cinsi").Value & ""
                .Rows(rowo - 1).Cells(3).Value = rs.Fields("adi").Value & ""
                .Rows(rowo - 1).Cells(4).Value = rs.Fields("birimi").Value & ""
                .Rows(rowo - 1).Cells(5).Value = rs.Fields("kdv").Value & ""
                ' A blank KDV value is shown as "1".
                If rs.Fields("kdv").Value & "" = "" Then .Rows(rowo - 1).Cells(5).Value = "1"
                rowo = rowo + 1
                rs.MoveNext()
            Loop
5:          rs.Close()
            rs = Nothing

            ' Sorting by column 1, the code, reorders the rows, so the sequence numbers written
            ' during loading are rewritten below in the new order.
            .Sort(.Columns(1), System.ComponentModel.ListSortDirection.Ascending)

            Dim i As Integer
            For i = 0 To .Rows.Count - 1
                .Rows.Item(i).Cells(0).Value = i + 1
            Next i

            If .Rows.Count > 0 Then
                BtnSil.Enabled = True
                ' When MalKodu is set, the row with that code is selected. If no row matches,
                ' Rowindex keeps its earlier value, and the bound check resets it to 0 when it is
                ' past the last row. For example, after the last of five rows is deleted, Rowindex
                ' 4 with four rows left becomes 0.
                If MalKodu = "" Then
                    Rowindex = 0
                Else
                    For i = 0 To .Rows.Count - 1
                        If .Rows(i).Cells(1).Value = MalKodu Then Rowindex = i : Exit For
                    Next
                End If
                If Rowindex > .Rows.Count - 1 Then Rowindex = 0
                .CurrentCell = .Rows(Rowindex).Cells(1)
                ' MalKodu is refreshed from the selected row so that a later reload returns to it.
                MalKodu = .Rows(Rowindex).Cells(1).Value.ToString
                MalzemeSeç(.CurrentCell.RowIndex)
            End If
        End With
    End Sub

    
    ''' <summary>
    ''' Requires code, category, name and unit in that order and focuses the first empty one; the
    ''' KDV box is saved as typed. Any runtime error, including one raised inside
    ''' MalzemeBilgiKaydet, jumps to label 5 and is passed to RealHata.
    ''' </summary>
    Private Sub BtnKaydet_Click(sender As Object, e As EventArgs) Handles BtnKaydet.Click
        On Error GoTo 5
        If TxtKod.Text = "" Then MsgBox("Malzeme Kodu girilmelidir.", MsgBoxStyle.Critical, "UYARI") : TxtKod.Select() : Exit Sub
        If CBoxCins.Text = "" Then MsgBox("Malzeme Cinsi seçilmelidir.", MsgBoxStyle.Critical, "UYARI") : CBoxCins.Select() : Exit Sub
        If TxtAd.Text = "" Then MsgBox("Malzeme Adı girilmelidir.", MsgBoxStyle.Critical, "UYARI") : TxtAd.Select() : Exit Sub
        If CBoxBirim.Text = "" Then MsgBox("Malzeme Birimi seçilmelidir.", MsgBoxStyle.Critical, "UYARI") : CBoxBirim.Select() : Exit Sub

        MalKodu = TxtKod.Text
        MalCinsi = CBoxCins.Text
        MalAdı = TxtAd.Text
        MalBirimi = CBoxBirim.Text
        MalKDV = TxtKDVorani.Text

        MalzemeBilgiKaydet(MalKodu)
        Exit Sub
5:      RealHata(Err.Number, Err.Description)
    End Sub
    ''' <summary>
    ''' Inserts or updates one material. The parameter only selects the rows; the values written
    ''' come from the five fields set by BtnKaydet_Click.
    ''' </summary>
    Public Sub MalzemeBilgiKaydet(xMalKodu As String)
        Dim sql As String
        ' Single quotes are doubled for the SQL literal, so a code O'K is searched as 'O''K'.
        sql = "select * from malzeme where kodu='" & Replace(xMalKodu, "'", "''") & "'"
        rs = New ADODB.Recordset
        rs.Open(sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' No match jumps to label 6 to insert a new row. Otherwise every row with that code is
        ' overwritten, and label 7 skips the insert.
        If rs.EOF = True And rs.BOF = True Then GoTo 6
        rs.MoveFirst()
        Do While rs.EOF = False
            rs.Fields("kodu").Value = MalKodu
            rs.Fields("adi").Value = MalAdı
            rs.Fields("cinsi").Value = MalCinsi
            rs.Fields("birimi").Value = MalBirimi
            rs.Fields("kdv").Value = MalKDV
            rs.Update()
            rs.MoveNext()
        Loop
        GoTo 7
6:      rs.AddNew()
        rs.Fields("kodu").Value = MalKodu
        rs.Fields("adi").Value = MalAdı
        rs.Fields("cinsi").Value = MalCinsi
        rs.Fields("birimi").Value = MalBirimi
        rs.Fields("kdv").Value = MalKDV
        rs.Update()
7:      rs.Close()
        rs = Nothing
        ' MalKodu is already set, so the reload re-selects the saved material.
        MalzemeYükle()
        LBLaçiklama.Text = "KAYDEDİLDİ..."
    End Sub

    ''' <summary>
    ''' After a Yes, removes every row with the current code from malzeme and from six other tables
    ''' that refer to it by malkodu, then clears the editors and reloads the grid.
    ''' </summary>
    Private Sub BtnSil_Click(sender As Object, e As EventArgs) Handles BtnSil.Click
        Dim xOgr As String = TxtKod.Text & vbCrLf & _
                             CBoxCins.Text & vbCrLf & _
                             TxtAd.Text

        Select Case MsgBox("Malzeme Silinecek. Emin misiniz?" & vbCrLf & vbCrLf & xOgr, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "UYARI")
            Case MsgBoxResult.Yes
                Dim sql As String
                ' The quoted code is built once and reused in all seven delete statements.
                Dim xKod As String = Replace(TxtKod.Text, "'", "''")
                sql = "delete from malzeme where kodu='" & xKod & "'"
                rs = New ADODB.Recordset
                rs.Open(sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                sql = "delete from ihalemalzeme where malkodu='" & xKod & "'"
                rs = New ADODB.Recordset
                rs.Open(sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                sql = "delete from faturalar where malkodu='" & xKod & "'"
                rs = New ADODB.Recordset
                rs.Open(sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                sql = "delete from dtteklifler where malkodu='" & xKod & "'"
                rs = New ADODB.Recordset
                rs.Open(sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                sql = "delete from dtmaliyet where malkodu='" & xKod & "'"
                rs = New ADODB.Recordset
                rs.Open(sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                sql = "delete from dtmalzemeler where malkodu='" & xKod & "'"
                rs = New ADODB.Recordset
                rs.Open(sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                sql = "delete from sözmalzemeler where malkodu='" & xKod & "'"
                rs = New ADODB.Recordset
                rs.Open(sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                TxtTemizle()
                ' MalKodu still holds the removed code, so MalzemeYükle finds no match and falls
                ' back on the old Rowindex or on row 0.
                MalzemeYükle()
                LBLaçiklama.Text = "MALZEME SİLİNDİ."
        End Select
    End Sub
    
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Close()
    End Sub
    Private Sub GridMalzemeler_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridMalzemeler.CellContentClick

    End Sub

    ''' <summary>
    ''' Any cell click makes the current row the selected material; the CurrentCell check returns
    ''' when the grid has no current cell, as when it is empty.
    ''' </summary>
    Private Sub GridMalzemeler_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridMalzemeler.CellClick
        With GridMalzemeler
            If .CurrentCell Is Nothing Then Exit Sub
            Rowindex = .CurrentCell.RowIndex
            MalKodu = .Rows(Rowindex).Cells(1).Value.ToString
            MalzemeSeç(Rowindex)
        End With
    End Sub

    ''' <summary>
    ''' Copies grid columns 1 to 5 of the given row into the editors after TxtTemizle has refilled
    ''' the combo lists. A null cell or a bad index jumps to label 21, which shows the error number
    ''' and text.
    ''' </summary>
    Sub MalzemeSeç(xRowind As Integer)
        On Error GoTo 21
        TxtTemizle()
        With GridMalzemeler
            TxtKod.Text = .Rows(xRowind).Cells(1).Value.ToString
            CBoxCins.Text = .Rows(xRowind).Cells(2).Value.ToString
            TxtAd.Text = .Rows(xRowind).Cells(3).Value.ToString
            CBoxBirim.Text = .Rows(xRowind).Cells(4).Value.ToString
            TxtKDVorani.Text = .Rows(xRowind).Cells(5).Value.ToString
        End With
        LBLaçiklama.Text = "KAYITLI MALZEME"
        Exit Sub
21:     MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "HATA UYARISI ...")
    End Sub

    ''' <summary>
    ''' Appends a typed category name to the combo and rewrites the table from the combo. An empty
    ''' answer, as from Cancel, adds nothing; a name already in the list is added again.
    ''' </summary>
    Private Sub BtnEkle_Click(sender As Object, e As EventArgs) Handles BtnEkle.Click
        Dim Xcinsi As String = InputBox("Yeni Malzeme Cinsini giriniz.", "MALZEME CİNSİ")
        If Xcinsi <> "" Then CBoxCins.Items.Add(Xcinsi) : MalzemeCinsiKaydet()
    End Sub
    ''' <summary>
    ''' Writes the combo's categories back to malzemecinsi after calling TabloSil and
    ''' TablolarınKontrolü, inserting one row per item in list order and opening a new recordset for
    ''' each.
    ''' </summary>
    Public Sub MalzemeCinsiKaydet()
        With CBoxCins
            TabloSil("malzemecinsi")
            TablolarınKontrolü()
            For i As Integer = 0 To .Items.Count - 1
                Dim xCins As String = .Items(i)

                Dim sql As String
                sql = "select * from malzemecinsi"
                rs = New ADODB.Recordset
                rs.Open(sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                rs.AddNew()
                rs.Fields("cins").Value = xCins
                rs.Update()
                rs.Close()
                rs = Nothing
            Next

        End With
    End Sub
    

    ''' <summary>
    ''' Removes only the selected combo item, then rewrites the category table; materials that
    ''' already use that category keep it in their cinsi column.
    ''' </summary>
    Private Sub BtnCinsSil_Click(sender As Object, e As EventArgs) Handles BtnCinsSil.Click
        If CBoxCins.SelectedIndex >= 0 Then
            Select Case MsgBox(CBoxCins.Text & " cinsi listeden çıkarttılacak. Emin misiniz?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "SİLME ONAYI")
                Case MsgBoxResult.Yes
                    CBoxCins.Items.RemoveAt(CBoxCins.SelectedIndex)
                    MalzemeCinsiKaydet()
            End Select
        End If
    End Sub

    ''' <summary>
    ''' An empty answer leaves everything unchanged; otherwise the category currently in the combo
    ''' text is renamed.
    ''' </summary>
    Private Sub BtnDegistir_Click(sender As Object, e As EventArgs) Handles BtnDegistir.Click
        Dim xIsim As String
        xIsim = InputBox("Malzeme Cinsinin Yeni Adını giriniz." & vbCrLf & vbCrLf & _
                      "Eski Malzeme Cinsi:" & CBoxCins.Text, "MALZEME CİNSİ")
        If xIsim <> "" Then MalzemeCinsiDegistir(CBoxCins.Text, xIsim)
    End Sub
    ''' <summary>
    ''' Renames a category in two places, the malzemecinsi list and the cinsi column of every
    ''' material, then reloads the combos and the grid. For A renamed to B, each malzemecinsi row
    ''' whose cins is A and each malzeme row whose cinsi is A become B.
    ''' </summary>
    Public Sub MalzemeCinsiDegistir(xEski As String, xYeni As String)
        Dim sql As String
        With CBoxCins
            sql = "select * from malzemecinsi where cins='" & Replace(xEski, "'", "''") & "'"
            rs = New ADODB.Recordset
            rs.Open(sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' An old name with no category row jumps to label 5, and the material rows are still
            ' updated below.
            If rs.EOF = True And rs.BOF = True Then GoTo 5
            rs.MoveFirst()
            Do While rs.EOF = False
                rs.Fields("cins").Value = xYeni
                rs.Update()
                rs.MoveNext()
            Loop
5:          rs.Close()
            rs = Nothing
        End With
  
        sql = "select * from malzeme where cinsi='" & Replace(xEski, "'", "''") & "'"
        rs = New ADODB.Recordset
        rs.Open(sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If rs.EOF = True And rs.BOF = True Then GoTo 6
        rs.MoveFirst()
        Do While rs.EOF = False
            rs.Fields("cinsi").Value = xYeni
            rs.Update()
            rs.MoveNext()
        Loop
6:      rs.Close()
        rs = Nothing

        MalzemeCinsiYükle()
        MalzemeYükle()
    End Sub
    ''' <summary>
    ''' Each filter box filters on its own column. A change in one box recomputes visibility for
    ''' every row from that column alone, so text left in the other boxes stops applying.
    ''' </summary>
    Private Sub TxtMalzemeKodu_TextChanged(sender As Object, e As EventArgs) Handles TxtMalzemeKodu.TextChanged
        MalzemeAra(GridMalzemeler, 1, TxtMalzemeKodu.Text)
    End Sub

    Private Sub TxtMalzemeCinsi_TextChanged(sender As Object, e As EventArgs) Handles TxtMalzemeCinsi.TextChanged
        MalzemeAra(GridMalzemeler, 2, TxtMalzemeCinsi.Text)
    End Sub

    Private Sub TxtMalzemeAdi_TextChanged(sender As Object, e As EventArgs) Handles TxtMalzemeAdi.TextChanged
        MalzemeAra(GridMalzemeler, 3, TxtMalzemeAdi.Text)
    End Sub

    Private Sub TxtMalzemeBirimi_TextChanged(sender As Object, e As EventArgs) Handles TxtMalzemeBirimi.TextChanged
        MalzemeAra(GridMalzemeler, 4, TxtMalzemeBirimi.Text)
    End Sub
    ''' <summary>
    ''' Shows a row only when its cell text in column xStn starts with the search text, ignoring
    ''' case; an empty search text matches at index 0 and shows every row. A null cell raises an
    ''' exception inside the loop, the catch ends the pass, and rows after it keep their previous
    ''' visibility.
    ''' </summary>
    Sub MalzemeAra(xGrid As DataGridView, xStn As Integer, xAranan As String)
        Try
            For Each row As DataGridViewRow In xGrid.Rows
                Dim cellValue As String = row.Cells(xStn).Value
                If cellValue.IndexOf(xAranan, StringComparison.InvariantCultureIgnoreCase) = 0 Then
                    row.Visible = True
                Else
                    row.Visible = False
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Keeps the filter boxes aligned with the header when a column is resized.
    ''' </summary>
    Private Sub GridMalzemeler_ColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs) Handles GridMalzemeler.ColumnWidthChanged
        TxtDüzenle()
    End Sub

    ''' <summary>
    ''' Copies the categories checked in the Frm15PDFmalzeme dialog into ListBoxCins, which
    ''' YazdirPdf reads to choose what to print; any result other than OK prints nothing.
    ''' </summary>
    Private Sub BtnYazdir_Click(sender As Object, e As EventArgs) Handles BtnYazdir.Click
        Dim xFrm As New Frm15PDFmalzeme
        Dim Xresult As Windows.Forms.DialogResult
        Xresult = xFrm.ShowDialog

        If Xresult = Windows.Forms.DialogResult.OK Then
            With ListBoxCins
                .Items.Clear()
                For i As Integer = 0 To xFrm.CboxMalzemeCins.Items.Count - 1
                    If xFrm.CboxMalzemeCins.GetItemChecked(i) = True Then
                        .Items.Add(xFrm.CboxMalzemeCins.Items(i))
                    End If
                Next
            End With
            YazdirPdf()
        End If

    End Sub
    ''' <summary>
    ''' Second printing pass. It copies each page of the file named by KayıtDosyaAdi into a new A4
    ''' document, first drawing the title, the column header table and the page footer through
    ''' PDF_üst_baslik. The fields pdfDoc and pdfyazar are set here and must stay open while
    ''' PDF_üst_baslik runs.
    ''' </summary>
    Sub AddHeaderToPDF(KayıtDosyaAdi As String)
        Dim KayıtDosyaAdi1 As String = ""
        Dim kontrol As Boolean = False
        Dim i As Integer
        Dim ColIdx As String = String.Empty
        Dim reader As iTextSharp.text.pdf.PdfReader = Nothing
        Dim cb As iTextSharp.text.pdf.PdfContentByte = Nothing  'PDF oluşturmak için nesneler kullanacağız..
        Dim sayfa As iTextSharp.text.pdf.PdfImportedPage = Nothing 'Yeni sayfa
        Dim rotation As Integer = 0
        Dim sayfasayısı As Integer = 0

        Dim KullanılacakFont As Font = FontFactory.GetFont("Helvetica", 12, iTextSharp.text.Font.BOLD, BaseColor.BLUE)
        Dim sayac As Integer = 0
        Dim dosyaAdı As String = "malzeme_listesi"

        ' Looks for a usable file name the same way YazdirPdf does, here with the prefix
        ' malzeme_listesi.
        Do
10:         KayıtDosyaAdi1 = Application.StartupPath & "\" & dosyaAdı & sayac & ".pdf"
            Try
                kontrol = IO.File.Exists(KayıtDosyaAdi1)
                If kontrol = True Then
                    IO.File.Delete(KayıtDosyaAdi1)
                End If
            Catch ex As Exception
                sayac = sayac + 1
                Continue Do
            End Try
            Exit Do

        Loop

        KurumBilgileriYükleme()

        ' The page count of the first-pass file is passed to every header, so the footer reads,
        ' for example, Sayfa 2 / 3.
        reader = New iTextSharp.text.pdf.PdfReader(KayıtDosyaAdi)
        sayfasayısı = reader.NumberOfPages

        pdfDoc = New Document(iTextSharp.text.PageSize.A4, 20, 20, 20, 20)           ' pdf sayfa ayarları yapılıyor..
        Dim belgeAkışı As New FileStream(KayıtDosyaAdi1, IO.FileMode.OpenOrCreate)
        pdfyazar = PdfWriter.GetInstance(pdfDoc, belgeAkışı)  ' pdf oluşturuluyor..
        arial = iTextSharp.text.pdf.BaseFont.CreateFont("C:\windows\fonts\arial.ttf", iTextSharp.text.pdf.BaseFont.IDENTITY_H, True) ' Font ayarları yapılıyor..
        font0 = New Font(arial, 18, iTextSharp.text.Font.BOLD) 'Font büyüklüğü ve Arial font stili belirleniyor.
        font1 = New Font(arial, 8, iTextSharp.text.Font.BOLD) 'Font büyüklüğü ve Arial font stili belirleniyor.
        font2 = New Font(arial, 7, iTextSharp.text.Font.BOLD) 'Font büyüklüğü ve Arial font stili belirleniyor.
        font3 = New Font(arial, 7, iTextSharp.text.Font.NORMAL) 'Font büyüklüğü ve Arial font stili belirleniyor.
        font4 = New Font(arial, 6, iTextSharp.text.Font.NORMAL) 'Font büyüklüğü ve Arial font stili belirleniyor.

        With pdfDoc
            .AddCreationDate() 'Doküman oluşturma tarihini ekler..
            .AddProducer()     'Üreten kısmı atanıyor..
            .Open()            'PDF dosyasını oluşturduk..
        End With                 'PDF oluşturma işlemi bitti..

        ' This local cb hides the field of the same name; PDF_üst_baslik writes to the field, and
        ' both point to the writer's direct content.
        cb = pdfyazar.DirectContent
        For i = 1 To sayfasayısı
            ' The header tables go into the normal flow at the 20-point top margin. The first-pass
            ' pages were laid out with a 92-point top margin, which leaves that band free for
            ' them.
            PDF_üst_baslik(sayfasayısı)

            If sayfasayısı >= i Then
                ' Boş sayfaya orijinal pdf sayfasını üzerine aktarıyor.
                Dim Issayısı As Integer = i
                sayfa = pdfyazar.GetImportedPage(reader, Issayısı)
                rotation = reader.GetPageRotation(Issayısı)
                ' Pages rotated by 90 or 270 degrees are drawn with a rotation matrix and an
                ' offset that turn them back upright; any other page is placed unchanged at the
                ' origin.
                If rotation = 90 Then
                    cb.AddTemplate(sayfa, 0, -1.0F, 1.0F, 0, 0, reader.GetPageSizeWithRotation(Issayısı).Height)
                ElseIf rotation = 270 Then
                    cb.AddTemplate(sayfa, 0, 1.0F, -1.0F, 0, reader.GetPageSizeWithRotation(Issayısı).Width + 60, -30)
                Else
                    cb.AddTemplate(sayfa, 0, 0)
                End If
            End If

            ' Yeni Sayfa ekliyoruz...
            pdfDoc.NewPage()

        Next i
        ' The reader and the document are closed before the stream, so the file is complete before
        ' it is read again below.
        reader.Close()
        pdfDoc.Close()
        belgeAkışı.Close()

        'DEMO ise resmi damgala
        If DemoBoolean = False Then

            ' Builds itkdemorapor.pdf by stamping itk.jpg under the content of every page of the
            ' second-pass file.
            Dim readerx As iTextSharp.text.pdf.PdfReader = Nothing
            Dim stamper As iTextSharp.text.pdf.PdfStamper = Nothing
            Dim image As iTextSharp.text.Image = Nothing
            Dim cb1 As iTextSharp.text.pdf.PdfContentByte = Nothing
            Dim rect As iTextSharp.text.Rectangle = Nothing
            Dim x, y As Single
            Dim sayfa_adet As Integer = 0
            Dim resimadı As String = Application.StartupPath & "\itk.jpg"
            Dim yeni_pdf_dosyaadi As String = Application.StartupPath & "\itkdemorapor.pdf"

            readerx = New iTextSharp.text.pdf.PdfReader(KayıtDosyaAdi1)
            rect = readerx.GetPageSizeWithRotation(1)

            Dim damgaAkışı As New FileStream(yeni_pdf_dosyaadi, IO.FileMode.Create)
            stamper = New iTextSharp.text.pdf.PdfStamper(readerx, damgaAkışı)
            ' When itk.jpg is missing, a message is shown, the second-pass file is deleted and
            ' nothing is opened.
            kontrol = IO.File.Exists(resimadı)
            If kontrol = False Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
                kontrol = IO.File.Exists(KayıtDosyaAdi1)
                If kontrol = True Then IO.File.Delete(KayıtDosyaAdi1)
                Exit Sub
            End If

            image = iTextSharp.text.Image.GetInstance(resimadı)    'Dosya adını veriyoruz..
            ' An image larger than the page is first scaled to fit, and either way it is centred.
            ' For a 300x200 image on a 595x842 page, x is 147.5 and y is 321.
            If image.Width > rect.Width OrElse
               image.Height > rect.Height Then
                image.ScaleToFit(rect.Width, rect.Height)
                x = (rect.Width - image.ScaledWidth) / 2
                y = (rect.Height - image.ScaledHeight) / 2
            Else
                x = (rect.Width - image.Width) / 2
                y = (rect.Height - image.Height) / 2
            End If
            image.SetAbsolutePosition(x, y)
            sayfa_adet = readerx.NumberOfPages

            For sayac1 = 1 To sayfa_adet
                ' GetUnderContent puts the image beneath the existing text, so the list stays
                ' readable over it.
                cb1 = stamper.GetUnderContent(sayac1)
                cb1.AddImage(image)
            Next

            stamper.Close()
            damgaAkışı.Close()
            readerx.Close()
            ' Only the stamped copy remains: the second-pass file is deleted before the stamped
            ' one is opened.
            If IO.File.Exists(KayıtDosyaAdi1) = True Then IO.File.Delete(KayıtDosyaAdi1)
            BelgeAç(yeni_pdf_dosyaadi)
        Else

            ' In this branch the second-pass file is opened directly and kept.
            BelgeAç(KayıtDosyaAdi1)
        End If

100:    Exit Sub
    End Sub
    ''' <summary>
    ''' Adds one page's header: a one-column table with KurumAdı and the title, then a table of the
    ''' grid's column headers, then the "Sayfa n / total" footer. It uses the pdfDoc and pdfyazar
    ''' fields, so it works only between pdfDoc.Open and Close in AddHeaderToPDF.
    ''' </summary>
    Private Sub PDF_üst_baslik(xSayfaSayısı As Integer)
        Dim arial As BaseFont
        Dim fontd As Font
        arial = iTextSharp.text.pdf.BaseFont.CreateFont("C:\windows\fonts\tahoma.ttf", iTextSharp.text.pdf.BaseFont.IDENTITY_H, True) ' Font ayarları yapılıyor..
        fontd = New Font(arial, 14, iTextSharp.text.Font.BOLD)
        Dim font1 As Font = New Font(arial, 9, iTextSharp.text.Font.BOLD)
        Dim font2 As Font = New Font(arial, 7, iTextSharp.text.Font.BOLD)
        Dim bg_rengi As BaseColor = New BaseColor(Color.LightBlue)   'Hex kod kullanılsa olur...
        Dim cellHeight As Integer = 25


        Dim tableBaşlık As New PdfPTable(1) 'Sütun Sayısı
        tableBaşlık.SpacingAfter = 1.0F
        ' Tables span the page width inside the margins: 595 minus 20 and 20 gives 555 points on
        ' A4.
        tableBaşlık.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
        tableBaşlık.SpacingBefore = 1.0F
        tableBaşlık.LockedWidth = True

        Yazi = KurumAdı
        Dim c1 As New PdfPCell(New Phrase(Yazi, font1))
        c1.VerticalAlignment = Element.ALIGN_MIDDLE
        c1.HorizontalAlignment = Element.ALIGN_CENTER
        c1.BorderWidth = 0
        c1.MinimumHeight = 22
        tableBaşlık.AddCell(c1)

        c1 = New PdfPCell(New Phrase("M A L Z E M E   L İ S T E S İ", fontd))
        c1.VerticalAlignment = Element.ALIGN_MIDDLE
        c1.HorizontalAlignment = Element.ALIGN_CENTER
        c1.BorderWidth = 0
        c1.MinimumHeight = 22
        tableBaşlık.AddCell(c1)
        pdfDoc.Add(tableBaşlık)

        Dim iKolonAdedi As Integer
        iKolonAdedi = GridMalzemeler.ColumnCount

        ' SetWidths takes relative widths and needs one per column, so the grid must have six
        ' columns. Of the 21 parts, column 3 gets 6, about 159 of the 555 points.
        Dim columnWidths As Single() = New Single() {1, 2, 4, 6, 2, 1}
        Dim table As PdfPTable = New PdfPTable(iKolonAdedi) 'Sütun Sayısı
        table.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
        table.LockedWidth = True
        table.SetWidths(columnWidths)

        For i = 0 To GridMalzemeler.ColumnCount - 1
            Yazi = GridMalzemeler.Columns(i).HeaderText

            c1 = New PdfPCell(New Phrase(Yazi, font2))
            c1.VerticalAlignment = Element.ALIGN_MIDDLE
            c1.HorizontalAlignment = Element.ALIGN_CENTER
            c1.MinimumHeight = 25
            c1.BorderWidth = 0.3
            c1.BackgroundColor = bg_rengi
            table.AddCell(c1)
        Next
        pdfDoc.Add(table)

        ' pdfyazar.PageNumber is the page being written, shown against the total page count of the
        ' first-pass file.
        Dim xYazı1 As String = "Sayfa " & pdfyazar.PageNumber & " / " & xSayfaSayısı
        Dim metuWidth As Single = arial.GetWidthPoint(xYazı1, 8)

        Dim bf_Metu As BaseFont = BaseFont.CreateFont("Helvetica", BaseFont.CP1252, BaseFont.NOT_EMBEDDED)
        cb = pdfyazar.DirectContent

        Dim template As PdfTemplate = cb.CreateTemplate(100, 100)
        Dim template1 As PdfTemplate = cb.CreateTemplate(10, 10)
        ' The footer starts 60 points from the right edge and 10 above the bottom, which is x 535
        ' and y 10 on A4.
        Dim x = pdfDoc.PageSize.GetRight(60)
        Dim y = pdfDoc.PageSize.GetBottom(10)

        cb.BeginText()
        cb.SetFontAndSize(bf_Metu, 8)
        cb.SetTextMatrix(x, y)
        cb.ShowText(xYazı1)
        cb.EndText()
        metuWidth = bf_Metu.GetWidthPoint(xYazı1, 8)

        cb.AddTemplate(template1, x + metuWidth, y)
    End Sub
    ''' <summary>
    ''' First printing pass. It writes one table per category in ListBoxCins, holding the matching
    ''' grid rows, with each category on its own page, then hands the file to AddHeaderToPDF and
    ''' deletes it.
    ''' </summary>
    Public Sub YazdirPdf()
        Me.Cursor = Cursors.WaitCursor
        Dim kontrol As Boolean = False
        Dim sayac As Integer = 0
        Dim dosyaAdı As String = "malzemelistesi"
        Dim dosya_adı As String
        ' Looks for a usable file name. An existing file is deleted. Any exception
        ' moves on to the next number. For example, if malzemelistesi0.pdf is locked,
        ' malzemelistesi1.pdf is used.
        Do
10:         dosya_adı = Application.StartupPath & "\" & dosyaAdı & sayac & ".pdf"
            Try
                kontrol = IO.File.Exists(dosya_adı)
                If kontrol = True Then
                    IO.File.Delete(dosya_adı)
                End If
            Catch ex As Exception
                sayac = sayac + 1
                Continue Do
            End Try
            Exit Do
        Loop
        Dim ColWidth As Integer = 6
        ' The 92-point top margin leaves the band that AddHeaderToPDF fills with its header
        ' tables.
        Dim pdfDoc As Document = New Document(iTextSharp.text.PageSize.A4, 20, 20, 92, 20)
        Dim belgeAkışı As New FileStream(dosya_adı.ToString, FileMode.Create)
        Dim pdfwrite As PdfWriter = PdfWriter.GetInstance(pdfDoc, belgeAkışı)
        Dim arial As BaseFont = BaseFont.CreateFont("C:\windows\fonts\tahoma.ttf", "Identity-H", True)
        Dim fontd As Font = New Font(arial, 12, iTextSharp.text.Font.BOLD)
        Dim font1 As Font = New Font(arial, 9, iTextSharp.text.Font.BOLD)
        Dim font2 As Font = New Font(arial, 8, iTextSharp.text.Font.BOLD)
        Dim font3 As Font = New Font(arial, 7, iTextSharp.text.Font.BOLD)
        Dim font4 As Font = New Font(arial, 8, iTextSharp.text.Font.NORMAL)
        Dim font5 As Font = New Font(arial, 7, iTextSharp.text.Font.NORMAL)
        Dim font6 As Font = New Font(arial, 7, 2)
        Dim font10 As Font = New Font(arial, 6, iTextSharp.text.Font.NORMAL)

        If pdfDoc.IsOpen = False Then pdfDoc.Open()             'Doküman dosyasını açtık..
        ' The first page counts as written even when no category adds a table to it, so that a
        ' list with no materials still closes as one page.
        pdfwrite.PageEmpty = False

        Dim bg_rengi As BaseColor = New BaseColor(Color.LightGreen)   'Hex kod kullanılsa olur...
        Dim Detay As Integer

        KurumBilgileriYükleme()
        Dim Yazi As String
        Yazi = ""

        With ListBoxCins
            For i = 0 To .Items.Count - 1
                Dim xCins As String
                xCins = .Items(i)
                ' Detay numbers rows from 1 within each category, replacing the grid's overall
                ' numbers from column 0.
                Detay = 1
                Dim c1 As PdfPCell = New PdfPCell(New Phrase(Yazi, font1))

                Dim iKolonAdedi As Integer
                iKolonAdedi = GridMalzemeler.ColumnCount

                Dim columnWidths As Single() = New Single() {1, 2, 4, 6, 2, 1}
                Dim table As PdfPTable = New PdfPTable(iKolonAdedi) 'Sütun Sayısı
                table.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
                table.LockedWidth = True
                table.SetWidths(columnWidths)

                Dim xKole As Integer
                ' Every grid row is checked, including rows hidden by a filter. A row is printed
                ' when its column 2 text equals the category exactly.
                For x = 0 To GridMalzemeler.Rows.Count - 1
                    If GridMalzemeler.Rows(x).Cells(2).Value = xCins Then
                        For xKole = 0 To GridMalzemeler.ColumnCount - 1
                            If xKole = 0 Then
                                Yazi = Detay
                                Detay = Detay + 1
                            Else
                                Yazi = GridMalzemeler.Rows(x).Cells(xKole).Value
                            End If
                            c1 = New PdfPCell(New Phrase(Yazi, font5))
                            c1.VerticalAlignment = Element.ALIGN_MIDDLE
                            c1.HorizontalAlignment = Element.ALIGN_CENTER
                            ' Column 3 is left-aligned and the other columns are centred.
                            If xKole = 3 Then c1.HorizontalAlignment = Element.ALIGN_LEFT
                            c1.MinimumHeight = 15

                            c1.BorderWidth = 0.3
                            table.AddCell(c1)
                        Next
                    End If

                Next
                pdfDoc.Add(table)

                pdfDoc.NewPage()

            Next
        End With

        pdfDoc.Close()
        belgeAkışı.Close()
        ' The file must be closed before AddHeaderToPDF reads it; afterwards it is no longer
        ' needed and is removed.
        AddHeaderToPDF(dosya_adı)

        kontrol = IO.File.Exists(dosya_adı)
        If kontrol = True Then IO.File.Delete(dosya_adı)

        Me.Cursor = Cursors.Default

        Exit Sub
    End Sub


    ''' <summary>
    ''' Asks for a new code, prefilled with the current one. A cancelled or empty answer only shows
    ''' a message. Otherwise the code is changed in every table, and MalKodu is set to it so the
    ''' reload re-selects the same material.
    ''' </summary>
    Private Sub BtnMalKoduDegistir_Click(sender As Object, e As EventArgs) Handles BtnMalKoduDegistir.Click
        EskiMalKodu = TxtKod.Text
        YeniMalKodu = InputBox("Malzemenin Yeni Kodunu giriniz." & vbCrLf & vbCrLf & _
                      "(Eski Malzeme Kodu: " & EskiMalKodu & ")", "MALZEME KODUNU DEĞİŞTİR", EskiMalKodu)
        If StrPtr(YeniMalKodu) = intInputBoxCancel Then
            MsgBox("İşlem iptal edildi...", MsgBoxStyle.Critical, "UYARI")
        Else
            If YeniMalKodu = "" Then
                MsgBox("İşlem iptal edildi..(Malzeme kodunu girin.)", MsgBoxStyle.Critical, "UYARI")
            Else
                MalZemeKoduDegistir(EskiMalKodu, YeniMalKodu)
                MalKodu = YeniMalKodu
                MalzemeYükle()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Replaces the code in malzeme and in the same six tables that BtnSil_Click deletes from, with
    ''' single quotes doubled in both codes.
    ''' </summary>
    Public Sub MalZemeKoduDegistir(xEskiKod As String, xYeniKod As String)
        Dim sql As String
        Dim xEski As String = Replace(xEskiKod, "'", "''")
        Dim xYeni As String = Replace(xYeniKod, "'", "''")
        sql = "update malzeme set kodu='" & xYeni & "' where kodu='" & xEski & "'"
        rs = New ADODB.Recordset
        rs.Open(sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        sql = "update ihalemalzeme set malkodu='" & xYeni & "' where malkodu='" & xEski & "'"
        rs = New ADODB.Recordset
        rs.Open(sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        sql = "update faturalar set malkodu='" & xYeni & "' where malkodu='" & xEski & "'"
        rs = New ADODB.Recordset
        rs.Open(sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        sql = "update dtteklifler set malkodu='" & xYeni & "' where malkodu='" & xEski & "'"
        rs = New ADODB.Recordset
        rs.Open(sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        sql = "update dtmaliyet set malkodu='" & xYeni & "' where malkodu='" & xEski & "'"
        rs = New ADODB.Recordset
        rs.Open(sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        sql = "update dtmalzemeler set malkodu='" & xYeni & "' where malkodu='" & xEski & "'"
        rs = New ADODB.Recordset
        rs.Open(sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        sql = "update sözmalzemeler set malkodu='" & xYeni & "' where malkodu='" & xEski & "'"
        rs = New ADODB.Recordset
        rs.Open(sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
    End Sub

End Class
