' Drives an invoice entry form for tenders: a tender list, that tender's invoices, and a material
' grid where purchase amounts are entered per invoice, all read from and written through the ADO
' connection conn. Loading flows from İhaleKayıtNoYükle to FaturaYükle, which selects the first
' invoice and calls FaturaSeç, which reloads materials and recalculates each row with
' TabloHesapla, which in turn refreshes the footer through GenelToplamAl. Saving replaces an
' invoice wholesale: VeriSil deletes its rows, then Kaydet inserts one faturalar row per material
' line. The recordset fields rs, rs0, rs1 and rs2 are shared form state, so a method closes its
' recordset before calling another method that reuses the same field. Grid column positions
' (material code 1, purchase amount 7, price 8, results 9 to 12) are a fixed contract between
' loading, calculation and saving.
Imports ADODB

Partial Public Class Frm16FaturaGirisi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the tender grid from every ihale row, then makes the first tender after sorting the
    ''' current one and loads its amount, dates, invoices and materials into form fields and grids.
    ''' </summary>
    Public Sub İhaleKayıtNoYükle()
        With Gridİhaleler
            .Rows.Clear()
            Dim str As String
            str = "select * from ihale"
            rs = New ADODB.Recordset
            rs.Open(str, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If rs.EOF And rs.BOF Then
            Else
                rs.MoveFirst()
                Do While Not rs.EOF
                    ' The new row's index equals the count before adding; column 0 gets a
                    ' provisional sequence number that is rewritten after sorting.
                    Dim Satir = .Rows.Count
                    Dim No = Satir + 1
                    Dim rowItem As String() = New String() {No.ToString}
                    .Rows.Add(rowItem)
                    ' Appending "" turns a database Null into an empty string, so no cell receives
                    ' DBNull.
                    .Rows(Satir).Cells(1).Value = rs.Fields("kayitno").Value & ""
                    .Rows(Satir).Cells(2).Value = rs.Fields("adi").Value & ""
                    .Rows(Satir).Cells(3).Value = rs.Fields("firma").Value & ""
                    rs.MoveNext()
                Loop
            End If
            rs.Close()
            rs = Nothing
            ' Sorting reorders rows, so column 0 is renumbered afterwards to keep 1..n in display
            ' order.
            .Sort(.Columns(1), System.ComponentModel.ListSortDirection.Ascending)

            For i As Integer = 0 To .Rows.Count - 1
                .Rows(i).Cells(0).Value = i + 1
            Next
            ' With an empty table nothing below runs, and the tender fields keep their previous
            ' values.
            If .Rows.Count > 0 Then
                .CurrentCell = .Rows(0).Cells(1)

                İhlKayıtNo = .Rows(.CurrentCell.RowIndex).Cells(1).Value
                İhlAdi = .Rows(.CurrentCell.RowIndex).Cells(2).Value
                İhlFirma = .Rows(.CurrentCell.RowIndex).Cells(3).Value
                ' The "N" format gives thousands separators and two decimals.
                İhlTutarı = Format(İhaleTutarıAl(İhlKayıtNo), "N")
                İhaleTarihAl(İhlKayıtNo)
                .CurrentCell = .Rows(0).Cells(1)
                ' FaturaYükle may call FaturaSeç, which fills GridMalzemeler for the first
                ' invoice; the next call then rebuilds GridMalzemeler from the tender's stored
                ' material values, replacing what FaturaSeç put there.
                FaturaYükle(İhlKayıtNo)
                İhaleMalzemeleri(İhlKayıtNo)
            End If
        End With
    End Sub
    ''' <summary>
    ''' Returns the sum of tutar over all material lines of the tender; empty or Null amounts are
    ''' skipped, and a tender with no lines gives 0. Example: 100, Null and 250.5 give 350.5. It
    ''' uses rs2, so it does not touch the recordsets of the other loaders.
    ''' </summary>
    Public Function İhaleTutarıAl(xİhlNo As String) As Double
        İhaleTutarıAl = 0
        Dim str As String
        ' Doubling single quotes keeps the value inside the SQL string literal; every
        ' parameterised query in this class escapes the same way.
        str = "select * from ihalemalzeme where kayitno='" & Replace(xİhlNo, "'", "''") & "'"
        rs2 = New ADODB.Recordset
        rs2.Open(str, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rs2.EOF And rs2.BOF Then
        Else
            rs2.MoveFirst()
            Do While Not rs2.EOF
                If rs2.Fields("tutar").Value & "" <> "" Then İhaleTutarıAl += Convert.ToDouble(rs2.Fields("tutar").Value & "")
                rs2.MoveNext()
            Loop
        End If
        rs2.Close()
        rs2 = Nothing
    End Function
    ''' <summary>
    ''' Copies the tender's start and end dates into İhlBaşTarih and İhlBitTarih as text; if several
    ''' rows match, the last one read wins, and if none match, both fields keep their old values.
    ''' </summary>
    Public Sub İhaleTarihAl(xİhaleKayıtNo As String)
        Dim str As String
        str = "select * from ihale where kayitno='" & Replace(xİhaleKayıtNo, "'", "''") & "'"
        rs = New ADODB.Recordset
        rs.Open(str, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rs.EOF And rs.BOF Then
        Else
            rs.MoveFirst()
            Do While Not rs.EOF
                İhlBaşTarih = rs.Fields("bastarih").Value & ""
                İhlBitTarih = rs.Fields("bittarih").Value & ""
                rs.MoveNext()
            Loop
        End If
        rs.Close()
        rs = Nothing
    End Sub
    ''' <summary>
    ''' Rebuilds the material grid for a tender. Save and delete stay disabled unless at least one
    ''' material row is loaded.
    ''' </summary>
    Public Sub İhaleMalzemeleri(xİhlKayıtNo As String)
        BtnKaydet.Enabled = False
        BtnSil.Enabled = False
        With GridMalzemeler
            .Rows.Clear()
            Dim str As String
            str = "select * from ihalemalzeme where kayitno='" & Replace(xİhlKayıtNo, "'", "''") & "'"
            rs0 = New ADODB.Recordset
            rs0.Open(str, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If rs0.EOF And rs0.BOF Then
            Else
                rs0.MoveFirst()
                Do While Not rs0.EOF
                    Dim Satir = .Rows.Count
                    Dim No = Satir + 1
                    Dim rowItem As String() = New String() {No.ToString}
                    .Rows.Add(rowItem)
                    .Rows(Satir).Cells(1).Value = rs0.Fields("malkodu").Value & ""
                    .Rows(Satir).Cells(2).Value = rs0.Fields("maladi").Value & ""
                    .Rows(Satir).Cells(3).Value = rs0.Fields("birim").Value & ""
                    ' Column 6 (remaining quantity) is not filled here; TabloHesapla computes it.
                    .Rows(Satir).Cells(4).Value = Math.Round(CDbl(rs0.Fields("miktar").Value & ""), 2)
                    .Rows(Satir).Cells(5).Value = rs0.Fields("öncekimiktari").Value & ""
                    .Rows(Satir).Cells(7).Value = rs0.Fields("alimmiktari").Value & ""
                    .Rows(Satir).Cells(8).Value = rs0.Fields("fiyat").Value & ""

                    ' Every blank cell from column 4 to the last becomes 0, so the later CDbl
                    ' calls in TabloHesapla and GenelToplamAl get a number.
                    For i As Integer = 4 To .ColumnCount - 1
                        If .Rows(Satir).Cells(i).Value & "" = "" Then .Rows(Satir).Cells(i).Value = 0
                    Next


                    rs0.MoveNext()
                Loop
            End If
            rs0.Close()
            rs0 = Nothing
            .Sort(.Columns(1), System.ComponentModel.ListSortDirection.Ascending)

            For i As Integer = 0 To .Rows.Count - 1
                .Rows(i).Cells(0).Value = i + 1
            Next
            If .Rows.Count > 0 Then
                BtnKaydet.Enabled = True
                BtnSil.Enabled = True
            End If
        End With
    End Sub
    ''' <summary>
    ''' Lists each invoice of a tender once: faturalar holds one row per material per invoice, so
    ''' rows with the same date and number collapse into a single grid row.
    ''' </summary>
    Public Sub FaturaYükle(xİhlKayıtNo As String)
        With GridFaturalar
            .Rows.Clear()
            Dim str As String
            str = "select * from faturalar where kayitno='" & Replace(xİhlKayıtNo, "'", "''") & "'"
            rs0 = New ADODB.Recordset
            rs0.Open(str, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If rs0.EOF And rs0.BOF Then
            Else
                rs0.MoveFirst()
                Do While Not rs0.EOF
                    ' Scans the rows already added; a match on both date (column 1) and number
                    ' (column 2) jumps to atla and skips the row. Example: three material rows of
                    ' one invoice produce one grid row.
                    For i As Integer = 0 To .Rows.Count - 1
                        If .Rows(i).Cells(1).Value = rs0.Fields("faturatarihi").Value & "" And .Rows(i).Cells(2).Value = rs0.Fields("faturano").Value & "" Then GoTo atla

                    Next
                    Dim Satir = .Rows.Count
                    Dim No = Satir + 1
                    Dim rowItem As String() = New String() {No.ToString}
                    .Rows.Add(rowItem)
                    .Rows(Satir).Cells(1).Value = rs0.Fields("faturatarihi").Value & ""
                    .Rows(Satir).Cells(2).Value = rs0.Fields("faturano").Value & ""
atla:
                    rs0.MoveNext()
                Loop
            End If
            rs0.Close()
            rs0 = Nothing

            ' Invoices are ordered by number, not by date.
            .Sort(.Columns(2), System.ComponentModel.ListSortDirection.Ascending)
            For i As Integer = 0 To .Rows.Count - 1
                .Rows(i).Cells(0).Value = i + 1
            Next
            If .Rows.Count > 0 Then
                .CurrentCell = .Rows(0).Cells(1)
                FaturaSeç()
            End If
        End With
    End Sub

    Private Sub GridMalzemeler_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridMalzemeler.CellContentClick

    End Sub

    ''' <summary>
    ''' Recalculates the row that holds the current cell, which also refreshes the footer totals.
    ''' </summary>
    Private Sub GridMalzemeler_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles GridMalzemeler.CellEndEdit
        With GridMalzemeler
            TabloHesapla(.CurrentCell.RowIndex)
        End With
    End Sub
    ''' <summary>
    ''' Looks up the material's VAT percentage by code. It returns 1 when the material is missing or
    ''' its kdv is empty, and the last non-empty value when several rows match. It reassigns rs, so
    ''' callers must not hold rs open.
    ''' </summary>
    Public Function KDVoranıAl(xMalKodu As String) As Double
        KDVoranıAl = 1
        Dim str As String
        str = "select * from malzeme where kodu='" & Replace(xMalKodu, "'", "''") & "'"
        rs = New ADODB.Recordset
        rs.Open(str, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rs.EOF And rs.BOF Then
        Else
            rs.MoveFirst()
            Do While Not rs.EOF
                If rs.Fields("kdv").Value & "" <> "" Then KDVoranıAl = CDbl(rs.Fields("kdv").Value & "")
                rs.MoveNext()
            Loop
        End If
        rs.Close()
        rs = Nothing
    End Function
    ''' <summary>
    ''' Recalculates one material row from tender quantity (4), previously bought quantity (5),
    ''' purchase amount (7) and unit price (8). It writes the remaining quantity to column 6 and the
    ''' VAT rate, net amount, VAT amount and total to columns 9 to 12, then refreshes the footer.
    ''' </summary>
    Public Sub TabloHesapla(xRowindex As Integer)
        Dim İhaleMiktarı As Double = 0
        Dim YapılanMiktar As Double = 0
        Dim AlımMiktarı As Double = 0
        Dim KalanMiktar As Double = 0
        Dim BirimFiyat As Double = 0
        Dim Tutar As Double = 0
        Dim KDV As Double = 1
        Dim Kdvtutarı As Double = 0
        Dim Toplam As Double = 0
        With GridMalzemeler
            ' Blank inputs are stored back as "0", so the conversions below don't fail on empty
            ' cells.
            If .Rows(xRowindex).Cells(4).Value & "" = "" Then .Rows(xRowindex).Cells(4).Value = "0"
            If .Rows(xRowindex).Cells(5).Value & "" = "" Then .Rows(xRowindex).Cells(5).Value = "0"
            If .Rows(xRowindex).Cells(6).Value & "" = "" Then .Rows(xRowindex).Cells(6).Value = "0"
            If .Rows(xRowindex).Cells(7).Value & "" = "" Then .Rows(xRowindex).Cells(7).Value = "0"
            If .Rows(xRowindex).Cells(8).Value & "" = "" Then .Rows(xRowindex).Cells(8).Value = "0"
            KDV = KDVoranıAl(.Rows(xRowindex).Cells(1).Value)
            İhaleMiktarı = CDbl(.Rows(xRowindex).Cells(4).Value)
            YapılanMiktar = CDbl(.Rows(xRowindex).Cells(5).Value)
            AlımMiktarı = Sayı(.Rows(xRowindex).Cells(7).Value)
            BirimFiyat = CDbl(.Rows(xRowindex).Cells(8).Value)

            ' Example: tender 100, already bought 60 and buying 30 leaves 10; at price 12.5 the
            ' amount is 375, VAT 20 gives 75, and the total is 450.
            KalanMiktar = İhaleMiktarı - (YapılanMiktar + AlımMiktarı)
            Tutar = AlımMiktarı * BirimFiyat
            Kdvtutarı = Tutar * KDV / 100
            Toplam = Tutar + Kdvtutarı
            ' A negative remainder means previous plus current purchases exceed the tender
            ' quantity; zero means the quantity is fully bought.
            If KalanMiktar < 0 Then
                .Rows(xRowindex).DefaultCellStyle.BackColor = Color.OrangeRed
            ElseIf KalanMiktar = 0 Then
                .Rows(xRowindex).DefaultCellStyle.BackColor = Color.GreenYellow
            Else
                .Rows(xRowindex).DefaultCellStyle.BackColor = Nothing
                ' This styles the whole purchase-amount column, not just this row.
                .Columns(7).DefaultCellStyle.BackColor = Color.Bisque
            End If
            ' Inputs are written back rounded to two decimals, so Kaydet stores the rounded
            ' values.
            .Rows(xRowindex).Cells(5).Value = Math.Round(YapılanMiktar, 2)
            .Rows(xRowindex).Cells(6).Value = Math.Round(KalanMiktar, 2)
            .Rows(xRowindex).Cells(7).Value = Math.Round(AlımMiktarı, 2)
            .Rows(xRowindex).Cells(8).Value = Math.Round(BirimFiyat, 2)
            .Rows(xRowindex).Cells(9).Value = Math.Round(KDV, 2)
            .Rows(xRowindex).Cells(10).Value = Math.Round(Tutar, 2)
            .Rows(xRowindex).Cells(11).Value = Math.Round(Kdvtutarı, 2)
            .Rows(xRowindex).Cells(12).Value = Math.Round(Toplam, 2)

        End With
        GenelToplamAl()
    End Sub
    ''' <summary>
    ''' Sums the material grid into the footer labels: net amount, VAT split by rates 1, 10 and 20,
    ''' total VAT and grand total.
    ''' </summary>
    Public Sub GenelToplamAl()
        Dim GenelTutar As Double = 0
        Dim GenelToplamKDV1 As Double = 0
        Dim GenelToplamKDV10 As Double = 0
        Dim GenelToplamKDV20 As Double = 0
        Dim GenelToplamKDV As Double = 0
        Dim GenelToplam As Double = 0

        With GridMalzemeler
            For i As Integer = 0 To .Rows.Count - 1
                ' Positions are counted from the end: ColumnCount-4 is the VAT rate, -3 the net
                ' amount, -2 the VAT amount and -1 the total. These match cells 9 to 12 only while
                ' column 12 is the last. VAT at any other rate counts only toward the total VAT.
                GenelTutar += CDbl(.Rows(i).Cells(.ColumnCount - 3).Value)
                If .Rows(i).Cells(.ColumnCount - 4).Value = "1" Then GenelToplamKDV1 += CDbl(.Rows(i).Cells(.ColumnCount - 2).Value)
                If .Rows(i).Cells(.ColumnCount - 4).Value = "10" Then GenelToplamKDV10 += CDbl(.Rows(i).Cells(.ColumnCount - 2).Value)
                If .Rows(i).Cells(.ColumnCount - 4).Value = "20" Then GenelToplamKDV20 += CDbl(.Rows(i).Cells(.ColumnCount - 2).Value)
                GenelToplamKDV += CDbl(.Rows(i).Cells(.ColumnCount - 2).Value)
                GenelToplam += CDbl(.Rows(i).Cells(.ColumnCount - 1).Value)
            Next
        End With
        LBLtopTutar.Text = Format(GenelTutar, "N")
        LblTopKDV1.Text = Format(GenelToplamKDV1, "N")
        LblTopKDV10.Text = Format(GenelToplamKDV10, "N")
        LblTopKDV20.Text = Format(GenelToplamKDV20, "N")
        LBLtopKDV.Text = Format(GenelToplamKDV, "N")
        LBLgenToplam.Text = Format(GenelToplam, "N")

    End Sub
    ''' <summary>
    ''' Takes the tender from the selected row and the invoice key from the date picker and number
    ''' box; a blank number stops the save and moves focus back to the box.
    ''' </summary>
    Private Sub BtnKaydet_Click(sender As Object, e As EventArgs) Handles BtnKaydet.Click
        İhlKayıtNo = Gridİhaleler.Rows(Gridİhaleler.CurrentCell.RowIndex).Cells(1).Value
        ' The date is kept as the current culture's short date text, and the faturalar queries
        ' compare it as text.
        FaturaTarihi = DTfaturaTarihi.Value.ToShortDateString
        FaturaNo = DTFaturaNo.Text
        If FaturaNo = "" Then
            MsgBox("Fatura No Girilmemiş. Lütfen FATURA NO' yu giriniz.", MsgBoxStyle.Critical, "UYARI")
            DTFaturaNo.Select()
        Else
            Kaydet(İhlKayıtNo, FaturaTarihi, FaturaNo)
        End If
    End Sub
    ''' <summary>
    ''' VeriSil first removes any rows with the same tender, date and number, so saving the same
    ''' invoice twice replaces it rather than duplicating lines. Every grid row is inserted,
    ''' including rows with a zero purchase amount.
    ''' </summary>
    Public Sub Kaydet(xİhlKayıtNo As String, xFaturaTarihi As String, xFaturaNo As String)

        VeriSil(xİhlKayıtNo, xFaturaTarihi, xFaturaNo)
        Dim str As String
        ' After the delete this query matches no rows; it is opened only to get an updatable
        ' recordset for AddNew.
        str = "select * from faturalar where kayitno='" & Replace(xİhlKayıtNo, "'", "''") & "' and faturatarihi='" & Replace(xFaturaTarihi, "'", "''") & "' and faturano='" & Replace(xFaturaNo, "'", "''") & "'"
        rs = New ADODB.Recordset
        rs.Open(str, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        With GridMalzemeler
            For i As Integer = 0 To .Rows.Count - 1
                rs.AddNew()
                rs.Fields("kayitno").Value = xİhlKayıtNo
                rs.Fields("faturatarihi").Value = xFaturaTarihi
                rs.Fields("faturano").Value = xFaturaNo
                rs.Fields("malkodu").Value = .Rows(i).Cells(1).Value
                rs.Fields("maladi").Value = .Rows(i).Cells(2).Value
                rs.Fields("birimi").Value = .Rows(i).Cells(3).Value
                rs.Fields("ihalemiktarı").Value = .Rows(i).Cells(4).Value
                ' Column 5 (previous quantity) and column 9 (VAT rate) are not stored, and the kdv
                ' field receives the VAT amount from column 11.
                rs.Fields("kalanmiktar").Value = .Rows(i).Cells(6).Value
                rs.Fields("alımmiktarı").Value = .Rows(i).Cells(7).Value
                rs.Fields("birimfiyatı").Value = .Rows(i).Cells(8).Value
                rs.Fields("tutar").Value = .Rows(i).Cells(10).Value
                rs.Fields("kdv").Value = .Rows(i).Cells(11).Value
                rs.Fields("toplam").Value = .Rows(i).Cells(12).Value
                rs.Update()
            Next
        End With
        rs.Close()
        rs = Nothing
        ' The reload selects the first invoice by number, which may not be the invoice just saved.
        FaturaYükle(İhlKayıtNo)
        MsgBox("KAYIT TAMAMLANDI.", MsgBoxStyle.Information, "BİLGİ")
    End Sub
    ''' <summary>
    ''' Runs the delete through Recordset.Open; a delete returns no rows, so the recordset stays
    ''' closed and is only released.
    ''' </summary>
    Public Sub VeriSil(xİhlKayıtNo As String, xFaturaTarihi As String, xFaturaNo As String)
        Dim str As String
        str = "delete from faturalar where kayitno='" & Replace(xİhlKayıtNo, "'", "''") & "' and faturatarihi='" & Replace(xFaturaTarihi, "'", "''") & "' and faturano='" & Replace(xFaturaNo, "'", "''") & "'"
        rs1 = New ADODB.Recordset
        rs1.Open(str, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        rs1 = Nothing
    End Sub
    ''' <summary>
    ''' Adds a purchase quantity onto öncekimiktari of the first line matching the tender and
    ''' material code; an empty value is replaced rather than added to. Example: 40 plus "15"
    ''' becomes 55. Nothing changes when no line matches.
    ''' </summary>
    Public Sub KaydetAlımMiktarı(xİhlKayıtNo As String, xMalKodu As String, xAlımMiktarı As String)
        Dim str As String
        str = "select * from ihalemalzeme where kayitno='" & Replace(xİhlKayıtNo, "'", "''") & "' and malkodu='" & Replace(xMalKodu, "'", "''") & "'"
        rs0 = New ADODB.Recordset
        rs0.Open(str, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rs0.EOF And rs0.BOF Then
        Else
            rs0.MoveFirst()
            If rs0.Fields("öncekimiktari").Value & "" = "" Then
                rs0.Fields("öncekimiktari").Value = xAlımMiktarı
            Else
                rs0.Fields("öncekimiktari").Value = CDbl(rs0.Fields("öncekimiktari").Value) + CDbl(xAlımMiktarı)
            End If

            rs0.Update()
        End If
        rs0.Close()
        rs0 = Nothing
    End Sub

    Private Sub GridFaturalar_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridFaturalar.CellContentClick
    End Sub

    ''' <summary>
    ''' Clicking any cell of the invoice grid loads that invoice.
    ''' </summary>
    Private Sub GridFaturalar_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridFaturalar.CellClick
        FaturaSeç()
    End Sub
    ''' <summary>
    ''' Loads the selected invoice: copies its date and number into the inputs, reloads the tender
    ''' materials, replaces each line's purchase amount with the one stored for this invoice, and
    ''' recalculates every row.
    ''' </summary>
    Public Sub FaturaSeç()
        ' With no tender selected (an empty list) there is nothing to select.
        If Gridİhaleler.CurrentCell Is Nothing Then Return
        İhlKayıtNo = Gridİhaleler.Rows(Gridİhaleler.CurrentCell.RowIndex).Cells(1).Value
        With GridFaturalar
            ' With no invoices, the inputs and the material grid stay as they are.
            If .Rows.Count <= 0 Then Return
            FaturaTarihi = .Rows(.CurrentCell.RowIndex).Cells(1).Value.ToString
            FaturaNo = .Rows(.CurrentCell.RowIndex).Cells(2).Value.ToString
        End With
        ' Assigning text to the date picker relies on implicit conversion under the current
        ' culture.
        DTfaturaTarihi.Value = FaturaTarihi
        DTFaturaNo.Text = FaturaNo

        ' Column 7 first gets the ihalemalzeme values; lines found in this invoice are overwritten
        ' below, and the others keep them.
        İhaleMalzemeleri(İhlKayıtNo)
        With GridMalzemeler
            For i As Integer = 0 To .Rows.Count - 1
                Dim MalKodu As String = .Rows(i).Cells(1).Value.ToString
                Dim str As String
                str = "select * from faturalar where kayitno='" & Replace(İhlKayıtNo, "'", "''") & "' and faturatarihi='" & Replace(FaturaTarihi, "'", "''") & "' and faturano='" & Replace(FaturaNo, "'", "''") & "' and malkodu='" & Replace(MalKodu, "'", "''") & "'"
                rs1 = New ADODB.Recordset
                rs1.Open(str, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                If rs1.EOF And rs1.BOF Then
                Else
                    rs1.MoveFirst()
                    Do While Not rs1.EOF
                        .Rows(i).Cells(7).Value = rs1.Fields("alımmiktarı").Value & ""
                        rs1.MoveNext()
                    Loop
                End If
                rs1.Close()
                rs1 = Nothing

                ' Reads the invoice number as a number from its fourth character on. Example:
                ' "ABC00125" gives 125. A number of three characters or fewer, or one with a
                ' non-numeric tail, raises an exception here.
                Dim İlkFatura As Double = CDbl(Mid(FaturaNo, 4, FaturaNo.Length - 3))
                DahaÖnceAlınan(i, İhlKayıtNo, FaturaTarihi, İlkFatura)
                ' The row is recalculated only after DahaÖnceAlınan has run for it.
                TabloHesapla(i)
            Next
        End With
    End Sub

End Class
