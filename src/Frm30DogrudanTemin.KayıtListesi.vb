' Loads direct-procurement records from an ADO connection into this form and shows the selected
' one with its firms and materials. DTYükle fills the record list, picks a row and calls DTSeç.
' DTSeç resets the form through TxtTemizle, which reloads the material types and firms. It then
' ticks the firms recorded for the serial, fills the detail fields, and calls MalzemeCinsiGöster
' to list that record's material type with its used items ticked. All of these share conn, the
' recordset fields rs, rs0 and rs1, and DTserino. The firm and material ticks read DTserino rather
' than DTSeç's parameter, so DTserino must hold the current serial before DTSeç runs.
Imports System.ComponentModel
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports ADODB

Partial Public Class Frm30DogrudanTemin
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the firm grid with an unticked box, code and name for each row of the firm table, and
    ''' adds "code-name" entries to the three cost combos. Null fields become "" through the &amp;
    ''' "" concatenation.
    ''' </summary>
    Sub FirmaYükle()
        BtnSil.Enabled = False

        Dim Kayitno As Integer
        GridFirmalar.Rows.Clear()
        CBoxTeklif1.Items.Clear()
        CBoxTeklif2.Items.Clear()
        CBoxTeklif3.Items.Clear()

        Dim sorgu As String = "select * from firma"
        rs = New ADODB.Recordset
        rs.Open(sorgu, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If rs.EOF And rs.BOF Then
        Else
            rs.MoveFirst()
            Do While Not rs.EOF
                ' Rows.Add appends at the end, so Kayitno - 1 is the index of the row just added
                ' as long as the grid is not re-sorted during the loop.
                Kayitno = GridFirmalar.Rows.Count + 1

                GridFirmalar.Rows.Add(New String() {Kayitno.ToString})
                GridFirmalar.Rows(Kayitno - 1).Cells(1).Value = False
                GridFirmalar.Rows(Kayitno - 1).Cells(2).Value = rs.Fields("kodu").Value & ""
                GridFirmalar.Rows(Kayitno - 1).Cells(3).Value = rs.Fields("adi").Value & ""

                CBoxMaliyet1.Items.Add(rs.Fields("kodu").Value & "-" & rs.Fields("adi").Value & "")
                CBoxMaliyet2.Items.Add(rs.Fields("kodu").Value & "-" & rs.Fields("adi").Value & "")
                CBoxMaliyet3.Items.Add(rs.Fields("kodu").Value & "-" & rs.Fields("adi").Value & "")

                Kayitno = Kayitno + 1
                rs.MoveNext()
            Loop
        End If
        rs.Close()
        rs = Nothing
        ' Sorting by code reorders the rows, so column 0 is renumbered 1..n afterwards to keep the
        ' visible sequence continuous.
        GridFirmalar.Sort(GridFirmalar.Columns(2), ListSortDirection.Ascending)
        For Sn = 0 To GridFirmalar.Rows.Count - 1
            GridFirmalar.Rows(Sn).Cells(0).Value = Sn + 1
        Next


    End Sub
    ''' <summary>
    ''' Lays controls over column headers. A select-all box goes over column 1 of the materials
    ''' grid, a name box over its column 4, and a select-all box over column 1 of the firm grid.
    ''' </summary>
    Sub CBoxGöster()


        Dim _rect As Drawing.Point
        _rect = New Drawing.Point
        Dim _size As Drawing.Size
        _size = New Drawing.Size


        If GridMalzemeler.Columns.Count < 2 Then Exit Sub

        ' The display rectangle is relative to the grid, so the grid's own Location is added to
        ' place the control in the grid's parent coordinates. If the column is not displayed, the
        ' rectangle is empty and the control lands at the grid's corner.
        _rect = GridMalzemeler.GetColumnDisplayRectangle(1, False).Location
        _rect.X = _rect.X + GridMalzemeler.Location.X
        ' The 2 pixel downward shift pairs with the 4 pixel height cut below, insetting the
        ' control 2 pixels from the header's top and bottom edges.
        _rect.Y = _rect.Y + GridMalzemeler.Location.Y + 2

        _size.Height = GridMalzemeler.Columns(1).HeaderCell.Size.Height - 4
        _size.Width = GridMalzemeler.Columns(1).HeaderCell.Size.Width

        CBoxMalzemeSeçTümü.Location = _rect
        CBoxMalzemeSeçTümü.Size = _size
        CBoxMalzemeSeçTümü.Visible = True



        If GridMalzemeler.Columns.Count < 2 Then Exit Sub

        _rect = GridMalzemeler.GetColumnDisplayRectangle(4, False).Location
        _rect.X = _rect.X + GridMalzemeler.Location.X
        _rect.Y = _rect.Y + GridMalzemeler.Location.Y + 2

        _size.Height = GridMalzemeler.Columns(4).HeaderCell.Size.Height - 4
        _size.Width = GridMalzemeler.Columns(4).HeaderCell.Size.Width

        TxtMalzemeAdi.Location = _rect
        TxtMalzemeAdi.Size = _size
        TxtMalzemeAdi.Visible = True



        If GridFirmalar.Columns.Count < 2 Then Exit Sub

        _rect = GridFirmalar.GetColumnDisplayRectangle(1, False).Location
        _rect.X = _rect.X + GridFirmalar.Location.X
        _rect.Y = _rect.Y + GridFirmalar.Location.Y + 2

        _size.Height = GridFirmalar.Columns(1).HeaderCell.Size.Height - 4
        _size.Width = GridFirmalar.Columns(1).HeaderCell.Size.Width

        CBoxFirmaSeçTümü.Location = _rect
        CBoxFirmaSeçTümü.Size = _size
        CBoxFirmaSeçTümü.Visible = True



    End Sub

    ''' <summary>
    ''' Reloads the record list from the dogrudantemin table, colours rows by serial prefix and
    ''' status, and then reselects a row and loads its details.
    ''' </summary>
    Sub DTYükle()

        BtnSil.Enabled = False

        Dim Kayitno As Integer
        Gridihaleler.Rows.Clear()

        Dim sorgu As String = "select * from dogrudantemin"
        rs = New ADODB.Recordset
        rs.Open(sorgu, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If rs.EOF And rs.BOF Then
        Else
            rs.MoveFirst()
            Do While Not rs.EOF
                Kayitno = Gridihaleler.Rows.Count + 1

                Gridihaleler.Rows.Add(New String() {Kayitno.ToString})
                Gridihaleler.Rows(Kayitno - 1).Cells(1).Value = rs.Fields("serino").Value & ""
                Gridihaleler.Rows(Kayitno - 1).Cells(2).Value = rs.Fields("kayıtno").Value & ""
                Gridihaleler.Rows(Kayitno - 1).Cells(3).Value = rs.Fields("tarih").Value & ""
                Gridihaleler.Rows(Kayitno - 1).Cells(4).Value = rs.Fields("tanim").Value & ""
                Gridihaleler.Rows(Kayitno - 1).Cells(5).Value = rs.Fields("nitelik").Value & ""
                Gridihaleler.Rows(Kayitno - 1).Cells(6).Value = rs.Fields("yükfirma").Value & ""
                Gridihaleler.Rows(Kayitno - 1).Cells(7).Value = rs.Fields("maliyet").Value & ""
                Gridihaleler.Rows(Kayitno - 1).Cells(8).Value = rs.Fields("ihldurumu").Value & ""

                ' Serials whose first character is "S" are shaded pink. The status check below
                ' runs afterwards, so a row that matches both ends up OrangeRed.
                If Mid(Gridihaleler.Rows(Kayitno - 1).Cells(1).Value, 1, 1) = "S" Then
                    Gridihaleler.Rows(Kayitno - 1).DefaultCellStyle.BackColor = Color.LightPink
                End If

                If Gridihaleler.Rows(Kayitno - 1).Cells(8).Value = "SONA ERDİ" Then
                    Gridihaleler.Rows(Kayitno - 1).DefaultCellStyle.BackColor = Color.OrangeRed
                End If

                Kayitno = Kayitno + 1
                rs.MoveNext()
            Loop
        End If
        rs.Close()
        rs = Nothing
        Gridihaleler.Sort(Gridihaleler.Columns(1), ListSortDirection.Ascending)
        For Sn = 0 To Gridihaleler.Rows.Count - 1
            Gridihaleler.Rows(Sn).Cells(0).Value = Sn + 1
        Next
        ' Row selection and the delete button only apply when at least one record was loaded. With
        ' an empty list, neither happens and DTSeç is not called.
        If Gridihaleler.Rows.Count > 0 Then
            BtnSil.Enabled = True
            ' An empty DTserino selects the first row. Otherwise the row with that serial is
            ' searched. If none matches, Rowindex keeps whatever value it held before.
            If DTserino = "" Then
                Rowindex = 0
            Else
                For Sn = 0 To Gridihaleler.Rows.Count - 1
                    If Gridihaleler.Rows(Sn).Cells(1).Value = DTserino Then
                        Rowindex = Sn
                        Exit For
                    End If
                Next
            End If
            ' Guards against a stale Rowindex after the list shrank. For example, Rowindex 5 with
            ' only 3 rows falls back to 0.
            If Rowindex >= Gridihaleler.Rows.Count Then Rowindex = 0

            Gridihaleler.CurrentCell = Gridihaleler.Rows(Rowindex).Cells(1)
            ' DTserino is set from the chosen row before DTSeç, because TeklifVerenFirmalar and
            ' the material ticks read DTserino.
            DTserino = Gridihaleler.Rows(Rowindex).Cells(1).Value.ToString
            DTSeç(DTserino)

        End If

    End Sub
    ''' <summary>
    ''' Loads one record's fields into the form. Any single quote in the serial is doubled before it
    ''' goes into the SQL literal.
    ''' </summary>
    Sub DTSeç(ByVal xDTserino As String)
        ' Clearing comes first because TxtTemizle reloads the firm grid. TeklifVerenFirmalar then
        ' ticks firms in that fresh grid.
        TxtTemizle()
        TeklifVerenFirmalar()
        Dim sorgu As String = "select * from dogrudantemin where serino='" & Replace(xDTserino, "'", "''") & "'"
        rs = New ADODB.Recordset
        rs.Open(sorgu, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If rs.EOF And rs.BOF Then
        Else
            rs.MoveFirst()
            Do While Not rs.EOF

                BtnSil.Enabled = True

                LBLsözTürü.Text = rs.Fields("dtsözlesme").Value & ""
                ' A record with no contract-type value is shown as "NORMAL".
                If rs.Fields("dtsözlesme").Value & "" = "" Then LBLsözTürü.Text = "NORMAL"

                txtSeriNo.Text = rs.Fields("serino").Value & ""

                txtKayıtNo.Text = rs.Fields("kayıtno").Value & ""
                DTimeTarih.Value = DateValue(rs.Fields("tarih").Value & "")
                txtSayı.Text = rs.Fields("sayi").Value & ""
                CBoxTanım.Text = rs.Fields("tanim").Value & ""
                txtNitelik.Text = rs.Fields("nitelik").Value & ""
                txtMiktar.Text = rs.Fields("miktar").Value & ""
                txtMaliyet.Text = rs.Fields("maliyet").Value & ""
                txtÖdenek.Text = rs.Fields("ödenek").Value & ""
                txtYprojeNo.Text = rs.Fields("projeno").Value & ""
                txtBütceTertibi.Text = rs.Fields("bütce").Value & ""
                txtAvans.Text = rs.Fields("avans").Value & ""
                CBoxihaleUsulü.Text = rs.Fields("ihlüsül").Value & ""
                txtİlan.Text = rs.Fields("ilan").Value & ""
                txtdökSatısBedeli.Text = rs.Fields("döksatisbedeli").Value & ""
                txtFiyatFarkı.Text = rs.Fields("fiyatfarki").Value & ""
                CBoxSözleşme.Text = rs.Fields("sözlesme").Value & ""
                CBoxSartname.Text = rs.Fields("sartname").Value & ""
                CBoxYeterlilik.Text = rs.Fields("yeterlik").Value & ""
                CBoxİhlDurumu.Text = rs.Fields("ihldurumu").Value & ""
                CBoxYükleniciFirma.Text = rs.Fields("yükfirma").Value & ""
                CBoxCins.Text = rs.Fields("malzemecinsi").Value & ""
                txtKomisyon.Text = rs.Fields("komisyon").Value & ""
                CBoxTeklif1.Text = rs.Fields("teklif1").Value & ""
                CBoxTeklif2.Text = rs.Fields("teklif2").Value & ""
                CBoxTeklif3.Text = rs.Fields("teklif3").Value & ""
                txtAciklama.Text = rs.Fields("aciklama").Value & ""
                CBoxMaliyet1.Text = rs.Fields("maliyet1").Value & ""
                CBoxMaliyet2.Text = rs.Fields("maliyet2").Value & ""
                CBoxMaliyet3.Text = rs.Fields("maliyet3").Value & ""

                ' An empty invoice date shows as yesterday, matching the default that TxtTemizle
                ' sets.
                If rs.Fields("faturatarihi").Value & "" = "" Then
                    DTFaturaTarihi.Value = DateAdd("d", -1, Now.Date)
                Else
                    DTFaturaTarihi.Value = Convert.ToDateTime(rs.Fields("faturatarihi").Value & "")
                End If

                rs.MoveNext()
            Loop
        End If
        rs.Close()
        rs = Nothing

        ' Runs after the loop so the materials list uses the material type just read into
        ' CBoxCins.
        MalzemeCinsiGöster(CBoxCins.Text)
    End Sub
    ''' <summary>
    ''' Lists every material of the given type, unticked, and then ticks those already stored for
    ''' the current serial before sorting and renumbering.
    ''' </summary>
    Sub MalzemeCinsiGöster(ByVal xMalCinsi As String)

        GridMalzemeler.Rows.Clear()

        Dim Kayitno As Integer

        Dim sorgu As String = "select * from malzeme where cinsi='" & Replace(xMalCinsi, "'", "''") & "'"
        ' Uses rs1 rather than rs so that MalzemeİhaledeVarmi can open rs0 for each row while this
        ' recordset is still being read.
        rs1 = New ADODB.Recordset
        rs1.Open(sorgu, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If rs1.EOF And rs1.BOF Then
        Else
            rs1.MoveFirst()
            Do While Not rs1.EOF
                Kayitno = GridMalzemeler.Rows.Count + 1
                GridMalzemeler.Rows.Add(New String() {Kayitno.ToString})
                GridMalzemeler.Rows(Kayitno - 1).Cells(1).Value = False
                GridMalzemeler.Rows(Kayitno - 1).Cells(2).Value = rs1.Fields("cinsi").Value & ""
                GridMalzemeler.Rows(Kayitno - 1).Cells(3).Value = rs1.Fields("kodu").Value & ""
                GridMalzemeler.Rows(Kayitno - 1).Cells(4).Value = rs1.Fields("adi").Value & ""
                GridMalzemeler.Rows(Kayitno - 1).Cells(5).Value = rs1.Fields("birimi").Value & ""

                ' Receives the pre-sort row index. This is valid because the sort only happens
                ' after the loop ends.
                MalzemeİhaledeVarmi(DTserino, rs1.Fields("kodu").Value & "", Kayitno - 1)

                rs1.MoveNext()
            Loop
        End If
        rs1.Close()
        rs1 = Nothing

        GridMalzemeler.Sort(GridMalzemeler.Columns(2), ListSortDirection.Ascending)
        For Sn = 0 To GridMalzemeler.Rows.Count - 1
            GridMalzemeler.Rows(Sn).Cells(0).Value = Sn + 1
        Next

        MalzemeSecimi()
    End Sub
    ''' <summary>
    ''' Queries dtfirmalar once per grid row, using DTserino and the firm code in column 2, and
    ''' ticks column 1 when a match exists. Rows with no match keep the value FirmaYükle set.
    ''' </summary>
    Sub TeklifVerenFirmalar()


        For Sn = 0 To GridFirmalar.Rows.Count - 1
            Dim FirCinsi As String
            FirCinsi = GridFirmalar.Rows(Sn).Cells(2).Value

            Dim sorgu As String = "select * from dtfirmalar where serino='" & Replace(DTserino, "'", "''") & "' and firmakodu='" & Replace(FirCinsi, "'", "''") & "'"
            rs0 = New ADODB.Recordset
            rs0.Open(sorgu, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If rs0.EOF And rs0.BOF Then
            Else
                rs0.MoveFirst()
                Do While Not rs0.EOF
                    GridFirmalar.Rows(Sn).Cells(1).Value = True

                    rs0.MoveNext()
                Loop
            End If
            rs0.Close()
            rs0 = Nothing
        Next
        FirmaSecimi()
    End Sub
    ''' <summary>
    ''' Ticks column 1 of the given materials-grid row when dtmalzemeler holds the serial and
    ''' material code pair. When there is no match, the row is left unchanged.
    ''' </summary>
    Sub MalzemeİhaledeVarmi(ByVal xDTseriNo As String, ByVal xMalKodu As String, ByVal xRindex As Integer)

        Dim sorgu As String = "select * from dtmalzemeler where serino='" & Replace(xDTseriNo, "'", "''") & "' and malkodu='" & Replace(xMalKodu, "'", "''") & "'"
        rs0 = New ADODB.Recordset
        rs0.Open(sorgu, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If rs0.EOF And rs0.BOF Then
        Else
            rs0.MoveFirst()
            Do While Not rs0.EOF
                GridMalzemeler.Rows(xRindex).Cells(1).Value = True

                rs0.MoveNext()
            Loop
        End If
        rs0.Close()
        rs0 = Nothing

    End Sub

    ''' <summary>
    ''' Returns the whole days from today to the given date, floored at 0. A date 10 days ahead
    ''' gives 10, and any past date gives 0.
    ''' </summary>
    Function KalanSüreHesapla(ByVal xBitTarih As Date)
        Dim BugununTarihi As Date = Now.Date
        Dim B As Date = xBitTarih
        Dim C As TimeSpan = B - BugununTarihi
        Dim SüreFarki As Integer
        ' TimeSpan.Days truncates, so a time part on the end date below a full day does not add a
        ' day.
        SüreFarki = Val(C.Days.ToString)
        If SüreFarki < 0 Then SüreFarki = 0
        Return SüreFarki
    End Function


    ''' <summary>
    ''' Refills the material-type combo from the cins column of malzemecinsi.
    ''' </summary>
    Sub MalzemeCinsiYükle()
        With CBoxCins
            .Items.Clear()
            Dim sorgu As String = "select * from malzemecinsi"
            rs1 = New ADODB.Recordset
            rs1.Open(sorgu, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If rs1.EOF And rs1.BOF Then
            Else
                rs1.MoveFirst()
                Do While Not rs1.EOF
                    .Items.Add(rs1.Fields("cins").Value & "")
                    rs1.MoveNext()
                Loop
            End If
            rs1.Close()
            rs1 = Nothing
        End With
    End Sub

    ''' <summary>
    ''' Opens the new-entry dialog. Only on OK is the form reset and given a serial built from the
    ''' chosen contract type.
    ''' </summary>
    Private Sub BtnYeni_Click(sender As Object, e As EventArgs) Handles BtnYeni.Click

        Dim xter As DialogResult
        Dim xYenidt As New Frm30YeniDTihale()
        xter = xYenidt.ShowDialog
        If xter = DialogResult.OK Then
            TxtTemizle()
            txtSeriNo.Text = SözlesmeNoAl(xYenidt.SözlesmeTürü)
            ' DTserino is pointed at the new serial so later firm and material lookups refer to
            ' this entry.
            DTserino = txtSeriNo.Text


            LBLsözTürü.Text = xYenidt.SözlesmeTürü


            ' "NORMAL" contracts show in blue and any other type in red.
            If LBLsözTürü.Text = "NORMAL" Then
                LBLsözTürü.ForeColor = Color.Blue
            Else
                LBLsözTürü.ForeColor = Color.Red
            End If


            CBoxTanım.Select()
            ' Delete is disabled and the detail tab opened for the entry just started.
            BtnSil.Enabled = False
            TabControl1.SelectedIndex = 1

        End If
    End Sub
    ''' <summary>
    ''' Counts list rows whose serial starts with the given three characters and returns that count
    ''' plus one. For example, two matching rows give 3.
    ''' </summary>
    Function DTsayisi(ByVal xDTkod As String) As Integer
        Dim A As Integer = 0
        For Sn = 0 To Gridihaleler.Rows.Count - 1
            If Mid(Gridihaleler.Rows(Sn).Cells(1).Value, 1, 3) = xDTkod Then
                A = A + 1
            End If
        Next
        Return A + 1
    End Function
    ''' <summary>
    ''' Puts every detail field back to its default and reloads the lookup lists.
    ''' </summary>
    Sub TxtTemizle()

        LBLsözTürü.Text = ""

        txtSeriNo.Text = ""

        txtKayıtNo.Text = ""

        DTimeTarih.Value = Now
        txtSayı.Text = ""
        ' Setting SelectedIndex to 0 needs these combos to already contain items. The description
        ' field is then copied from the first definition.
        CBoxTanım.SelectedIndex = 0
        txtNitelik.Text = CBoxTanım.Text
        txtMiktar.Text = ""
        txtMaliyet.Text = ""
        txtÖdenek.Text = "000.000,00 TL"
        txtYprojeNo.Text = "---"
        txtBütceTertibi.Text = "-"
        txtAvans.Text = "VERİLMEYECEK"
        CBoxihaleUsulü.SelectedIndex = 0
        txtİlan.Text = "İLAN YAPILMAYACAK"
        txtdökSatısBedeli.Text = "---"
        txtFiyatFarkı.Text = "ÖDENMEYECEKTİR"
        CBoxSözleşme.SelectedIndex = 0
        CBoxSartname.SelectedIndex = 0
        CBoxYeterlilik.SelectedIndex = 0
        CBoxİhlDurumu.SelectedIndex = 0
        CBoxYükleniciFirma.Text = ""
        CBoxCins.Text = ""
        txtKomisyon.Text = ""
        CBoxTeklif1.Text = ""
        CBoxTeklif2.Text = ""
        CBoxTeklif3.Text = ""

        DTFaturaTarihi.Value = DateAdd("d", -1, Now.Date)

        CBoxMaliyet1.Text = ""
        CBoxMaliyet2.Text = ""
        CBoxMaliyet3.Text = ""

        LBLteklifTutar1.Text = "0"
        LBLteklifTutar2.Text = "0"
        LBLteklifTutar3.Text = "0"
        LBLmaliyetTutar1.Text = "0"
        LBLmaliyetTutar2.Text = "0"
        LBLmaliyetTutar3.Text = "0"

        BtnTeklif1.Enabled = False
        BtnTeklif2.Enabled = False
        BtnTeklif3.Enabled = False

        ' The combo item lists are cleared before FirmaYükle runs. FirmaYükle appends to the cost
        ' combos, so skipping this clear would duplicate their entries on every reset.
        GridMalzemeler.Rows.Clear()
        CBoxYükleniciFirma.Items.Clear()
        CBoxTeklif1.Items.Clear()
        CBoxTeklif2.Items.Clear()
        CBoxTeklif3.Items.Clear()
        CBoxMaliyet1.Items.Clear()
        CBoxMaliyet2.Items.Clear()
        CBoxMaliyet3.Items.Clear()

        TxtTemizleFirma()
        MalzemeCinsiYükle()
        FirmaYükle()

    End Sub
    ''' <summary>
    ''' Saving needs a serial number. Without one, the user is warned, focus returns to the serial
    ''' box, and nothing is written.
    ''' </summary>
    Private Sub BtnKaydet_Click(sender As Object, e As EventArgs) Handles BtnKaydet.Click

        If txtSeriNo.Text = "" Then
            MsgBox("Doğrudan Temin Seri No girilmelidir.", MsgBoxStyle.Critical, "UYARI")
            txtSeriNo.Select()
            Exit Sub
        End If

        DTKaydet(txtSeriNo.Text)

    End Sub


End Class
