' Handles the materials and header side of a contract form: it loads materials of a chosen kind
' into GridMalzemeler, marks those already in the current contract with their price, and saves the
' contract header and its checked materials through ADO. Every parameterised query goes through
' KomutHazırla, which binds values to the ? placeholders in order, and results are read through
' the form-level recordset fields rs, rs0 and rs1. Saving is delete-then-insert: VeriSil removes
' the contract's header and material rows, SözlesmeKaydet writes the form's values, and
' SözmalzemeKaydet adds the checked grid rows. Selection changes on the contractor and
' procurement-method lists fill contractor details or the tender list, and form fields such as
' SözNo and İhlSeriNo carry the current choices between handlers.
Imports Microsoft.Office.Interop
Imports System.Drawing.Printing
Imports iTextSharp
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Partial Public Class Frm40Sözlesmeler
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lays the select-all check box over the header of column 1 and TxtMalzemeAdi over the header
    ''' of column 4. Header rectangles are relative to the grid, so the grid's own location is added
    ''' to place them on the form; moving 2 pixels down and making them 4 pixels shorter keeps them
    ''' inside the header. With fewer than two columns it returns without moving anything.
    ''' </summary>
    Sub CBoxGöster()
        Dim zPoint As New System.Drawing.Point()
        Dim zSize As New System.Drawing.Size()


        If GridMalzemeler.Columns.Count < 2 Then Exit Sub

        zPoint = GridMalzemeler.GetColumnDisplayRectangle(1, False).Location
        zPoint.X = zPoint.X + GridMalzemeler.Location.X
        zPoint.Y = zPoint.Y + GridMalzemeler.Location.Y + 2
        zSize.Height = GridMalzemeler.Columns(1).HeaderCell.Size.Height - 4
        zSize.Width = GridMalzemeler.Columns(1).HeaderCell.Size.Width
        CBoxMalzemeSeçTümü.Location = zPoint
        CBoxMalzemeSeçTümü.Size = zSize
        CBoxMalzemeSeçTümü.Visible = True

        zPoint = GridMalzemeler.GetColumnDisplayRectangle(4, False).Location
        zPoint.X = zPoint.X + GridMalzemeler.Location.X
        zPoint.Y = zPoint.Y + GridMalzemeler.Location.Y + 2
        zSize.Height = GridMalzemeler.Columns(4).HeaderCell.Size.Height - 4
        zSize.Width = GridMalzemeler.Columns(4).HeaderCell.Size.Width
        TxtMalzemeAdi.Location = zPoint
        TxtMalzemeAdi.Size = zSize
        TxtMalzemeAdi.Visible = True

    End Sub
    ''' <summary>
    ''' Resets the contract entry fields for a new record: start date today, end date one day later,
    ''' duration 1 and amount 0. FirmaYükle and İdareBilgial run after the clearing, so anything
    ''' they put into the fields survives it. The materials grid is emptied and row deletion is
    ''' disabled until materials are loaded again.
    ''' </summary>
    Sub TxtTemizle()
        TxtihaleUsul.Text = ""
        txtSözNo.Text = ""
        txtSeriNo.Text = ""
        txtİsadi.Text = ""
        txtKonu.Text = ""
        DTbasTarih.Value = Now.Date
        DTbitTarih.Value = DateAdd("d", 1, Now.Date)
        txtSüre.Text = "1"
        txtSözlesmeTutari.Text = "0"
        txtFazlaAlımOranı.Text = ""
        txtİdareAdi.Text = ""
        txtİdareil.Text = ""
        txtİdareİlce.Text = ""
        txtİdareAdres.Text = ""
        txtİdareTel.Text = ""
        txtTeslimatAdresi.Text = ""
        txtTeslimSekli.Text = ""
        txtYükleniciAdi.Text = ""
        txtYükleniciİl.Text = ""
        txtYükleniciİlce.Text = ""
        txtYükleniciAdres.Text = ""
        txtYükleniciTel.Text = ""
        txtYükleniciVergiDairesi.Text = ""
        txtYükleniciVergiNo.Text = ""
        FirmaYükle()
        İdareBilgial()
        CBoxCins.Text = ""
        GridMalzemeler.Rows.Clear()
        BtnSatirSil.Enabled = False
    End Sub
    ''' <summary>
    ''' Only selecting tab index 3 re-places the header overlays; other tabs leave them where they
    ''' are.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        Dim index As Integer = TabControl1.SelectedIndex
        Dim Tag As TabPage = TabControl1.SelectedTab
        Select Case index
            Case Is = 3
                CBoxGöster()
        End Select
    End Sub
    Private Sub CBoxCins_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBoxCins.SelectedIndexChanged
        '' calıstırmak için boş bırakıldı.
    End Sub
    ''' <summary>
    ''' Builds a command on the shared connection conn with one adVarWChar input parameter per
    ''' value, appended in the order given, so the values fill the ? placeholders of xSorgu from
    ''' left to right. Nothing becomes an empty string through &amp; "", and the size is the text
    ''' length but at least 1, so "" gets size 1 and "ÇİMENTO" gets size 7. Every value is sent as
    ''' text.
    ''' </summary>
    Private Function KomutHazırla(xSorgu As String, ParamArray xDegerler() As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = conn
        cmd.CommandText = xSorgu
        For Each xDeger As String In xDegerler
            Dim xMetin As String = xDeger & ""
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(xMetin.Length, 1), xMetin))
        Next
        Return cmd
    End Function
    ''' <summary>
    ''' Rebuilds GridMalzemeler from every material whose cinsi equals xMalCinsi. Each record
    ''' becomes an unchecked row with kind, code, name and unit in columns 2 to 5.
    ''' MalzemesözlesmedeVarmi then ticks the row and fills its price if contract SözNo already
    ''' holds that code. This method reads through rs1 while the nested call uses rs0, so the two
    ''' open recordsets don't overwrite each other.
    ''' </summary>
    Sub MalzemeCinsiGöster(xMalCinsi As String)
        On Error GoTo hata
        GridMalzemeler.Rows.Clear()
        BtnSatirSil.Enabled = False
        Dim strQuery As String
        strQuery = "select * from malzeme where cinsi=?"
        rs1 = New ADODB.Recordset
        rs1.Open(KomutHazırla(strQuery, xMalCinsi), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If rs1.EOF And rs1.BOF Then
        Else
            rs1.MoveFirst()
            Dim Rindex As Integer
            Do While Not rs1.EOF
                ' Rindex is one past the current row count, so the row just added sits at index
                ' Rindex - 1 and shows Rindex as its number; with three rows loaded, the fourth
                ' record gets number 4 at index 3.
                Rindex = GridMalzemeler.Rows.Count + 1
                Dim Rows() As String = {Rindex.ToString}
                GridMalzemeler.Rows.Add(Rows)
                GridMalzemeler.Rows(Rindex - 1).Cells(1).Value = False
                GridMalzemeler.Rows(Rindex - 1).Cells(2).Value = rs1.Fields("cinsi").Value & ""
                GridMalzemeler.Rows(Rindex - 1).Cells(3).Value = rs1.Fields("kodu").Value & ""
                GridMalzemeler.Rows(Rindex - 1).Cells(4).Value = rs1.Fields("adi").Value & ""
                GridMalzemeler.Rows(Rindex - 1).Cells(5).Value = rs1.Fields("birimi").Value & ""
                BtnSatirSil.Enabled = True
                ' İhlSeriNo is refreshed from txtSeriNo on every record; when no material matches,
                ' it keeps its earlier value.
                İhlSeriNo = txtSeriNo.Text
                MalzemesözlesmedeVarmi(SözNo, rs1.Fields("kodu").Value & "", Rindex - 1)
                rs1.MoveNext()
            Loop
        End If
10:
        rs1.Close()
        rs1 = Nothing
        ' Sorting by code (column 3) scrambles the numbers written in column 0, so they are
        ' rewritten as 1..n in the new order, and row colours are applied only after that.
        GridMalzemeler.Sort(GridMalzemeler.Columns(3), System.ComponentModel.ListSortDirection.Ascending)
        'Satır Numaralarının Düzenlenmesi
        Dim i As Integer
        For i = 0 To GridMalzemeler.Rows.Count - 1
            GridMalzemeler.Rows(i).Cells(0).Value = i + 1
        Next i

        MalzemeSecimi()
        Exit Sub
' Any error raised above jumps here and shows the error number and description.
hata:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "HATA UYARISI ...")
    End Sub
    ''' <summary>
    ''' Looks up the pair of contract number and material code in sözmalzemeler. A match ticks
    ''' column 1 of row xRindex and puts the stored price, rounded to 2 decimals, in column 6. With
    ''' several matching records the last one read sets the price; with none the row stays unchecked
    ''' and has no price.
    ''' </summary>
    Sub MalzemesözlesmedeVarmi(xSözNo As String, xMalKodu As String, xRindex As Integer)

        Dim strQuery As String
        strQuery = "select * from sözmalzemeler where sözno=? and malkodu=?"
        rs0 = New ADODB.Recordset
        rs0.Open(KomutHazırla(strQuery, xSözNo, xMalKodu), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If rs0.EOF And rs0.BOF Then
        Else
            rs0.MoveFirst()
            Do While Not rs0.EOF
                GridMalzemeler.Rows(xRindex).Cells(1).Value = True
                GridMalzemeler.Rows(xRindex).Cells(6).Value = Math.Round(Sayı(rs0.Fields("fiyat").Value), 2)
                rs0.MoveNext()
            Loop
        End If
        rs0.Close()
        rs0 = Nothing
    End Sub
    ''' <summary>
    ''' Colours each row from its column 1 value: every row is first reset to white, then checked
    ''' rows turn light blue, so rows that were unticked lose an earlier highlight.
    ''' </summary>
    Sub MalzemeSecimi()
        Dim i As Integer
        For i = 0 To GridMalzemeler.Rows.Count - 1

            GridMalzemeler.Rows(i).DefaultCellStyle.BackColor = System.Drawing.Color.White

            If GridMalzemeler.Rows(i).Cells(1).Value = True Then
                GridMalzemeler.Rows(i).DefaultCellStyle.BackColor = System.Drawing.Color.LightBlue
            End If

        Next

    End Sub
    Private Sub GridMalzemeler_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridMalzemeler.CellContentClick

    End Sub
    Private Sub GridMalzemeler_ColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs) Handles GridMalzemeler.ColumnWidthChanged
        CBoxGöster()
    End Sub
    Private Sub GridMalzemeler_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridMalzemeler.CellClick
        ' Header clicks arrive with RowIndex -1 and are ignored. Column 1 is toggled by hand: its
        ' value is converted to Boolean (Nothing counts as False) and inverted, then the row
        ' colours are redrawn.
        If e.RowIndex < 0 Then Exit Sub
        If e.ColumnIndex = 1 Then
            GridMalzemeler.Item(e.ColumnIndex, e.RowIndex).Style.BackColor = GridMalzemeler.Item(1, e.RowIndex).Style.BackColor
            GridMalzemeler.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not (Convert.ToBoolean(GridMalzemeler.Rows(e.RowIndex).Cells(e.ColumnIndex).Value))

            If Convert.ToBoolean(GridMalzemeler.Rows(e.RowIndex).Cells(e.ColumnIndex).EditedFormattedValue) Then
            Else
            End If

            MalzemeSecimi()
        End If

    End Sub
    ''' <summary>
    ''' Writes the select-all state into column 1 of every row and recolours; unchecking it clears
    ''' all selections, including ones loaded from the contract.
    ''' </summary>
    Private Sub CBoxMalzemeSeçTümü_CheckedChanged(sender As Object, e As EventArgs) Handles CBoxMalzemeSeçTümü.CheckedChanged
        Dim i As Integer
        If CBoxMalzemeSeçTümü.Checked Then
            For i = 0 To GridMalzemeler.Rows.Count - 1
                GridMalzemeler.Rows(i).Cells(1).Value = True
            Next
        Else
            For i = 0 To GridMalzemeler.Rows.Count - 1
                GridMalzemeler.Rows(i).Cells(1).Value = False
            Next
        End If
        MalzemeSecimi()
    End Sub
    ''' <summary>
    ''' Proposes the next contract number: the contract grid's row count plus one, left-padded with
    ''' zeros to three digits and prefixed with SÖZ. If column 2 of any row already holds that
    ''' number, the value is incremented and the whole check runs again, including the demo limit
    ''' and the padding. Example: 4 rows give 5, padded to SÖZ005; if that exists, "005" + 1 becomes
    ''' 6 and SÖZ006 is tried. The local SözNo hides the form field, which receives only the final
    ''' text through Me.SözNo.
    ''' </summary>
    Private Sub BtnYeni_Click(sender As Object, e As EventArgs) Handles BtnYeni.Click
        Dim SözNo As String = GridSözlesmeler.Rows.Count + 1
Tekrar:
        ' When DemoBoolean is False, a proposed number above 10 is refused, so with 10 contracts
        ' listed the proposal 11 stops here; the string is compared as a number.
        If DemoBoolean = False And SözNo > 10 Then
            MsgBox("Programı demo olarak kullanıldığı için 10 dan fazla giriş yapılamaz." & vbCrLf &
                   "PROGRAM HAKKINDA BÖLÜMÜNDEN AYRINTILARI İNCELEYİNİZ.", MsgBoxStyle.Critical, "UYARI")
            Exit Sub
        End If
        If Len(SözNo) = 1 Then
            SözNo = "00" & SözNo
        End If
        If Len(SözNo) = 2 Then
            SözNo = "0" & SözNo
        End If

        'Sözleşme kontrolü ()
        Dim index As Integer
        For index = 0 To GridSözlesmeler.Rows.Count - 1
            If GridSözlesmeler.Rows(index).Cells(2).Value = "SÖZ" & SözNo Then
                SözNo = SözNo + 1
                GoTo Tekrar
            End If
        Next
        ' TxtTemizle runs before the number is written, so clearing txtSözNo does not wipe the new
        ' number; the form then switches to tab 1.
        TxtTemizle()
        txtSözNo.Text = "SÖZ" & SözNo
        Me.SözNo = txtSözNo.Text
        TabControl1.SelectedIndex = 1
    End Sub
    Private Sub BtnKaydet_Click(sender As Object, e As EventArgs) Handles BtnKaydet.Click
        If txtSözNo.Text = "" Then
            MsgBox("Sözleşme No girilmelidir.", MsgBoxStyle.Critical, "UYARI")
            txtSözNo.Select()
            Exit Sub
        End If
        SözlesmeKaydet(txtSözNo.Text)
        SözlesmeYükle()
    End Sub
    ''' <summary>
    ''' Saves the contract by replacing it. VeriSil first deletes its header and material rows. A
    ''' select on the same number, now empty, then gives an updatable recordset, and one new header
    ''' row is added to it from the form controls. Dates are stored as short date strings in the
    ''' current culture's format, and every other value as the control's text. SözmalzemeKaydet then
    ''' adds the checked materials.
    ''' </summary>
    Sub SözlesmeKaydet(xSözNo As String)
        On Error GoTo hata
        VeriSil(xSözNo)
        Dim strQuery As String

        strQuery = "select * from sözlesmeler where sözno=?"
        rs = New ADODB.Recordset
        rs.Open(KomutHazırla(strQuery, xSözNo), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        rs.AddNew()
        rs.Fields("ihlusulü").Value = TxtihaleUsul.Text
        rs.Fields("sözno").Value = txtSözNo.Text
        rs.Fields("ihlserino").Value = txtSeriNo.Text
        rs.Fields("ihlkayıtno").Value = txtİhlKayıtNo.Text
        rs.Fields("isadi").Value = txtİsadi.Text
        rs.Fields("konu").Value = txtKonu.Text
        rs.Fields("bastarih").Value = DTbasTarih.Value.ToShortDateString()
        rs.Fields("bittarih").Value = DTbitTarih.Value.ToShortDateString()
        rs.Fields("süre").Value = txtSüre.Text
        rs.Fields("tutar").Value = txtSözlesmeTutari.Text
        rs.Fields("fazlaoran").Value = txtFazlaAlımOranı.Text
        rs.Fields("idareadi").Value = txtİdareAdi.Text
        rs.Fields("idareil").Value = txtİdareil.Text
        rs.Fields("idareilce").Value = txtİdareİlce.Text
        rs.Fields("idareadres").Value = txtİdareAdres.Text
        rs.Fields("idaretel").Value = txtİdareTel.Text
        rs.Fields("teslimadresi").Value = txtTeslimatAdresi.Text
        rs.Fields("teslimsekli").Value = txtTeslimSekli.Text
        rs.Fields("idarevd").Value = txtİdareVergiDairesi.Text
        rs.Fields("idarevno").Value = txtİdareVergiNo.Text
        rs.Fields("yükleniciadi").Value = txtYükleniciAdi.Text
        rs.Fields("yükleniciil").Value = txtYükleniciİl.Text
        rs.Fields("yükleniciilce").Value = txtYükleniciİlce.Text
        rs.Fields("yükleniciadres").Value = txtYükleniciAdres.Text
        rs.Fields("yüklenicitel").Value = txtYükleniciTel.Text
        rs.Fields("yüklenicivd").Value = txtYükleniciVergiDairesi.Text
        rs.Fields("yüklenicivdno").Value = txtYükleniciVergiNo.Text

        rs.Update()
        rs.Close()
        rs = Nothing
        SözmalzemeKaydet(xSözNo)
        MsgBox("KAYIT TAMAMLANDI.", MsgBoxStyle.Information, "BİLGİ")
        Exit Sub
hata:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "HATA UYARISI ...")
    End Sub
    ''' <summary>
    ''' Replaces a contract's clause text: its sözmetni rows are deleted, then each
    ''' GridSözlesmeMetni row is inserted with order, clause number, title and body taken from
    ''' columns 0 to 3. A delete returns no rows, so its recordset is left closed and only the
    ''' reference is dropped before reopening.
    ''' </summary>
    Sub SözMetniKaydet(xSözNo As String)
        Dim strQuery As String
        strQuery = "delete from sözmetni where sözno=?"
        rs = New ADODB.Recordset
        rs.Open(KomutHazırla(strQuery, xSözNo), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        rs = Nothing
        strQuery = "select * from sözmetni where sözno=?"
        rs = New ADODB.Recordset
        rs.Open(KomutHazırla(strQuery, xSözNo), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Dim i As Integer
        For i = 0 To GridSözlesmeMetni.Rows.Count - 1
            rs.AddNew()
            rs.Fields("sözno").Value = xSözNo
            rs.Fields("sıra").Value = GridSözlesmeMetni.Rows(i).Cells(0).Value
            rs.Fields("maddeno").Value = GridSözlesmeMetni.Rows(i).Cells(1).Value
            rs.Fields("maddebaslik").Value = GridSözlesmeMetni.Rows(i).Cells(2).Value
            rs.Fields("maddemetni").Value = GridSözlesmeMetni.Rows(i).Cells(3).Value
            rs.Update()
        Next
        rs.Close()
        rs = Nothing
        MsgBox("Sözleşme Metni Güncellendi.", MsgBoxStyle.Information, "BİLGİ")
    End Sub
    ''' <summary>
    ''' Deletes the contract's sözlesmeler and sözmalzemeler rows but leaves sözmetni untouched; the
    ''' clause text is replaced only by SözMetniKaydet.
    ''' </summary>
    Sub VeriSil(xSözno As String)
        Dim strQuery As String
        strQuery = "delete from sözlesmeler where sözno=?"
        rs = New ADODB.Recordset
        rs.Open(KomutHazırla(strQuery, xSözno), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        rs = Nothing

        strQuery = "delete from sözmalzemeler where sözno=?"
        rs = New ADODB.Recordset
        rs.Open(KomutHazırla(strQuery, xSözno), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        rs = Nothing
    End Sub
    ''' <summary>
    ''' Adds the checked grid rows to sözmalzemeler under xSözNo. Inside SözlesmeKaydet it runs
    ''' after VeriSil, so earlier material rows are already gone and saving again doesn't duplicate
    ''' them.
    ''' </summary>
    Sub SözmalzemeKaydet(xSözNo As String)
        On Error GoTo hata
        Dim strQuery As String
        strQuery = "select * from sözmalzemeler where sözno=?"
        rs = New ADODB.Recordset
        rs.Open(KomutHazırla(strQuery, xSözNo), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Dim i As Integer
        For i = 0 To GridMalzemeler.Rows.Count - 1
            ' Only checked rows are saved; the price comes from column 6 as text, empty for a
            ' material checked without one.
            If GridMalzemeler.Rows(i).Cells(1).Value = True Then
                rs.AddNew()
                rs.Fields("sözno").Value = xSözNo
                rs.Fields("cins").Value = GridMalzemeler.Rows(i).Cells(2).Value.ToString
                rs.Fields("malkodu").Value = GridMalzemeler.Rows(i).Cells(3).Value.ToString
                rs.Fields("maladi").Value = GridMalzemeler.Rows(i).Cells(4).Value.ToString
                rs.Fields("birim").Value = GridMalzemeler.Rows(i).Cells(5).Value.ToString
                rs.Fields("fiyat").Value = GridMalzemeler.Rows(i).Cells(6).Value & ""
                rs.Update()
            End If
        Next
        rs.Close()
        rs = Nothing
        Exit Sub
hata:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "HATA UYARISI ...")
    End Sub

    ''' <summary>
    ''' Keeps the chosen contractor text in YükleniciFirmaAdı and fills that contractor's details
    ''' from the firma table.
    ''' </summary>
    Private Sub txtYükleniciAdi_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtYükleniciAdi.SelectedIndexChanged
        YükleniciFirmaAdı = txtYükleniciAdi.Text
        YükleniciFirmaBilgiAl(YükleniciFirmaAdı)
    End Sub
    ''' <summary>
    ''' Scans every firma record and fills the contractor fields from the one whose kodu and adi,
    ''' joined by a hyphen, equal the selected text; kodu 12 and adi ABC give "12-ABC". Phones are
    ''' shown as "tel1 / tel2". With no match the fields keep their previous values; with several
    ''' matches, the last one wins.
    ''' </summary>
    Sub YükleniciFirmaBilgiAl(xFirmaAdi As String)
        Dim strQuery As String
        strQuery = "select * from firma"
        rs = New ADODB.Recordset
        rs.Open(strQuery, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If rs.EOF And rs.BOF Then
        Else
            rs.MoveFirst()
            Do While Not rs.EOF
                If xFirmaAdi = (rs.Fields("kodu").Value & "-" & rs.Fields("adi").Value & "") Then
                    txtYükleniciİl.Text = rs.Fields("il").Value & ""
                    txtYükleniciİlce.Text = rs.Fields("ilce").Value & ""
                    txtYükleniciAdres.Text = rs.Fields("adres").Value & ""
                    txtYükleniciTel.Text = rs.Fields("tel1").Value & " / " & rs.Fields("tel2").Value & ""
                    txtYükleniciVergiDairesi.Text = rs.Fields("vergidairesi").Value & ""
                    txtYükleniciVergiNo.Text = rs.Fields("vergino").Value & ""
                End If
                rs.MoveNext()
            Loop
        End If
        rs.Close()
        rs = Nothing
    End Sub

    Private Sub TxtihaleUsul_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TxtihaleUsul.SelectedIndexChanged
        İhlUsulü = TxtihaleUsul.Text
        İhaleYükle(İhlUsulü)
    End Sub
    ''' <summary>
    ''' The direct-procurement method (22/D) is read from the dogrudantemin table, and any other
    ''' method lists the ihale records of that type. Usulİhale receives the form field İhlUsulü,
    ''' which TxtihaleUsul_SelectedIndexChanged sets to the same text just before calling.
    ''' </summary>
    Sub İhaleYükle(xİhlUsulü As String)
        If xİhlUsulü = "22/D (DOĞRUDAN TEMİN)" Then
            UsulDogrudanTemin()
        Else
            Usulİhale(İhlUsulü)
        End If
    End Sub
    ''' <summary>
    ''' Fills Gridİhaleler with every direct-procurement record, with the serial number in column 1
    ''' and the description in column 2. BtnİhaleBilgiGetir is enabled only if at least one row was
    ''' added. After sorting by column 1, the row numbers in column 0 are rewritten as 1..n.
    ''' </summary>
    Sub UsulDogrudanTemin()
        Gridİhaleler.Rows.Clear()
        BtnİhaleBilgiGetir.Enabled = False
        Dim strQuery As String
        strQuery = "select * from dogrudantemin"
        rs = New ADODB.Recordset
        rs.Open(strQuery, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Dim Rindex As Integer
        If rs.EOF And rs.BOF Then
        Else
            rs.MoveFirst()
            Do While Not rs.EOF
                Rindex = Gridİhaleler.Rows.Count + 1
                Dim Rows() As String = {Rindex.ToString}
                Gridİhaleler.Rows.Add(Rows)
                Gridİhaleler.Rows(Rindex - 1).Cells(1).Value = rs.Fields("serino").Value & ""
                Gridİhaleler.Rows(Rindex - 1).Cells(2).Value = rs.Fields("tanim").Value & ""
                BtnİhaleBilgiGetir.Enabled = True
                Rindex = Rindex + 1
                rs.MoveNext()
            Loop
        End If
        rs.Close()
        rs = Nothing

        Gridİhaleler.Sort(Gridİhaleler.Columns(1), System.ComponentModel.ListSortDirection.Ascending)

        Dim i As Integer
        For i = 0 To Gridİhaleler.Rows.Count - 1
            Gridİhaleler.Rows(i).Cells(0).Value = i + 1
        Next i

    End Sub
    ''' <summary>
    ''' Uses the same layout as UsulDogrudanTemin but reads the ihale records whose türü matches,
    ''' putting kayitno in column 1 and adi in column 2.
    ''' </summary>
    Sub Usulİhale(xİhlUsulü As String)
        Gridİhaleler.Rows.Clear()
        BtnİhaleBilgiGetir.Enabled = False
        Dim strQuery As String = "select * from ihale where türü=?"
        rs = New ADODB.Recordset
        rs.Open(KomutHazırla(strQuery, xİhlUsulü), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Dim Rindex As Integer
        If rs.EOF And rs.BOF Then
        Else
            rs.MoveFirst()
            Do While Not rs.EOF
                Rindex = Gridİhaleler.Rows.Count + 1
                Dim Rows() As String = {Rindex.ToString}
                Gridİhaleler.Rows.Add(Rows)
                Gridİhaleler.Rows(Rindex - 1).Cells(1).Value = rs.Fields("kayitno").Value & ""
                Gridİhaleler.Rows(Rindex - 1).Cells(2).Value = rs.Fields("adi").Value & ""
                BtnİhaleBilgiGetir.Enabled = True
                Rindex = Rindex + 1
                rs.MoveNext()
            Loop
        End If
        rs.Close()
        rs = Nothing

        Gridİhaleler.Sort(Gridİhaleler.Columns(1), System.ComponentModel.ListSortDirection.Ascending)

        Dim i As Integer
        For i = 0 To Gridİhaleler.Rows.Count - 1
            Gridİhaleler.Rows(i).Cells(0).Value = i + 1
        Next i

    End Sub
    ''' <summary>
    ''' Keeps the chosen kind in SözMalzemeCinsi and rebuilds the materials grid from the database,
    ''' so unsaved ticks and prices in the grid are lost.
    ''' </summary>
    Private Sub BtnGöster_Click(sender As Object, e As EventArgs) Handles BtnGöster.Click
        SözMalzemeCinsi = CBoxCins.Text
        MalzemeCinsiGöster(SözMalzemeCinsi)
    End Sub

End Class
