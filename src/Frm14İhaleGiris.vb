' Manages tender records: it lists them in a grid, edits and saves the selected one, links
' material types to it, and prints a filtered tender list as PDF. Loading goes ihaleYükle → ihlSeç
' → TxtTemizle: each grid load recomputes remaining days and writes the status back to the ihale
' table, then reselects the tender remembered in ihlkayitno. Database reads share the recordset
' variables rs, rs0 and rs2, so a helper called while one is open uses a different one. Printing
' runs in two passes: YazdirPdf writes the table body, then AddHeaderToPDF copies each page under
' a title block and can add a background image.
Imports ADODB
Imports System.IO
Imports System.Runtime.InteropServices
Imports iTextSharp.text
Imports iTextSharp.text.pdf


Public Class Frm14İhaleGiris
    ''' <summary>
    ''' Row of Gridihaleler last selected; ihaleYükle keeps it when the remembered tender number is
    ''' not found, and resets it to 0 if it is past the last row.
    ''' </summary>
    Dim Rowindex As Integer
    ''' <summary>
    ''' Values copied from the edit controls by BtnKaydet_Click and written by ihaleBilgiKaydet;
    ''' ihlkayitno also tells ihaleYükle which tender to reselect after a reload.
    ''' </summary>
    Dim ihlkayitno, ihlbastarih, ihlbittarih, ihlsüre, ihltürü, ihlAdi, ihlMalCinsi, ihldurum, ihlFirma, ihlTarih As String
    Dim Yazi As String
    ''' <summary>
    ''' PDF objects shared by AddHeaderToPDF and PDF_üst_baslik; YazdirPdf declares locals with the
    ''' same names and does not touch these.
    ''' </summary>
    Dim pdfDoc As Document
    Dim pdfyazar As PdfWriter
    Dim arial As BaseFont
    Dim font0, font1, font2, font3, font4 As iTextSharp.text.Font
    Dim cb As PdfContentByte
    Dim txt As Phrase

    ''' <summary>
    ''' The two status items are added before ihaleYükle runs because ihaleYükle → ihlSeç →
    ''' TxtTemizle sets CBoxihlDurumu.SelectedIndex to 0, which needs at least one item.
    ''' </summary>
    Private Sub Frm14İhaleGiris_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = AnaFrm.Icon
        Dim en As Integer = Screen.PrimaryScreen.Bounds.Width
        Dim boy As Integer = Screen.PrimaryScreen.Bounds.Height
        ' Sizes the form to 11/12 of the screen and offsets it by 1/24 on each side to center it;
        ' on a 1920x1080 screen that is 1760x990 at (80, 45).
        Me.Size = New System.Drawing.Size(en - (en / 12), boy - (boy / 12))
        Me.Location = New System.Drawing.Point(en / 24, boy / 24)

        CBoxihlDurumu.Items.Add("DEVAM EDİYOR")
        CBoxihlDurumu.Items.Add("SONA ERDİ")
        FirmaYükle()
        MalzemeCinsiYükle()
        ihaleYükle()

        Me.Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Refills the firm combo from the firma table; each item is "kodu-adi", and that combined text
    ''' is what ihaleBilgiKaydet stores in ihale.firma.
    ''' </summary>
    Sub FirmaYükle()
        With CBoxFirma
            .Items.Clear()
            Dim hh As String = "select * from firma"
            rs = New Recordset
            rs.Open(hh, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If rs.EOF And rs.BOF Then
            Else
                rs.MoveFirst()
                Do While Not rs.EOF
                    ' Appending "" turns a null field into an empty string, so a missing name
                    ' still yields an item such as "12-".
                    .Items.Add(rs.Fields("kodu").Value & "-" & rs.Fields("adi").Value & "")
                    rs.MoveNext()
                Loop
            End If
            rs.Close()
            rs = Nothing
        End With
    End Sub
    ''' <summary>
    ''' Rebuilds Gridihaleler from every ihale row, computing total amount and remaining days for
    ''' each. It also saves a status derived from the dates and colors the row. Then it sorts,
    ''' renumbers and reselects a tender. BtnSil stays disabled while the grid is empty.
    ''' </summary>
    Sub ihaleYükle()
        BtnSil.Enabled = False
        With Gridihaleler
            .Rows.Clear()
            Dim hh As String = "select * from ihale"
            rs = New Recordset
            rs.Open(hh, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If rs.EOF And rs.BOF Then
            Else
                rs.MoveFirst()
                Dim sira As Integer
                Dim TutarSatırView As String()
                Do While Not rs.EOF
                    ' The new row's index is always sira - 1 because rows are only appended.
                    sira = .Rows.Count + 1
                    TutarSatırView = New String() {sira.ToString}
                    .Rows.Add(TutarSatırView)

                    .Rows(sira - 1).Cells(1).Value = (rs.Fields("kayitno").Value) & ""
                    .Rows(sira - 1).Cells(2).Value = (rs.Fields("türü").Value) & ""
                    .Rows(sira - 1).Cells(3).Value = (rs.Fields("adi").Value) & ""
                    .Rows(sira - 1).Cells(4).Value = (rs.Fields("firma").Value) & ""
                    ' İhaleTutarıAl and İhaleDurumuKaydet use rs2, so the rs recordset driving
                    ' this loop keeps its position.
                    .Rows(sira - 1).Cells(5).Value = İhaleTutarıAl((rs.Fields("kayitno").Value) & "").ToString("N")
                    .Rows(sira - 1).Cells(6).Value = (rs.Fields("bastarih").Value) & ""
                    .Rows(sira - 1).Cells(7).Value = (rs.Fields("bittarih").Value) & ""
                    .Rows(sira - 1).Cells(8).Value = (rs.Fields("ihltarih").Value) & ""
                    .Rows(sira - 1).Cells(9).Value = (rs.Fields("durum").Value) & ""
                    .Rows(sira - 1).Cells(10).Value = (rs.Fields("süre").Value) & ""
                    ' Days left until bittarih, never below 0. A tender ending 3 days after today
                    ' shows 3, and one that ended 2 days ago shows 0.
                    .Rows(sira - 1).Cells(11).Value = KalanSüreHesapla(((rs.Fields("bittarih").Value) & ""))

                    ' The status comes from the dates alone: 0 days left saves "SONA ERDİ",
                    ' anything else saves "DEVAM EDİYOR". Every load writes this back, replacing
                    ' whatever status was saved earlier.
                    If .Rows(sira - 1).Cells(11).Value = "0" Then
                        İhaleDurumuKaydet(.Rows(sira - 1).Cells(1).Value, "SONA ERDİ")
                        .Rows(sira - 1).Cells(9).Value = "SONA ERDİ"
                    Else
                        İhaleDurumuKaydet(.Rows(sira - 1).Cells(1).Value, "DEVAM EDİYOR")
                        .Rows(sira - 1).Cells(9).Value = "DEVAM EDİYOR"
                    End If

                    If .Rows(sira - 1).Cells(9).Value = "SONA ERDİ" Then
                        .Rows(sira - 1).DefaultCellStyle.BackColor = Color.LightPink
                    End If

                    ' Color checks run in order, so the last match wins: 5 days left gives yellow,
                    ' while 0 days first matches the ≤7 test and then the ≤0 test resets it to
                    ' pink.
                    If .Rows(sira - 1).Cells(11).Value <= 7 Then
                        .Rows(sira - 1).DefaultCellStyle.BackColor = Color.Yellow
                    End If

                    If .Rows(sira - 1).Cells(11).Value <= 0 Then
                        .Rows(sira - 1).DefaultCellStyle.BackColor = Color.LightPink
                    End If

                    sira = sira + 1
                    rs.MoveNext()
                Loop
            End If
            rs.Close()
            rs = Nothing
            ' Sorting by the record-number column reorders rows, so column 0 is renumbered
            ' afterwards. The cells hold strings, so the order is textual.
            .Sort(.Columns(1), System.ComponentModel.ListSortDirection.Ascending)
            For x = 0 To .Rows.Count - 1
                .Rows(x).Cells(0).Value = x + 1
            Next
            If .Rows.Count > 0 Then
                BtnSil.Enabled = True

                ' With no remembered tender, the first row is selected. Otherwise the row whose
                ' number matches ihlkayitno is used; if none matches, the previous Rowindex is
                ' kept.
                If ihlkayitno = "" Then
                    Rowindex = 0
                Else
                    For x = 0 To .Rows.Count - 1
                        If .Rows(x).Cells(1).Value = ihlkayitno Then
                            Rowindex = x
                            Exit For
                        End If
                    Next
                End If
                ' Guards against a stale Rowindex after rows are removed. For example, deleting
                ' the last of 5 tenders leaves Rowindex 4 with only 4 rows, so it falls back to 0.
                If Rowindex > .Rows.Count - 1 Then
                    Rowindex = 0
                End If

                .CurrentCell = .Rows(Rowindex).Cells(1)
                ihlkayitno = .Rows(Rowindex).Cells(1).Value.ToString
                ' Called only after rs has been closed above, because ihlSeç and the TxtTemizle it
                ' calls reopen rs.
                ihlSeç(ihlkayitno)
            End If


        End With
    End Sub

    ''' <summary>
    ''' Builds a parameterized ADO command on conn. Each value in degerler fills the next "?" in
    ''' order, so callers must pass values in the order the placeholders appear, e.g. (durum,
    ''' kayitno) for "update ihale set durum=? where kayitno=?".
    ''' </summary>
    Private Function SorguKomutu(sorgu As String, ParamArray degerler() As String) As ADODB.Command
        Dim komut As New ADODB.Command
        komut.ActiveConnection = conn
        komut.CommandText = sorgu
        For Each deger As String In degerler
            ' Each value is bound as input text, and its declared size is at least 1 so an empty
            ' string still gets a valid length.
            komut.Parameters.Append(komut.CreateParameter("", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(deger)), deger & ""))
        Next
        Return komut
    End Function

    ''' <summary>
    ''' Runs the update by opening rs2 on the command; the statement returns no rows.
    ''' </summary>
    Sub İhaleDurumuKaydet(xİhaleKayitNo As String, xİhaleDurumu As String)
        Dim kayıtNo As String = "update ihale set durum=? where kayitno=?"
        rs2 = New Recordset
        rs2.Open(SorguKomutu(kayıtNo, xİhaleDurumu, xİhaleKayitNo), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

    End Sub

    ''' <summary>
    ''' Sums the tutar field of every ihalemalzeme row with this record number. Blank amounts are
    ''' skipped, so rows of 100, blank and 250 give 350; with no rows the result stays 0.
    ''' </summary>
    Function İhaleTutarıAl(xİhlNo As String) As Double
        İhaleTutarıAl = 0
        Dim hh As String = "select * from ihalemalzeme where kayitno=?"
        rs2 = New Recordset
        rs2.Open(SorguKomutu(hh, xİhlNo), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rs2.EOF And rs2.BOF Then
        Else
            rs2.MoveFirst()
            Do While Not rs2.EOF
                If rs2.Fields("tutar").Value & "" <> "" Then
                    İhaleTutarıAl = İhaleTutarıAl + Convert.ToDouble(rs2.Fields("tutar").Value & "")
                End If
                rs2.MoveNext()
            Loop
        End If
        rs2.Close()
        rs2 = Nothing
    End Function


    ''' <summary>
    ''' Returns whole days from today's date to the end date, never below 0; ihaleYükle compares the
    ''' result with "0" and with 7.
    ''' </summary>
    Function KalanSüreHesapla(xBitTarih As Date)
        Dim bugün As Date = Now.Date
        Dim bitTarih As Date = xBitTarih
        Dim TarihSonuc As TimeSpan = bitTarih - bugün
        ' Val reads the leading number from the text of TotalDays, and the result is stored as an
        ' Integer.
        Dim SonucGun As Integer = Val(TarihSonuc.TotalDays.ToString)
        If SonucGun < 0 Then
            SonucGun = 0
        End If
        Return SonucGun

    End Function

    ''' <summary>
    ''' Fills the edit controls for one tender. It first clears them, which also reloads the firm
    ''' and material lists. It then marks each material type that has rows in ihalemalzeme for this
    ''' tender.
    ''' </summary>
    Sub ihlSeç(xihaleNo As String)
        ' Must run before rs is opened here, because TxtTemizle's FirmaYükle and MalzemeCinsiYükle
        ' open and release rs themselves.
        TxtTemizle()
        Dim hh As String = "select * from ihale where kayitno=?"
        rs = New Recordset
        rs.Open(SorguKomutu(hh, xihaleNo), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rs.EOF And rs.BOF Then
        Else
            rs.MoveFirst()
            Do While Not rs.EOF

                TxtihaleNo.Text = (rs.Fields("kayitno").Value) & ""
                TxtihaleTürü.Text = (rs.Fields("türü").Value) & ""
                TxtihaleAdi.Text = (rs.Fields("adi").Value) & ""
                CBoxFirma.Text = (rs.Fields("firma").Value) & ""

                ' For each material type row, the count of matching ihalemalzeme rows goes in
                ' column 2; a count above 0 ticks the row, paints it yellow and makes it current.
                With GridMalzemeCinsi
                    For x = 0 To .Rows.Count - 1
                        .Rows(x).Cells(0).Value = False
                        ' MalzemeCinsiSay uses rs0, so the rs loop over the tender stays intact.
                        .Rows(x).Cells(2).Value = MalzemeCinsiSay(xihaleNo, .Rows(x).Cells(1).Value & "")
                        If Val(.Rows(x).Cells(2).Value & "") > 0 Then
                            .Rows(x).Cells(0).Value = True
                            .Rows(x).DefaultCellStyle.BackColor = Color.Yellow
                            .CurrentCell = .Rows(x).Cells(1)
                        End If

                        ' A count of 0 is shown as an empty cell rather than "0".
                        If .Rows(x).Cells(2).Value & "" = "0" Then
                            .Rows(x).Cells(2).Value = ""
                        End If
                    Next
                End With

                ' Empty date fields leave the pickers at Now, as set by TxtTemizle.
                If rs.Fields("bastarih").Value & "" <> "" Then
                    DTbasTarih.Value = rs.Fields("bastarih").Value & ""
                End If
                If rs.Fields("bittarih").Value & "" <> "" Then
                    DTbitTarih.Value = rs.Fields("bittarih").Value & ""
                End If
                If rs.Fields("ihltarih").Value & "" <> "" Then
                    DTihlTarih.Value = rs.Fields("ihltarih").Value & ""
                End If
                ' Recomputes TxtSüre from the two dates and sets DTihlTarih to 45 days before the
                ' end date, replacing the stored ihltarih shown just above.
                SüreHesapla()

                ' Set last so that CBoxihlDurumu_SelectedIndexChanged can lock or unlock the edit
                ' fields when the selected item changes.
                CBoxihlDurumu.Text = (rs.Fields("durum").Value) & ""
                rs.MoveNext()
            Loop
        End If
        rs.Close()
        rs = Nothing
    End Sub

    ''' <summary>
    ''' Counts ihalemalzeme rows matching both tender number and material type by walking the
    ''' recordset; it returns 0 when none match.
    ''' </summary>
    Function MalzemeCinsiSay(xihaleNo As String, xMalCinsi As String) As Double
        MalzemeCinsiSay = 0
        Dim hh As String = "select * from ihalemalzeme where kayitno=? and cins=?"
        rs0 = New Recordset
        rs0.Open(SorguKomutu(hh, xihaleNo, xMalCinsi), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rs0.EOF And rs0.BOF Then
        Else
            rs0.MoveFirst()
            Do While Not rs0.EOF
                MalzemeCinsiSay = MalzemeCinsiSay + 1
                rs0.MoveNext()
            Loop
        End If
        rs0.Close()
        rs0 = Nothing
    End Function

    ''' <summary>
    ''' Resets the editor to an empty new-tender state; it also reloads the firm and material lists,
    ''' so all material ticks and colors are dropped.
    ''' </summary>
    Public Sub TxtTemizle()
        TxtihaleNo.Text = ""
        TxtihaleTürü.Text = ""
        TxtihaleAdi.Text = ""
        CBoxFirma.Text = ""
        DTbasTarih.Value = Now
        DTbitTarih.Value = Now
        TxtSüre.Text = ""
        DTihlTarih.Value = Now
        ' Index 0 is "DEVAM EDİYOR", the first item added in the Load handler, so the cleared form
        ' starts with fields enabled.
        CBoxihlDurumu.SelectedIndex = 0
        FirmaYükle()
        MalzemeCinsiYükle()
    End Sub

    ''' <summary>
    ''' Loads every material type into GridMalzemeCinsi with an unticked checkbox in column 0 and
    ''' the type name in column 1.
    ''' </summary>
    Sub MalzemeCinsiYükle()
        With GridMalzemeCinsi
            .Rows.Clear()
            Dim hh As String = "select * from malzemecinsi"
            rs = New Recordset
            rs.Open(hh, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If rs.EOF And rs.BOF Then
            Else
                rs.MoveFirst()
                Dim sira As Integer
                Do While Not rs.EOF
                    sira = .Rows.Count + 1
                    Dim itemtutar As String() = New String() {False}
                    .Rows.Add(itemtutar)
                    .Rows(sira - 1).Cells(0).Value = False
                    .Rows(sira - 1).Cells(1).Value = (rs.Fields("cins").Value) & ""

                    rs.MoveNext()
                Loop
            End If
            rs.Close()
            rs = Nothing
            .Sort(.Columns(0), System.ComponentModel.ListSortDirection.Ascending)
        End With
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Asks for confirmation showing number, type and name, then deletes the tender row matching
    ''' TxtihaleNo. Only the ihale table is deleted from.
    ''' </summary>
    Private Sub BtnSil_Click(sender As Object, e As EventArgs) Handles BtnSil.Click
        Dim mesaj As String = TxtihaleNo.Text & Chr(13) & Chr(10) & TxtihaleTürü.Text & Chr(13) & Chr(10) & TxtihaleAdi.Text
        If MsgBox("İhale Silinecek. Emin misiniz?" & vbCrLf & vbCrLf & mesaj, vbYesNo + vbQuestion, "UYARI") = vbYes Then
            Dim ihaleSil As String = "delete from ihale where kayitno=?"
            rs = New Recordset
            rs.Open(SorguKomutu(ihaleSil, TxtihaleNo.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            TxtTemizle()
            ' ihlkayitno still holds the deleted number, so ihaleYükle finds no match and falls
            ' back to the old Rowindex, or to row 0 if that index is now past the end.
            ihaleYükle()

        End If
    End Sub

    ''' <summary>
    ''' Requires number, type and name, in that order; the first empty one gets a message and focus,
    ''' and nothing is saved.
    ''' </summary>
    Private Sub BtnKaydet_Click(sender As Object, e As EventArgs) Handles BtnKaydet.Click
        If TxtihaleNo.Text = "" Then
            MsgBox("İhale Kayıt No girilmelidir.", MsgBoxStyle.Critical, "UYARI")
            TxtihaleNo.Select()
            Exit Sub
        End If
        If TxtihaleTürü.Text = "" Then
            MsgBox("İhale Türü girilmelidir.", MsgBoxStyle.Critical, "UYARI")
            TxtihaleTürü.Select()
            Exit Sub
        End If
        If TxtihaleAdi.Text = "" Then
            MsgBox("İhale Adı girilmelidir.", MsgBoxStyle.Critical, "UYARI")
            TxtihaleAdi.Select()
            Exit Sub
        End If
        ' Copies the controls into the form-level fields that ihaleBilgiKaydet writes; dates are
        ' stored as short date strings.
        ihlkayitno = TxtihaleNo.Text
        ihltürü = TxtihaleTürü.Text
        ihlAdi = TxtihaleAdi.Text
        ihlFirma = CBoxFirma.Text
        ihlbastarih = DTbasTarih.Value.ToShortDateString
        ihlbittarih = DTbitTarih.Value.ToShortDateString
        ihlTarih = DTihlTarih.Value.ToShortDateString
        ihlsüre = TxtSüre.Text
        ihldurum = CBoxihlDurumu.Text

        ihaleBilgiKaydet(ihlkayitno)

    End Sub
    ''' <summary>
    ''' Writes the tender as an upsert. Existing rows with this number are updated in place; if
    ''' there are none, a new row is added. The grid is then reloaded. Changing the number in
    ''' TxtihaleNo therefore saves a new tender beside the old one.
    ''' </summary>
    Sub ihaleBilgiKaydet(xihaleNo As String)
        Dim hh As String = "select * from ihale where kayitno=?"
        rs = New Recordset
        rs.Open(SorguKomutu(hh, xihaleNo), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rs.EOF And rs.BOF Then
        Else
            rs.MoveFirst()
            Do While Not rs.EOF
                rs.Fields("kayitno").Value = ihlkayitno
                rs.Fields("türü").Value = ihltürü
                rs.Fields("adi").Value = ihlAdi
                rs.Fields("firma").Value = ihlFirma
                rs.Fields("cinsi").Value = ihlMalCinsi
                rs.Fields("bastarih").Value = ihlbastarih
                rs.Fields("bittarih").Value = ihlbittarih
                rs.Fields("süre").Value = ihlsüre
                rs.Fields("ihltarih").Value = ihlTarih
                rs.Fields("durum").Value = ihldurum
                rs.Update()
                rs.MoveNext()
            Loop
            ' Skips the insert block once existing rows have been updated.
            GoTo son
        End If
        'yeni kayıt
        rs.AddNew()
        rs.Fields("kayitno").Value = ihlkayitno
        rs.Fields("türü").Value = ihltürü
        rs.Fields("adi").Value = ihlAdi
        rs.Fields("firma").Value = ihlFirma
        rs.Fields("cinsi").Value = ihlMalCinsi
        rs.Fields("bastarih").Value = ihlbastarih
        rs.Fields("bittarih").Value = ihlbittarih
        rs.Fields("süre").Value = ihlsüre
        rs.Fields("ihltarih").Value = ihlTarih
        rs.Fields("durum").Value = ihldurum
        rs.Update()
        'yeni sonu
son:
        rs.Close()
        rs = Nothing
        ' Reloads the grid; since ihlkayitno was just set, the saved tender is reselected.
        ihaleYükle()
    End Sub

    Private Sub BtnYeni_Click(sender As Object, e As EventArgs) Handles BtnYeni.Click
        TxtTemizle()
        TxtihaleNo.Select()
    End Sub

    Private Sub Gridihaleler_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Gridihaleler.CellContentClick

    End Sub

    ''' <summary>
    ''' Loads the clicked tender into the editor, then enables BtnMalzemeGöster only if ihlSeç
    ''' ticked at least one material type.
    ''' </summary>
    Private Sub Gridihaleler_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles Gridihaleler.CellClick
        With Gridihaleler
            If .CurrentCell Is Nothing Then
                Exit Sub
            End If
            ' Uses CurrentCell rather than the event arguments, and exits when there is no current
            ' cell.
            Rowindex = .CurrentCell.RowIndex
            ihlkayitno = .Rows(Rowindex).Cells(1).Value.ToString
            ihlSeç(ihlkayitno)
            GridMalzemeSecimi()
        End With
    End Sub

    Private Sub DTbitTarih_ValueChanged(sender As Object, e As EventArgs) Handles DTbitTarih.ValueChanged
        SüreHesapla()
    End Sub

    Private Sub DTbasTarih_ValueChanged(sender As Object, e As EventArgs) Handles DTbasTarih.ValueChanged
        SüreHesapla()
    End Sub
    ''' <summary>
    ''' Runs on load and whenever either date picker changes. It shows the whole-day length between
    ''' start and end, and moves the tender date to 45 days before the end; a 30-day span shows 30.
    ''' </summary>
    Sub SüreHesapla()
        ihlbastarih = DTbasTarih.Value
        ihlbittarih = DTbitTarih.Value
        Dim başTarih As Date = DTbasTarih.Value
        Dim bitTarih As Date = DTbitTarih.Value
        Dim TarihSonuc As TimeSpan = bitTarih - başTarih
        Dim SonucGun As Integer = Val(TarihSonuc.TotalDays.ToString)
        TxtSüre.Text = SonucGun
        Dim ihaletarihi As Date = DateAdd("d", -45, bitTarih)
        DTihlTarih.Value = ihaletarihi
    End Sub

    ''' <summary>
    ''' Only "DEVAM EDİYOR" keeps the fields editable; any other text, including "SONA ERDİ", locks
    ''' them.
    ''' </summary>
    Private Sub CBoxihlDurumu_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBoxihlDurumu.SelectedIndexChanged
        With CBoxihlDurumu
            If .Text = "DEVAM EDİYOR" Then
                TxtEnbTrue()
            Else
                TxtEnbFalse()
            End If
        End With
    End Sub
    ''' <summary>
    ''' Disabling GridMalzemeCinsi also triggers GridMalzemeCinsi_EnabledChanged, which tints it
    ''' light blue.
    ''' </summary>
    Sub TxtEnbFalse()
        TxtihaleNo.Enabled = False
        DTbasTarih.Enabled = False
        DTbitTarih.Enabled = False
        TxtSüre.Enabled = False
        TxtihaleTürü.Enabled = False
        TxtihaleAdi.Enabled = False
        GridMalzemeCinsi.Enabled = False
        CBoxFirma.Enabled = False
        DTihlTarih.Enabled = False
    End Sub
    Sub TxtEnbTrue()
        TxtihaleNo.Enabled = True
        DTbasTarih.Enabled = True
        DTbitTarih.Enabled = True
        TxtSüre.Enabled = True
        TxtihaleTürü.Enabled = True
        TxtihaleAdi.Enabled = True
        GridMalzemeCinsi.Enabled = True
        CBoxFirma.Enabled = True
        DTihlTarih.Enabled = True
    End Sub

    ''' <summary>
    ''' Opens the print-options dialog, and on OK copies the chosen tender types and statuses into
    ''' two list boxes. YazdirPdf reads these lists as its filters.
    ''' </summary>
    Private Sub BtnYazdir_Click(sender As Object, e As EventArgs) Handles BtnYazdir.Click
        Dim ihlPdf As Frm15PDFihale = New Frm15PDFihale
        Dim sonuc As DialogResult = ihlPdf.ShowDialog
        If sonuc = DialogResult.OK Then
            ' Only checked types are copied, so an empty selection produces no tables.
            With ListBoxİHLTürü
                .Items.Clear()
                Dim i As Integer
                For i = 0 To ihlPdf.CboxİHLtürü.Items.Count - 1
                    Dim chk As Boolean = ihlPdf.CboxİHLtürü.GetItemChecked(i)
                    If chk Then
                        .Items.Add(ihlPdf.CboxİHLtürü.Items(i))
                    End If

                Next i

            End With

            ' "Tümü" adds both statuses; if no radio button is checked, the list stays empty and
            ' nothing is printed.
            With ListBoxİhlDurumu
                .Items.Clear()
                If ihlPdf.RBdurumTümü.Checked Then
                    .Items.Add("SONA ERDİ")
                    .Items.Add("DEVAM EDİYOR")
                ElseIf ihlPdf.RBsonaEren.Checked Then
                    .Items.Add("SONA ERDİ")
                ElseIf ihlPdf.RBdevamEden.Checked Then
                    .Items.Add("DEVAM EDİYOR")
                End If
            End With
            YazdirPdf()
        End If
    End Sub

    ''' <summary>
    ''' Takes the body PDF written by YazdirPdf and copies each page into a new A4 landscape file
    ''' under the title block drawn by PDF_üst_baslik. It then either opens that file or, when
    ''' DemoBoolean is False, stamps a background image on every page and opens the stamped copy.
    ''' </summary>
    Public Sub AddHeaderToPDF(ByVal KayıtDosyaAdi As String)
        Dim yanitlayici As Boolean = False
        Dim yardimci As String = String.Empty
        Dim PdfReader As PdfReader = Nothing
        Dim aralik As Integer
        Dim PdfContentByteler As PdfContentByte = Nothing
        Dim Pdfyazilanlar As PdfImportedPage = Nothing
        Dim sayfaDonus As Integer
        Dim YaziFont As iTextSharp.text.Font = FontFactory.GetFont("Helvetica", 12, iTextSharp.text.Font.BOLD, BaseColor.BLUE)
        Dim SiraNo As Integer = 0
        Dim dosyavar As Boolean
' Finds a free output name. If the file exists and cannot be deleted, the
' suffix goes up by one, so İhale_listesi0.pdf becomes İhale_listesi1.pdf.
step5:
10:
        Dim dosyaAd As String = "İhale_listesi"
        Dim pdfBelgeYeri As String = Application.StartupPath & "\" & dosyaAd & SiraNo & ".pdf"
        Try
            dosyavar = File.Exists(pdfBelgeYeri)
            If dosyavar Then
                File.Delete(pdfBelgeYeri)
            End If
        Catch ex As Exception
            SiraNo = SiraNo + 1
            GoTo step5
        End Try

        KurumBilgileriYükleme()

        ' The page count read here is also passed to PDF_üst_baslik for the "Sayfa n / total"
        ' footer.
        PdfReader = New PdfReader(KayıtDosyaAdi)
        aralik = PdfReader.NumberOfPages

        pdfDoc = New Document(PageSize.A4.Rotate, 20, 20, 20, 20)
        Dim belgeAkışı As New FileStream(pdfBelgeYeri, FileMode.OpenOrCreate)
        pdfyazar = PdfWriter.GetInstance(pdfDoc, belgeAkışı)

        ' These fonts are assigned here, before the document is opened.
        arial = BaseFont.CreateFont("C:\windows\fonts\arial.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)
        font0 = New iTextSharp.text.Font(arial, 18, iTextSharp.text.Font.BOLD)
        font1 = New iTextSharp.text.Font(arial, 8, iTextSharp.text.Font.BOLD)
        font2 = New iTextSharp.text.Font(arial, 7, iTextSharp.text.Font.BOLD)
        font3 = New iTextSharp.text.Font(arial, 7, iTextSharp.text.Font.NORMAL)
        font4 = New iTextSharp.text.Font(arial, 6, iTextSharp.text.Font.NORMAL)


        With pdfDoc
            .AddCreationDate()
            .AddProducer()
            .Open()
        End With



        PdfContentByteler = pdfyazar.DirectContent

        ' For each source page, the header is drawn first and then the imported page is laid over
        ' the same page. NewPage then moves on, so output and source have the same number of
        ' pages.
        For i = 1 To aralik
            PDF_üst_baslik(aralik)
            If aralik >= i Then
                Dim nSayfa As Integer = i
                Pdfyazilanlar = pdfyazar.GetImportedPage(PdfReader, nSayfa)
                sayfaDonus = PdfReader.GetPageRotation(nSayfa)


                ' Rotated source pages are placed with a transform matrix that turns them back
                ' upright, using the page height or width as the offset.
                If sayfaDonus = 90 Then
                    PdfContentByteler.AddTemplate(Pdfyazilanlar, 0, -1.0F, 1.0F, 0, 0, PdfReader.GetPageSizeWithRotation(nSayfa).Height)
                ElseIf sayfaDonus = 270 Then
                    PdfContentByteler.AddTemplate(Pdfyazilanlar, 0, 1.0F, -1.0F, 0, PdfReader.GetPageSizeWithRotation(nSayfa).Width + 60, -30)
                Else

                    PdfContentByteler.AddTemplate(Pdfyazilanlar, 0, 0)
                End If
            End If
            pdfDoc.NewPage()
        Next
        PdfReader.Close()
        pdfDoc.Close()
        belgeAkışı.Close()

        ' With DemoBoolean False, the output is watermarked: itk.jpg is drawn under the content of
        ' every page and saved as itkdemorapor.pdf. Without that image a message is shown, the
        ' output is deleted and nothing opens.
        If DemoBoolean = False Then
            Dim pdfReaderDemo As PdfReader = Nothing
            Dim pdfstamperDemo As PdfStamper = Nothing
            Dim pdfimageDemo As iTextSharp.text.Image = Nothing
            Dim cb As PdfContentByte = Nothing
            Dim rct As iTextSharp.text.Rectangle = Nothing

            Dim X As Single
            Dim Y As Single
            Dim Pages As Integer = 0
            Dim itkResimYeri As String = Application.StartupPath & "\itk.jpg"
            Dim rprOut As String = Application.StartupPath & "\itkdemorapor.pdf"

            pdfReaderDemo = New PdfReader(pdfBelgeYeri)
            rct = pdfReaderDemo.GetPageSizeWithRotation(1)
            Dim damgaAkışı As New FileStream(rprOut, FileMode.Create)
            pdfstamperDemo = New PdfStamper(pdfReaderDemo, damgaAkışı)

            yanitlayici = File.Exists(itkResimYeri)

            If yanitlayici = False Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
                yanitlayici = File.Exists(pdfBelgeYeri)
                If yanitlayici Then
                    File.Delete(pdfBelgeYeri)
                End If
                Exit Sub
            End If

            pdfimageDemo = iTextSharp.text.Image.GetInstance(itkResimYeri)
            ' The image is scaled down only if it is larger than the page, then centered. On an
            ' 842x595 landscape A4 page, a 400x200 image lands at X = 221 and Y = 197.5.
            If pdfimageDemo.Width > rct.Width OrElse pdfimageDemo.Height > rct.Height Then
                pdfimageDemo.ScaleToFit(rct.Width, rct.Height)
                X = (rct.Width - pdfimageDemo.ScaledWidth) / 2
                Y = (rct.Height - pdfimageDemo.ScaledHeight) / 2
            Else
                X = (rct.Width - pdfimageDemo.Width) / 2
                Y = (rct.Height - pdfimageDemo.Height) / 2
            End If
            pdfimageDemo.SetAbsolutePosition(X, Y)

            Pages = pdfReaderDemo.NumberOfPages
            ' GetUnderContent places the image beneath the existing text so the table stays
            ' readable.
            For m As Integer = 1 To Pages
                cb = pdfstamperDemo.GetUnderContent(m)
                cb.AddImage(pdfimageDemo)
            Next

            pdfstamperDemo.Close()
            damgaAkışı.Close()
            PdfReader.Close()
            ' The unstamped file is removed and only the stamped copy is opened.
            If File.Exists(pdfBelgeYeri) Then
                File.Delete(pdfBelgeYeri)
            End If
            BelgeAç(rprOut)

        Else
            BelgeAç(pdfBelgeYeri)

        End If
100:
    End Sub

    ''' <summary>
    ''' Draws the top of each output page: institution name and list title, then one header cell per
    ''' Gridihaleler column, then "Sayfa n / total" near the bottom right. Column widths follow the
    ''' same scheme YazdirPdf uses, so headers line up with the body cells.
    ''' </summary>
    Private Sub PDF_üst_baslik(ByVal xSayfaSayısı As Integer)
        Dim temelFont As BaseFont = BaseFont.CreateFont("C:\windows\fonts\tahoma.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)
        Dim baslikfont1 As iTextSharp.text.Font = New iTextSharp.text.Font(temelFont, 14, iTextSharp.text.Font.BOLD)
        Dim baslikfont2 As iTextSharp.text.Font = New iTextSharp.text.Font(temelFont, 9, iTextSharp.text.Font.BOLD)
        Dim baslikfont3 As iTextSharp.text.Font = New iTextSharp.text.Font(temelFont, 7, iTextSharp.text.Font.BOLD)
        Dim BlueColor As BaseColor = New BaseColor(System.Drawing.Color.LightBlue)
        Dim row_Height As Integer = 25
        ' Tables span the page width minus margins; for A4 landscape with 20-point margins that is
        ' 842 - 40 = 802 points.
        Dim PdfBaslikTablo As Pdf.PdfPTable = New Pdf.PdfPTable(1)
        PdfBaslikTablo.SpacingAfter = 1.0F
        PdfBaslikTablo.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
        PdfBaslikTablo.SpacingBefore = 1.0F
        PdfBaslikTablo.LockedWidth = True
        Yazi = KurumAdı
        Dim kurumadicell As Pdf.PdfPCell = New Pdf.PdfPCell(New Phrase(Yazi, baslikfont2))
        kurumadicell.VerticalAlignment = Element.ALIGN_MIDDLE
        kurumadicell.HorizontalAlignment = Element.ALIGN_CENTER
        kurumadicell.BorderWidth = 0
        kurumadicell.MinimumHeight = 22
        PdfBaslikTablo.AddCell(kurumadicell)
        kurumadicell = New Pdf.PdfPCell(New Phrase("İ H A L E    L İ S T E S İ", baslikfont1))
        kurumadicell.VerticalAlignment = Element.ALIGN_MIDDLE
        kurumadicell.HorizontalAlignment = Element.ALIGN_CENTER
        kurumadicell.BorderWidth = 0
        kurumadicell.MinimumHeight = 22
        PdfBaslikTablo.AddCell(kurumadicell)
        pdfDoc.Add(PdfBaslikTablo)


        Dim kelimetoplam As Integer = Gridihaleler.ColumnCount - 1
        Dim KelimeOzellik As Pdf.PdfPTable = New Pdf.PdfPTable(kelimetoplam + 1)
        KelimeOzellik.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
        KelimeOzellik.LockedWidth = True
        ' Relative widths: column 0 gets 1, columns 1–2 get 4, columns 3–4 get 6, the last two get
        ' 2 and the rest 3. With twelve columns that totals 40, so column 3 takes 6/40 of 802,
        ' about 120 points.
        Dim kelimeGenisligi(kelimetoplam) As Integer
        For sıraNo = 0 To kelimetoplam
            If sıraNo = 0 Then
                kelimeGenisligi(sıraNo) = 1
            ElseIf sıraNo = 1 Or sıraNo = 2 Then
                kelimeGenisligi(sıraNo) = 4
            ElseIf sıraNo = 3 Or sıraNo = 4 Then
                kelimeGenisligi(sıraNo) = 6
            ElseIf sıraNo = Gridihaleler.ColumnCount - 1 Or sıraNo = Gridihaleler.ColumnCount - 2 Then
                kelimeGenisligi(sıraNo) = 2
            Else
                kelimeGenisligi(sıraNo) = 3
            End If

        Next
        KelimeOzellik.SetWidths(kelimeGenisligi)


        For sütun As Integer = 0 To Gridihaleler.ColumnCount - 1

            Yazi = Gridihaleler.Columns(sütun).HeaderText
            kurumadicell = New Pdf.PdfPCell(New Phrase(Yazi, baslikfont3))
            kurumadicell.VerticalAlignment = Element.ALIGN_MIDDLE
            kurumadicell.HorizontalAlignment = Element.ALIGN_CENTER
            kurumadicell.MinimumHeight = 45
            kurumadicell.BorderWidth = 0.3
            kurumadicell.BackgroundColor = BlueColor
            KelimeOzellik.AddCell(kurumadicell)
        Next
        pdfDoc.Add(KelimeOzellik)

        ' pdfyazar.PageNumber is the page being written, and xSayfaSayısı is the page count of the
        ' body file.
        Dim Sayfaad As String = "Sayfa " & pdfyazar.PageNumber & " / " & xSayfaSayısı
        Dim textLenght As Single = temelFont.GetWidthPoint(Sayfaad, 8)
        Dim baseFont8 As BaseFont = BaseFont.CreateFont(BaseFont.HELVETICA, BaseFont.CP1252, BaseFont.NOT_EMBEDDED)
        cb = pdfyazar.DirectContent
        Dim templateKare As PdfTemplate = cb.CreateTemplate(100, 100)
        Dim templateDaire As PdfTemplate = cb.CreateTemplate(10, 10)
        ' The page label is written directly onto the page at 60 points from the right edge and 10
        ' from the bottom, outside the table flow.
        Dim AltadiX As Single = pdfDoc.PageSize.GetRight(60)
        Dim AltadiY As Single = pdfDoc.PageSize.GetBottom(10)

        cb.BeginText()
        cb.SetFontAndSize(baseFont8, 8)
        cb.SetTextMatrix(AltadiX, AltadiY)
        cb.ShowText(Sayfaad)
        cb.EndText()

        textLenght = baseFont8.GetWidthPoint(Sayfaad, 8)
        cb.AddTemplate(templateDaire, AltadiX + textLenght, AltadiY)

    End Sub

    ''' <summary>
    ''' Writes the filtered tender list to a temporary PDF, passes it to AddHeaderToPDF, and deletes
    ''' it afterwards. The wait cursor stays until the end.
    ''' </summary>
    Sub YazdirPdf()
        Me.Cursor = Cursors.WaitCursor
        Dim yanitlayici As Boolean
        Dim hata As Integer
        Dim SiraNo As Integer = 0
        Dim dosyaAd As String = "ihalelistesi"
        Dim pdfdosyayeri As String
        Dim sonuc As String
step5:
10:
        pdfdosyayeri = Application.StartupPath & "\" & dosyaAd & SiraNo & ".pdf"

        Try
            yanitlayici = File.Exists(pdfdosyayeri)
            If yanitlayici Then
                File.Delete(pdfdosyayeri)
            End If
        Catch ex As Exception
            SiraNo = SiraNo + 1
            GoTo step5
        End Try


        hata = 6

        ' The 111-point top margin leaves room on every page for the title and column header that
        ' AddHeaderToPDF draws over it later.
        Dim pdfDoc As Document = New Document(PageSize.A4.Rotate, 20, 20, 111, 20)
        Dim belgeAkışı As New FileStream(pdfdosyayeri.ToString, FileMode.Create)
        Dim pdfyazar As PdfWriter = PdfWriter.GetInstance(pdfDoc, belgeAkışı)

        Dim temelFont As BaseFont = BaseFont.CreateFont("C:\windows\fonts\tahoma.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)
        Dim baslikfont1 As iTextSharp.text.Font = New iTextSharp.text.Font(temelFont, 12, iTextSharp.text.Font.BOLD)
        Dim baslikfont2 As iTextSharp.text.Font = New iTextSharp.text.Font(temelFont, 9, iTextSharp.text.Font.BOLD)
        Dim baslikfont3 As iTextSharp.text.Font = New iTextSharp.text.Font(temelFont, 8, iTextSharp.text.Font.BOLD)
        Dim baslikfont4 As iTextSharp.text.Font = New iTextSharp.text.Font(temelFont, 7, iTextSharp.text.Font.BOLD)
        Dim baslikfont5 As iTextSharp.text.Font = New iTextSharp.text.Font(temelFont, 8, iTextSharp.text.Font.NORMAL)
        Dim baslikfont6 As iTextSharp.text.Font = New iTextSharp.text.Font(temelFont, 7, iTextSharp.text.Font.NORMAL)
        Dim baslikfont7 As iTextSharp.text.Font = New iTextSharp.text.Font(temelFont, 7, iTextSharp.text.Font.ITALIC)
        Dim baslikfont8 As iTextSharp.text.Font = New iTextSharp.text.Font(temelFont, 6, iTextSharp.text.Font.NORMAL)
        If pdfDoc.IsOpen = False Then
            pdfDoc.Open()
        End If

        sonuc = ""

        ' One table is built for each type and status pair, from the grid rows whose column 2
        ' equals the type and column 9 equals the status. Each type starts a new page, and its
        ' status tables follow one another.
        With ListBoxİHLTürü
            For m As Integer = 0 To .Items.Count - 1
                For g = 0 To ListBoxİhlDurumu.Items.Count - 1
                    Dim c_itmDurumu As String = ListBoxİhlDurumu.Items(g)
                    Dim c_itmTürü As String = .Items(m)
                    ' Row numbers restart at 1 in each table; column 0 shows this running number
                    ' instead of the grid's own.
                    Dim sira As Integer = 1
                    Dim netokd() As Integer
                    Dim kelimetoplam As Integer = Gridihaleler.ColumnCount - 1
                    ReDim netokd(kelimetoplam)
                    For sıraNo = 0 To kelimetoplam
                        If sıraNo = 0 Then
                            netokd(sıraNo) = 1
                        ElseIf sıraNo = 1 Or sıraNo = 2 Then
                            netokd(sıraNo) = 4
                        ElseIf sıraNo = 3 Or sıraNo = 4 Then
                            netokd(sıraNo) = 6
                        ElseIf sıraNo = Gridihaleler.ColumnCount - 1 Or sıraNo = Gridihaleler.ColumnCount - 2 Then
                            netokd(sıraNo) = 2
                        Else
                            netokd(sıraNo) = 3
                        End If
                    Next

                    ' Widths match PDF_üst_baslik so body columns sit under their headers.
                    Dim KelimeOzellik As Pdf.PdfPTable = New Pdf.PdfPTable(kelimetoplam + 1)
                    KelimeOzellik.TotalWidth = pdfDoc.PageSize.Width - pdfDoc.LeftMargin - pdfDoc.RightMargin
                    KelimeOzellik.LockedWidth = True
                    KelimeOzellik.SetWidths(netokd)

                    Dim pdfskandcell As Pdf.PdfPCell = New Pdf.PdfPCell(New Phrase(sonuc, baslikfont2))

                    For x = 0 To Gridihaleler.Rows.Count - 1
                        If Gridihaleler.Rows(x).Cells(2).Value = c_itmTürü And Gridihaleler.Rows(x).Cells(9).Value = c_itmDurumu Then
                            For sütun As Integer = 0 To Gridihaleler.ColumnCount - 1
                                If sütun = 0 Then
                                    sonuc = sira
                                    sira = sira + 1
                                Else
                                    sonuc = Gridihaleler.Rows(x).Cells(sütun).Value
                                End If

                                pdfskandcell = New Pdf.PdfPCell(New Phrase(sonuc, baslikfont6))
                                pdfskandcell.VerticalAlignment = Element.ALIGN_MIDDLE
                                pdfskandcell.HorizontalAlignment = Element.ALIGN_CENTER
                                ' Columns 3 and 4, which get the widest share, are left-aligned;
                                ' all others are centered.
                                If sütun = 3 Or sütun = 4 Then
                                    pdfskandcell.HorizontalAlignment = Element.ALIGN_LEFT
                                End If
                                pdfskandcell.MinimumHeight = 15
                                pdfskandcell.BorderWidth = 0.3
                                KelimeOzellik.AddCell(pdfskandcell)
                            Next


                        End If
                    Next

                    pdfDoc.Add(KelimeOzellik)
                Next
                ' The page break comes after all statuses of a type, so the next type never shares
                ' a page.
                pdfDoc.NewPage()
            Next
        End With

        pdfDoc.Close()
        belgeAkışı.Close()

        ' The body file must be closed before AddHeaderToPDF reads it.
        AddHeaderToPDF(pdfdosyayeri)

        yanitlayici = File.Exists(pdfdosyayeri)

        If yanitlayici = True Then File.Delete(pdfdosyayeri)
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub GridMalzemeCinsi_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridMalzemeCinsi.CellContentClick

    End Sub

    ''' <summary>
    ''' Toggles the checkbox in column 0 by hand on any click in that column, then updates whether
    ''' BtnMalzemeGöster is enabled. Clicks on the header row (index -1) are ignored.
    ''' </summary>
    Private Sub GridMalzemeCinsi_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridMalzemeCinsi.CellClick
        With GridMalzemeCinsi
            If e.RowIndex < 0 Then
                Exit Sub
            End If

            If e.ColumnIndex = 0 Then ' tıklanan sütun o mu?
                .Item(e.ColumnIndex, e.RowIndex).Style.BackColor = .Item(1, e.RowIndex).Style.BackColor
                ' Convert.ToBoolean treats a Nothing value as False, so the first click ticks an
                ' unset box.
                .Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
                Dim tıklanan As Boolean = Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).EditedFormattedValue)

                If tıklanan = True Then
                End If

                GridMalzemeSecimi()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Enables BtnMalzemeGöster when at least one material type row is ticked.
    ''' </summary>
    Public Sub GridMalzemeSecimi()
        Dim enAz1seçilme As Integer = 0
        BtnMalzemeGöster.Enabled = False
        With GridMalzemeCinsi
            For i As Integer = 0 To .Rows.Count - 1
                If .Rows(i).Cells(0).Value = True Then
                    enAz1seçilme = enAz1seçilme + 1
                End If
            Next
            If enAz1seçilme > 0 Then
                BtnMalzemeGöster.Enabled = True
            End If
        End With
    End Sub

    ''' <summary>
    ''' Passes the current tender's values and the ticked material types to Frm15ihaleMalzemeleri,
    ''' and reloads the tender grid when it closes with OK.
    ''' </summary>
    Private Sub BtnMalzemeGöster_Click(sender As Object, e As EventArgs) Handles BtnMalzemeGöster.Click
        With GridMalzemeCinsi
            ' The array has Rows.Count + 1 slots, indexed like the grid rows. With 4 rows and rows
            ' 1 and 3 ticked, slots 1 and 3 hold the type names and the rest stay Nothing.
            Dim Tutarsecilenler(.Rows.Count) As String
            For i As Integer = 0 To .Rows.Count - 1
                If .Rows(i).Cells(0).Value = True Then
                    Tutarsecilenler(i) = .Rows(i).Cells(1).Value & ""

                End If
            Next

            Dim ihlmlzform As Frm15ihaleMalzemeleri = New Frm15ihaleMalzemeleri(TxtihaleNo.Text, TxtihaleTürü.Text, TxtihaleAdi.Text, CBoxFirma.Text, DTbasTarih.Value.ToShortDateString, DTbitTarih.Value.ToShortDateString, TxtSüre.Text, Tutarsecilenler, CBoxihlDurumu.Text)
            Dim sonuc As DialogResult = ihlmlzform.ShowDialog
            If sonuc = DialogResult.OK Then
                ihaleYükle()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Shows the material grid light blue while locked and white while editable.
    ''' </summary>
    Private Sub GridMalzemeCinsi_EnabledChanged(sender As Object, e As EventArgs) Handles GridMalzemeCinsi.EnabledChanged
        If GridMalzemeCinsi.Enabled = False Then
            GridMalzemeCinsi.DefaultCellStyle.BackColor = Color.LightBlue
        Else
            GridMalzemeCinsi.DefaultCellStyle.BackColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' The first click of a double click has already loaded this tender through
    ''' Gridihaleler_CellClick, so the material form opens for that tender.
    ''' </summary>
    Private Sub Gridihaleler_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles Gridihaleler.CellDoubleClick
        BtnMalzemeGöster_Click(sender, e)
    End Sub
End Class
