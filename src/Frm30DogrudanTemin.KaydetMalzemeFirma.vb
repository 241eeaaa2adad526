' Saves a direct-procurement record and drives the form's material and firm selection grids.
' DTKaydet deletes every row with the given serial in three tables, recomputes the average cost
' and the quantity, inserts a header row built from the form controls, then inserts one child row
' for each checked material and firm row. DTKaydet, VeriSil and both child savers open and release
' the shared recordset rs one after another. xAltKayıtHatası carries a child saver's failure back
' to DTKaydet. The grid click and select-all handlers toggle the column 1 checkboxes and recolour
' the rows; the firm handlers also refill the contractor, offer and cost combo boxes that FirmaSeç
' later reads.
Imports System.ComponentModel
Partial Public Class Frm30DogrudanTemin
    Inherits Form
    ''' <summary>
    ''' DTKaydet resets this to False before the child saves, and either child saver's error handler
    ''' sets it to True; DTKaydet reads it only to decide whether to show the completion message.
    ''' </summary>
    Private xAltKayıtHatası As Boolean

    ''' <summary>
    ''' Averages three approximate-cost amounts, one for each cost combo box, and writes each amount
    ''' to its label. The divisor is always 3, so amounts 300, 0 and 0 give an average of 100.
    ''' </summary>
    Sub YaklaşıkMaliyetHesapla()
        Dim xToplam As Double = 0
        LBLmaliyetTutar1.Text = YaklaşıkMaliyetTutarıHesapla(DTserino, CBoxMaliyet1.Text, "YAKLAŞIK MALİYET 1").ToString("N")
        LBLmaliyetTutar2.Text = YaklaşıkMaliyetTutarıHesapla(DTserino, CBoxMaliyet2.Text, "YAKLAŞIK MALİYET 2").ToString("N")
        LBLmaliyetTutar3.Text = YaklaşıkMaliyetTutarıHesapla(DTserino, CBoxMaliyet3.Text, "YAKLAŞIK MALİYET 3").ToString("N")
        ' The sum parses the "N"-formatted label texts back with CDbl under the same culture, so
        ' it uses the amounts rounded to two decimals. For example, 100, 200 and 300 show as
        ' "100.00", "200.00" and "300.00", sum to 600, and txtMaliyet shows 200.00.
        xToplam = CDbl(LBLmaliyetTutar1.Text) + CDbl(LBLmaliyetTutar2.Text) + CDbl(LBLmaliyetTutar3.Text)
        xToplam = xToplam / 3
        txtMaliyet.Text = xToplam.ToString("N")
    End Sub
    ''' <summary>
    ''' Totals the miktar column of every "ASIL TEKLİF" row in dtteklifler for the form-level
    ''' DTserino, not for a parameter, and puts the total in txtMiktar.
    ''' </summary>
    Sub MalzemeMiktarSay()
        Dim xMiktar As Double = 0
        Dim SQLStr0 As String
        SQLStr0 = "select * from dtteklifler where serino='" & Replace(DTserino, "'", "''") & "' and teklifdurumu='" &
        "ASIL TEKLİF" & "'"
        rs0 = New ADODB.Recordset
        rs0.Open(SQLStr0, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' EOF and BOF both true means no rows matched, so the total stays 0 and txtMiktar shows 0.
        If rs0.EOF And rs0.BOF Then
        Else
            rs0.MoveFirst()
            Do While rs0.EOF = False
                ' Each row's value passes through Sayı before it is added to the running total.
                xMiktar = xMiktar + Sayı(rs0.Fields("miktar").Value)
                rs0.MoveNext()
            Loop
        End If
        rs0.Close()
        rs0 = Nothing
        txtMiktar.Text = xMiktar
    End Sub
    ''' <summary>
    ''' Saving works as delete then insert. VeriSil first removes any earlier rows for the serial,
    ''' so saving the same serial again replaces them instead of adding duplicates. The cost and
    ''' quantity are recomputed before the fields are copied, so maliyet and miktar hold fresh
    ''' values.
    ''' </summary>
    Sub DTKaydet(xDTseriNo As String)
        ' An error after VeriSil jumps to L0, and the rows VeriSil already deleted stay deleted.
        On Error GoTo L0
        VeriSil(xDTseriNo)
        YaklaşıkMaliyetHesapla()
        MalzemeMiktarSay()
        Dim SQLStr As String
        ' This select is used only to get an updatable recordset on the table for AddNew; after
        ' VeriSil it matches no rows.
        SQLStr = "select * from dogrudantemin where serino='" & Replace(xDTseriNo, "'", "''") & "'"
        rs = New ADODB.Recordset
        rs.Open(SQLStr, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        rs.AddNew()
        rs.Fields("dtsözlesme").Value = LBLsözTürü.Text
        ' The header takes its serial from txtSeriNo, while the deletes and child rows use
        ' xDTseriNo. The two must be equal for a later VeriSil to find this header.
        rs.Fields("serino").Value = txtSeriNo.Text
        rs.Fields("kayıtno").Value = txtKayıtNo.Text
        ' The date is stored as a culture-formatted short date string, not as a date value.
        rs.Fields("tarih").Value = DTimeTarih.Value.ToShortDateString
        rs.Fields("sayi").Value = txtSayı.Text
        rs.Fields("tanim").Value = CBoxTanım.Text
        rs.Fields("nitelik").Value = txtNitelik.Text
        rs.Fields("miktar").Value = txtMiktar.Text
        rs.Fields("maliyet").Value = txtMaliyet.Text
        rs.Fields("ödenek").Value = txtÖdenek.Text
        rs.Fields("projeno").Value = txtYprojeNo.Text
        rs.Fields("bütce").Value = txtBütceTertibi.Text
        rs.Fields("avans").Value = txtAvans.Text
        rs.Fields("ihlüsül").Value = CBoxihaleUsulü.Text
        rs.Fields("ilan").Value = txtİlan.Text
        rs.Fields("döksatisbedeli").Value = txtdökSatısBedeli.Text
        rs.Fields("fiyatfarki").Value = txtFiyatFarkı.Text
        rs.Fields("sözlesme").Value = CBoxSözleşme.Text
        rs.Fields("sartname").Value = CBoxSartname.Text
        rs.Fields("yeterlik").Value = CBoxYeterlilik.Text
        rs.Fields("ihldurumu").Value = CBoxİhlDurumu.Text
        rs.Fields("yükfirma").Value = CBoxYükleniciFirma.Text
        rs.Fields("malzemecinsi").Value = CBoxCins.Text
        rs.Fields("komisyon").Value = txtKomisyon.Text
        rs.Fields("teklif1").Value = CBoxTeklif1.Text
        rs.Fields("teklif2").Value = CBoxTeklif2.Text
        rs.Fields("teklif3").Value = CBoxTeklif3.Text
        rs.Fields("faturatarihi").Value = DTFaturaTarihi.Value.ToShortDateString
        rs.Fields("aciklama").Value = txtAciklama.Text
        rs.Fields("maliyet1").Value = CBoxMaliyet1.Text
        rs.Fields("maliyet2").Value = CBoxMaliyet2.Text
        rs.Fields("maliyet3").Value = CBoxMaliyet3.Text
        rs.Update()
        rs.Close()
        rs = Nothing
        ' These two have their own error handlers, so a failure inside them shows its own message
        ' and this method then skips the completion message.
        xAltKayıtHatası = False
        ' Each child saver opens its own recordset in the shared rs, so these calls must stay
        ' after rs has been released above.
        DTmalzemeKaydet(xDTseriNo)
        DTfirmaKaydet(xDTseriNo)
        ' DTYükle runs after both child saves, whether or not either of them failed.
        DTYükle()
        If Not xAltKayıtHatası Then MsgBox("KAYIT TAMAMLANDI.", MsgBoxStyle.Information, "BİLGİ")
        Exit Sub
L0:
        ' KayıtKapat receives the shared recordset in whatever state the error left it, and the
        ' reference is then cleared.
        KayıtKapat(rs)
        rs = Nothing
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "HATA UYARISI ...")
    End Sub
    ''' <summary>
    ''' Inserts one dtmalzemeler row for each material grid row whose column 1 is True, mapping
    ''' columns 2 to 5 to cins, malkodu, maladi and birim. Unchecked rows are skipped.
    ''' </summary>
    Sub DTmalzemeKaydet(xDTseriNo As String)
        On Error GoTo L0
        Dim SQLStr0 As String
        SQLStr0 = "select * from dtmalzemeler where serino='" & Replace(xDTseriNo, "'", "''") & "'"
        rs = New ADODB.Recordset
        rs.Open(SQLStr0, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        With GridMalzemeler
            For i = 0 To .Rows.Count - 1
                If .Rows(i).Cells(1).Value = True Then
                    rs.AddNew()
                    rs.Fields("serino").Value = xDTseriNo
                    rs.Fields("cins").Value = .Rows(i).Cells(2).Value
                    rs.Fields("malkodu").Value = .Rows(i).Cells(3).Value
                    rs.Fields("maladi").Value = .Rows(i).Cells(4).Value
                    rs.Fields("birim").Value = .Rows(i).Cells(5).Value
                    rs.Update()
                End If
            Next
        End With
        rs.Close()
        rs = Nothing
        Exit Sub
L0:
        ' Setting the flag makes DTKaydet skip its completion message. Rows already committed by
        ' earlier Update calls remain in the table.
        xAltKayıtHatası = True
        KayıtKapat(rs)
        rs = Nothing
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "HATA UYARISI ...")
    End Sub
    ''' <summary>
    ''' Inserts one dtfirmalar row for each checked firm grid row, with column 2 as the firm code
    ''' and column 3 as the firm name.
    ''' </summary>
    Sub DTfirmaKaydet(xDTseriNo As String)
        On Error GoTo L0
        Dim SQLStr1 As String
        SQLStr1 = "select * from dtfirmalar where serino='" & Replace(xDTseriNo, "'", "''") & "'"
        rs = New ADODB.Recordset
        rs.Open(SQLStr1, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        With GridFirmalar
            For i = 0 To .Rows.Count - 1
                If .Rows(i).Cells(1).Value = True Then
                    rs.AddNew()
                    rs.Fields("serino").Value = xDTseriNo
                    rs.Fields("firmakodu").Value = .Rows(i).Cells(2).Value
                    rs.Fields("firmaadı").Value = .Rows(i).Cells(3).Value
                    rs.Update()
                End If
            Next
        End With
        rs.Close()
        rs = Nothing
        Exit Sub
L0:
        xAltKayıtHatası = True
        KayıtKapat(rs)
        rs = Nothing
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "HATA UYARISI ...")
    End Sub
    ''' <summary>
    ''' Removes the header, material and firm rows for the serial. Opening a recordset with a DELETE
    ''' statement runs the statement. This method has no handler of its own, so an error here
    ''' reaches DTKaydet's L0.
    ''' </summary>
    Sub VeriSil(xDTserino As String)
        Dim SQLStr As String
        SQLStr = "delete from dogrudantemin where serino='" & Replace(xDTserino, "'", "''") & "'"
        rs = New ADODB.Recordset
        rs.Open(SQLStr, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        rs = Nothing
        SQLStr = "delete from dtmalzemeler where serino='" & Replace(xDTserino, "'", "''") & "'"
        rs = New ADODB.Recordset
        rs.Open(SQLStr, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        rs = Nothing
        SQLStr = "delete from dtfirmalar where serino='" & Replace(xDTserino, "'", "''") & "'"
        rs = New ADODB.Recordset
        rs.Open(SQLStr, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        rs = Nothing
    End Sub

    Private Sub Gridihaleler_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Gridihaleler.CellContentClick

    End Sub

    ''' <summary>
    ''' Takes the serial from column 1 of the clicked row and loads that record through DTSeç. The
    ''' guard returns early when there is no current cell.
    ''' </summary>
    Private Sub Gridihaleler_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles Gridihaleler.CellClick
        If Gridihaleler.CurrentCell Is Nothing Then Exit Sub
        Rowindex = Gridihaleler.CurrentCell.RowIndex
        DTserino = Gridihaleler.Rows(Rowindex).Cells(1).Value.ToString
        DTSeç(DTserino)
    End Sub


    Private Sub GridMalzemeler_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridMalzemeler.CellContentClick

    End Sub

    ''' <summary>
    ''' Any material column resize calls CBoxGöster.
    ''' </summary>
    Private Sub GridMalzemeler_ColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs) Handles GridMalzemeler.ColumnWidthChanged
        CBoxGöster()
    End Sub

    ''' <summary>
    ''' Copies the serial from the text box into DTserino before showing the selected material kind.
    ''' </summary>
    Private Sub CBoxCins_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBoxCins.SelectedIndexChanged
        DTserino = txtSeriNo.Text
        DTMalzemeCinsi = CBoxCins.Text
        MalzemeCinsiGöster(DTMalzemeCinsi)
    End Sub

    ''' <summary>
    ''' Clicks on the header row (index -1) are ignored, and only column 1 toggles a row's
    ''' selection.
    ''' </summary>
    Private Sub GridMalzemeler_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridMalzemeler.CellClick
        If e.RowIndex < 0 Then
            Exit Sub
        End If
        If e.ColumnIndex = 1 Then
            GridMalzemeler(e.ColumnIndex, e.RowIndex).Style.BackColor = GridMalzemeler(1, e.RowIndex).Style.BackColor
            ' Convert.ToBoolean treats an empty cell as False, so the first click on a never-set
            ' checkbox sets it to True.
            GridMalzemeler.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not Convert.ToBoolean(GridMalzemeler.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
            If Convert.ToBoolean(GridMalzemeler.Rows(e.RowIndex).Cells(e.ColumnIndex).EditedFormattedValue) Then
            End If
            MalzemeSecimi()
        End If
    End Sub
    ''' <summary>
    ''' Sets column 1 of every material row to the box's checked state, then recolours the rows.
    ''' </summary>
    Private Sub CBoxTümü_CheckedChanged(sender As Object, e As EventArgs) Handles CBoxMalzemeSeçTümü.CheckedChanged
        If CBoxMalzemeSeçTümü.Checked = True Then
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
    ''' Each row is first reset to white, then turned light blue when its column 1 is True, so
    ''' unchecked rows lose any earlier highlight.
    ''' </summary>
    Sub MalzemeSecimi()
        For i = 0 To GridMalzemeler.Rows.Count - 1
            GridMalzemeler.Rows(i).DefaultCellStyle.BackColor = Color.White
            If GridMalzemeler.Rows(i).Cells(1).Value = True Then
                GridMalzemeler.Rows(i).DefaultCellStyle.BackColor = Color.LightBlue
            End If
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds all seven combo boxes from the firm grid. They are cleared first so repeated calls
    ''' do not duplicate items. Checked firms go to the contractor box and the three offer boxes,
    ''' and unchecked firms go to the three cost boxes, so each firm lands in exactly one of the two
    ''' groups. Items use the "code-name" form that FirmaSeç compares against.
    ''' </summary>
    Sub FirmaSecimi()
        CBoxYükleniciFirma.Items.Clear()
        CBoxTeklif1.Items.Clear()
        CBoxTeklif2.Items.Clear()
        CBoxTeklif3.Items.Clear()
        CBoxMaliyet1.Items.Clear()
        CBoxMaliyet2.Items.Clear()
        CBoxMaliyet3.Items.Clear()
        For i = 0 To GridFirmalar.Rows.Count - 1
            GridFirmalar.Rows(i).DefaultCellStyle.BackColor = Color.White
            If GridFirmalar.Rows(i).Cells(1).Value = True Then
                GridFirmalar.Rows(i).DefaultCellStyle.BackColor = Color.LightBlue
                CBoxYükleniciFirma.Items.Add(GridFirmalar.Rows(i).Cells(2).Value & "-" & GridFirmalar.Rows(i).Cells(3).Value)
                CBoxTeklif1.Items.Add(GridFirmalar.Rows(i).Cells(2).Value & "-" & GridFirmalar.Rows(i).Cells(3).Value)
                CBoxTeklif2.Items.Add(GridFirmalar.Rows(i).Cells(2).Value & "-" & GridFirmalar.Rows(i).Cells(3).Value)
                CBoxTeklif3.Items.Add(GridFirmalar.Rows(i).Cells(2).Value & "-" & GridFirmalar.Rows(i).Cells(3).Value)
            Else
                CBoxMaliyet1.Items.Add(GridFirmalar.Rows(i).Cells(2).Value & "-" & GridFirmalar.Rows(i).Cells(3).Value)
                CBoxMaliyet2.Items.Add(GridFirmalar.Rows(i).Cells(2).Value & "-" & GridFirmalar.Rows(i).Cells(3).Value)
                CBoxMaliyet3.Items.Add(GridFirmalar.Rows(i).Cells(2).Value & "-" & GridFirmalar.Rows(i).Cells(3).Value)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Sets column 1 of every firm row to the box's state, then rebuilds the highlights and the
    ''' combo lists.
    ''' </summary>
    Private Sub CBoxFirmaSeçTümü_CheckedChanged(sender As Object, e As EventArgs) Handles CBoxFirmaSeçTümü.CheckedChanged
        If CBoxFirmaSeçTümü.Checked = True Then
            For i = 0 To GridFirmalar.Rows.Count - 1
                GridFirmalar.Rows(i).Cells(1).Value = True
            Next
        Else
            For i = 0 To GridFirmalar.Rows.Count - 1
                GridFirmalar.Rows(i).Cells(1).Value = False
            Next
        End If
        FirmaSecimi()
    End Sub

    Private Sub GridFirmalar_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridFirmalar.CellContentClick

    End Sub

    ''' <summary>
    ''' Unlike the material grid, FirmaSecimi runs on any cell click outside the header, not only on
    ''' column 1.
    ''' </summary>
    Private Sub GridFirmalar_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridFirmalar.CellClick
        If e.RowIndex < 0 Then
            Exit Sub
        End If
        If e.ColumnIndex = 1 Then
            GridFirmalar(e.ColumnIndex, e.RowIndex).Style.BackColor = GridFirmalar(1, e.RowIndex).Style.BackColor
            GridFirmalar.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not Convert.ToBoolean(GridFirmalar.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
            If Convert.ToBoolean(GridFirmalar.Rows(e.RowIndex).Cells(e.ColumnIndex).EditedFormattedValue) Then
            End If
        End If
        FirmaSecimi()
    End Sub

    Private Sub GridFirmalar_ColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs) Handles GridFirmalar.ColumnWidthChanged
        CBoxGöster()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Close()
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        Dim xNo As Integer
        Dim xPage As TabPage
        xNo = TabControl1.SelectedIndex
        xPage = TabControl1.SelectedTab
        ' Tab indices 2 and 3 call CBoxGöster; other tabs do nothing.
        If xNo = 3 Or xNo = 2 Then
            CBoxGöster()
        End If
    End Sub
    ''' <summary>
    ''' The selected text is in "code-name" form, which is passed to FirmaSeç to fill in the firm
    ''' detail boxes.
    ''' </summary>
    Private Sub CBoxYükleniciFirma_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBoxYükleniciFirma.SelectedIndexChanged
        FirmaKodAd = CBoxYükleniciFirma.Text
        FirmaSeç(FirmaKodAd)
    End Sub
    ''' <summary>
    ''' Reads the whole firma table and compares each row's "kodu-adi" text with the argument. The
    ''' boxes are cleared first, so no match leaves them empty. The scan does not stop at a match,
    ''' so if several rows match, the last one wins.
    ''' </summary>
    Sub FirmaSeç(xFirmaKodAd As String)
        On Error GoTo L0
        TxtTemizleFirma()
        Dim SQLStr As String
        SQLStr = "select * from firma"
        rs2 = New ADODB.Recordset
        rs2.Open(SQLStr, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If rs2.EOF And rs2.BOF Then
            rs2.Close()
            rs2 = Nothing
            Exit Sub
        End If
        rs2.MoveFirst()
10:
        If xFirmaKodAd = rs2.Fields("kodu").Value & "-" & rs2.Fields("adi").Value & "" Then
            TxtFirmaKodu.Text = rs2.Fields("kodu").Value & ""
            TxtFirmaAdi.Text = rs2.Fields("adi").Value & ""
            TxtFirmail.Text = rs2.Fields("il").Value & ""
            TxtFirmailçe.Text = rs2.Fields("ilce").Value & ""
            TxtFirmaAdres.Text = rs2.Fields("adres").Value & ""
            TxtFirmaMail.Text = rs2.Fields("email").Value & ""
            TxtFirmaibanNo.Text = rs2.Fields("ibanno").Value & ""
            TxtFirmaVergiDairesi.Text = rs2.Fields("vergidairesi").Value & ""
            TxtFirmaVerrgiNo.Text = rs2.Fields("vergino").Value & ""
            TxtFirmaYetkili1.Text = rs2.Fields("yetkili1").Value & ""
            TxtFirmaTelno1.Text = rs2.Fields("tel1").Value & ""
            TxtFirmaYetkili2.Text = rs2.Fields("yetkili2").Value & ""
            TxtFirmaTelNo2.Text = rs2.Fields("tel2").Value & ""
        End If
        rs2.MoveNext()
        If rs2.EOF = False Then GoTo 10
        rs2.Close()
        rs2 = Nothing
        Exit Sub
L0:
        KayıtKapat(rs2)
        rs2 = Nothing
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "HATA UYARISI ...")
    End Sub
    Sub TxtTemizleFirma()
        TxtFirmaKodu.Text = ""
        TxtFirmaAdi.Text = ""
        TxtFirmail.Text = ""
        TxtFirmailçe.Text = ""
        TxtFirmaAdres.Text = ""
        TxtFirmaMail.Text = ""
        TxtFirmaibanNo.Text = ""
        TxtFirmaVergiDairesi.Text = ""
        TxtFirmaVerrgiNo.Text = ""
        TxtFirmaYetkili1.Text = ""
        TxtFirmaTelno1.Text = ""
        TxtFirmaYetkili2.Text = ""
        TxtFirmaTelNo2.Text = ""
    End Sub

    ''' <summary>
    ''' Opens the committee dialog modally and reloads the committee data only when the dialog
    ''' returns OK.
    ''' </summary>
    Private Sub BtnKomisyonEkle_Click(sender As Object, e As EventArgs) Handles BtnKomisyonEkle.Click
        Dim x As New Frm30KomisyonEkle
        Dim xSonuc As DialogResult
        xSonuc = x.ShowDialog
        If xSonuc = DialogResult.OK Then
            KomisyonYükle()
        End If
    End Sub

End Class
