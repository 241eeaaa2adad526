' Loads a tender's header fields and material rows into the contract form, and exports the
' contract text and materials to a new Excel sheet. Pressing BtnİhaleBilgiGetir calls
' İhaleBilgiAl. That method reads header fields from either the direct-procurement table or the
' tender table, depending on the procedure text, then passes the same key to İhaleMalzemeAl to
' rebuild GridMalzemeler. The export reads GridSözlesmeMetni, GridMalzemeler and txtYükleniciAdi,
' so it reflects whatever those controls hold at the moment of the click. Typing in TxtMalzemeAdi
' shows only the grid rows whose material name starts with the typed text. The loaders share the
' connection conn and the recordsets rs0 and rs, which are not declared locally.
Imports Microsoft.Office.Interop

Partial Public Class Frm40Sözlesmeler
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Builds an A4 portrait sheet in a new, visible Excel instance: a merged title in row 1, the
    ''' contract articles, a bordered material table and a signature block. No file is saved here;
    ''' the workbook is left open in Excel. Any runtime error jumps to Hata.
    ''' </summary>
    Private Sub BtnExcel_Click(sender As Object, e As EventArgs) Handles BtnExcel.Click
        On Error GoTo Hata
        ' When DemoBoolean is False, the export stops here with a warning, before Excel is
        ' started.
        If Not DemoBoolean Then
            MsgBox("Pragramı demo olarak açtığınız için Excele aktarma işlemi iptal edildi.", MsgBoxStyle.Critical, "UYARI")
            Exit Sub
        End If

        Dim ExcelDosyaAdı As String
        Dim ExcelSayfaAdı As String = "sözlesme-" & SözNo & "-"
        Dim ExcelDosyaYolu As String = ""

        Me.Cursor = Cursors.WaitCursor

        ' This call runs before any sheet work; KurumMüdür and KurumAdı are read only at the end,
        ' for the signature block.
        KurumBilgileriYükleme()

        ExcelDosyaAdı = Application.StartupPath

        ' Each click starts a separate Excel instance, and the first worksheet of the fresh
        ' workbook receives everything below.
        Dim xlApp As Excel.Application : xlApp = New Excel.Application
        Dim xlBk As Excel.Workbook : xlBk = xlApp.Workbooks.Add
        Dim xlSht As Excel.Worksheet : xlSht = xlBk.Worksheets(1)
        xlSht.Cells.Select()
        ' This sets an 8-point base font for the whole sheet; the title and bold cells override it
        ' one by one.
        xlSht.Cells.Font.Size = 8

        Dim sütunMaxSay As Integer
        ' Columns A to F form the page width, and merged rows such as the title and the article
        ' text span columns 1 to sütunMaxSay.
        sütunMaxSay = 6

        Dim sıraNo As Integer
        Dim Sorgu, yazıDeğeri As String
        Dim i As Integer

        'SAYFA AYARLARI
        With xlSht.PageSetup
            .LeftHeader = ""
            .CenterHeader = ""
            .RightHeader = ""
            .LeftFooter = ""
            .CenterFooter = ""
            .RightFooter = ""
            ' Margins are given in inches and divided by 1/72 to get points: 0.25 in becomes 18
            ' pt, 0.75 in becomes 54 pt and 0.3 in becomes 21.6 pt.
            .LeftMargin = (0.25 / (1 / 72))
            .RightMargin = (0.25 / (1 / 72))
            .TopMargin = (0.75 / (1 / 72))
            .BottomMargin = (0.75 / (1 / 72))
            .HeaderMargin = (0.3 / (1 / 72))
            .FooterMargin = (0.3 / (1 / 72))
            .PrintComments = Excel.XlPrintLocation.xlPrintNoComments
            .Orientation = Excel.XlPageOrientation.xlPortrait
            .PaperSize = Excel.XlPaperSize.xlPaperA4
            .Zoom = 125
            .PrintErrors = Excel.XlPrintErrors.xlPrintErrorsDisplayed
        End With

        'RAPOR AD
        sıraNo = 1
        yazıDeğeri = ""
        yazıDeğeri = "S Ö Z L E Ş M E"
        With xlSht.Range(xlSht.Cells(sıraNo, 1), xlSht.Cells(sıraNo, sütunMaxSay))
            .Merge()
            .Value = yazıDeğeri
            .WrapText = True
            .HorizontalAlignment = Excel.Constants.xlCenter
            .VerticalAlignment = Excel.Constants.xlCenter
            .Font.Bold = True
            .Font.Size = 14
        End With

        ' The title sits in row 1, row 2 stays empty, and the articles start at row 3.
        sıraNo += 2
        yazıDeğeri = ""

        ' Each grid row becomes two sheet rows, and column 0 is never read. Traced from sıraNo =
        ' 3: column 1 writes "MADDE NO: …" into A3, and column 2 writes the bold heading into
        ' merged B3:F3. Column 3 then moves to row 4, blanks A4 and puts the text into merged
        ' B4:F4. The increment after the inner loop starts the next article at row 5.
        With GridSözlesmeMetni
            For i = 0 To .Rows.Count - 1
                For j As Integer = 1 To .ColumnCount - 1
                    ' Column 3 must be handled after column 2 because it advances sıraNo. Any
                    ' column index other than 2 or 3 falls into the Else branch and writes into
                    ' column A of the current row.
                    If j = 3 Then
                        sıraNo += 1
                        With xlSht.Range(xlSht.Cells(sıraNo, 1), xlSht.Cells(sıraNo, 1))
                            yazıDeğeri = ""
                            .Value = yazıDeğeri
                            .WrapText = True
                            .VerticalAlignment = Excel.Constants.xlTop
                            .HorizontalAlignment = Excel.Constants.xlLeft
                        End With
                        With xlSht.Range(xlSht.Cells(sıraNo, 2), xlSht.Cells(sıraNo, sütunMaxSay))
                            yazıDeğeri = GridSözlesmeMetni.Rows(i).Cells(j).Value
                            .Merge()
                            .Value = yazıDeğeri
                            ' The height is fixed at 55 points whatever the length of the text;
                            ' wrapping happens inside that height.
                            .RowHeight = 55
                            .WrapText = True
                            .VerticalAlignment = Excel.Constants.xlTop
                            .HorizontalAlignment = Excel.Constants.xlLeft
                        End With
                    ElseIf j = 2 Then
                        With xlSht.Range(xlSht.Cells(sıraNo, 2), xlSht.Cells(sıraNo, sütunMaxSay))
                            yazıDeğeri = GridSözlesmeMetni.Rows(i).Cells(j).Value
                            .Merge()
                            .Value = yazıDeğeri
                            .WrapText = True
                            .Font.Bold = True
                            .VerticalAlignment = Excel.Constants.xlTop
                            .HorizontalAlignment = Excel.Constants.xlLeft
                        End With
                    Else
                        With xlSht.Range(xlSht.Cells(sıraNo, 1), xlSht.Cells(sıraNo, 1))
                            yazıDeğeri = "MADDE NO: " & GridSözlesmeMetni.Rows(i).Cells(j).Value
                            .Value = yazıDeğeri
                            .Font.Bold = True
                            .WrapText = True
                            .VerticalAlignment = Excel.Constants.xlTop
                            .HorizontalAlignment = Excel.Constants.xlLeft
                        End With
                    End If
                Next
                sıraNo += 1
            Next
        End With

        yazıDeğeri = ""
        ' sütunO is the next sheet column to fill. It advances only for grid columns that are
        ' written, so skipping grid column 1 leaves no gap.
        Dim sütunO As Integer = 1
        With GridMalzemeler
            ' Grid column 1 holds the True flag that İhaleMalzemeAl sets on each row, and it is
            ' left out of the sheet. With the layout İhaleMalzemeAl fills, the headers of grid
            ' columns 0, 2, 3, 4, 5 and 6 land in A to F, which is six columns and matches
            ' sütunMaxSay.
            For j As Integer = 0 To .ColumnCount - 1
                If j = 1 Then
                    Continue For
                Else
                    yazıDeğeri = .Columns(j).HeaderText
                    With xlSht.Range(xlSht.Cells(sıraNo, sütunO), xlSht.Cells(sıraNo, sütunO))
                        .Value = yazıDeğeri
                        .Font.Bold = True
                        .Borders.LineStyle = Excel.XlLineStyle.xlContinuous
                        .HorizontalAlignment = Excel.Constants.xlCenter
                        .VerticalAlignment = Excel.Constants.xlCenter
                        ' Setting RowHeight on a single cell sets the height of the whole header
                        ' row to 10 points.
                        .RowHeight = 10
                    End With
                    sütunO += 1
                End If
30:
            Next
        End With
        sıraNo += 1
        With GridMalzemeler
            ' Every row is written, including rows hidden by the material-name filter, because the
            ' loop does not check Visible.
            For i = 0 To .Rows.Count - 1
                ' For each data row, sütunO restarts at column A.
                sütunO = 1
                For j As Integer = 0 To .ColumnCount - 1
                    If j = 1 Then
                        Continue For
                    Else
                        yazıDeğeri = .Rows(i).Cells(j).Value
                        ' AutoFit runs over all sheet columns before each cell is written, so the
                        ' widths follow the cells filled up to the previous one.
                        xlSht.Columns.AutoFit()
                        With xlSht.Range(xlSht.Cells(sıraNo, sütunO), xlSht.Cells(sıraNo, sütunO))
                            .Value = yazıDeğeri
                            .Borders.LineStyle = Excel.XlLineStyle.xlContinuous
                            .VerticalAlignment = Excel.Constants.xlCenter
                            .HorizontalAlignment = Excel.Constants.xlLeft
                        End With
                        sütunO += 1
                    End If
40:
                Next
                sıraNo += 1
            Next
        End With

        ' One empty row is left after the table. The three-row signature block that follows uses
        ' columns A–C for the administration side and D–F for the contractor side.
        sıraNo += 1
        With xlSht.Range(xlSht.Cells(sıraNo, 1), xlSht.Cells(sıraNo, 3))
            yazıDeğeri = "İDARE"
            .Merge()
            .Value = yazıDeğeri
            .WrapText = True
            .VerticalAlignment = Excel.Constants.xlCenter
            .HorizontalAlignment = Excel.Constants.xlCenter
        End With

        With xlSht.Range(xlSht.Cells(sıraNo, 4), xlSht.Cells(sıraNo, sütunMaxSay))
            yazıDeğeri = "YÜKLENİCİ"
            .Merge()
            .Value = yazıDeğeri
            .WrapText = True
            .VerticalAlignment = Excel.Constants.xlCenter
            .HorizontalAlignment = Excel.Constants.xlCenter
        End With

        ' The administration side lists KurumMüdür above KurumAdı. The contractor side leaves the
        ' cell opposite the manager empty and puts the contractor name opposite KurumAdı.
        sıraNo += 1
        With xlSht.Range(xlSht.Cells(sıraNo, 1), xlSht.Cells(sıraNo, 3))
            yazıDeğeri = KurumMüdür
            .Merge()
            .Value = yazıDeğeri
            .WrapText = True
            .VerticalAlignment = Excel.Constants.xlCenter
            .HorizontalAlignment = Excel.Constants.xlCenter
        End With

        With xlSht.Range(xlSht.Cells(sıraNo, 4), xlSht.Cells(sıraNo, sütunMaxSay))
            yazıDeğeri = ""
            .Merge()
            .Value = yazıDeğeri
            .WrapText = True
            .VerticalAlignment = Excel.Constants.xlCenter
            .HorizontalAlignment = Excel.Constants.xlCenter
        End With

        sıraNo += 1
        With xlSht.Range(xlSht.Cells(sıraNo, 1), xlSht.Cells(sıraNo, 3))
            yazıDeğeri = KurumAdı
            .Merge()
            .Value = yazıDeğeri
            .WrapText = True
            .VerticalAlignment = Excel.Constants.xlCenter
            .HorizontalAlignment = Excel.Constants.xlCenter
        End With

        With xlSht.Range(xlSht.Cells(sıraNo, 4), xlSht.Cells(sıraNo, sütunMaxSay))
            ' This takes whatever the text box currently holds, such as the value İhaleBilgiAl
            ' loaded from yükfirma or firma.
            yazıDeğeri = txtYükleniciAdi.Text
            .Merge()
            .Value = yazıDeğeri
            .WrapText = True
            .VerticalAlignment = Excel.Constants.xlCenter
            .HorizontalAlignment = Excel.Constants.xlCenter
        End With
50:
        xlApp.WindowState = Excel.XlWindowState.xlMaximized    'Excel'i maximum boyutta aç.
        xlSht.Range("A1").Select()
        ' Excel is shown only after all the writing is finished, so the sheet is built while the
        ' window is hidden.
        xlBk.Application.Visible = True    'Excel'in ön plana gelmesini sağlar
100:
        Me.Cursor = Cursors.Default
        Exit Sub
Hata:
        ' The error is reported through RealHata with Err's number and description, and then the
        ' wait cursor set at the start is restored.
        RealHata(Err.Number, Err.Description)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' GridMalzemeler is filtered again each time the text changes, so the visible rows follow the
    ''' current input.
    ''' </summary>
    Private Sub TxtMalzemeAdi_TextChanged(sender As Object, e As EventArgs) Handles TxtMalzemeAdi.TextChanged
        MalzemeAra()
    End Sub

    Sub MalzemeAra()
        ' Any exception while walking the rows is swallowed, and rows not yet reached keep their
        ' previous visibility.
        Try
            For Each satır As DataGridViewRow In GridMalzemeler.Rows
                ' Appending an empty string turns Nothing or DBNull into "", so an empty name cell
                ' matches only an empty filter. Example: typing "ka" keeps "Kalem" (index 0) and
                ' hides "Akasya" (index 1).
                Dim hücreDeğeri As String = satır.Cells(4).Value & ""
                ' The filter checks the name in cell 4 and keeps a row only when that text starts
                ' with the typed text, ignoring case. Empty filter text matches at index 0, so
                ' every row is shown again.
                If hücreDeğeri.IndexOf(TxtMalzemeAdi.Text, StringComparison.InvariantCultureIgnoreCase) = 0 Then
                    satır.Visible = True
                Else
                    satır.Visible = False
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TabControl1_Resize(sender As Object, e As EventArgs) Handles TabControl1.Resize
        Dim w As Integer
        Dim h As Integer

        w = TabControl1.Width
        h = TabControl1.Height
        ' The group box is sized to 17/18 of the tab width and 9/10 of its height, then centred
        ' horizontally while keeping its Y. Example: a 900 × 600 tab gives a size of 850 × 540 and
        ' an X of 450 − 425 = 25. The divisions give Doubles, which are rounded to Integer when
        ' passed to Size and Point.
        GBoxBilgiler.Size = New Size(w - w / 18, h - h / 10)
        GBoxBilgiler.Location = New Point(w / 2 - GBoxBilgiler.Width / 2, GBoxBilgiler.Location.Y)
    End Sub

    Private Sub BtnSözlesmeBilgiGetir_Click(sender As Object, e As EventArgs) Handles BtnSözlesmeBilgiGetir.Click
        SözlesmeMetni()
    End Sub

    Private Sub BtnİhaleBilgiGetir_Click(sender As Object, e As EventArgs) Handles BtnİhaleBilgiGetir.Click
        Dim xSeriNo As String = ""
        With Gridİhaleler
            ' The key comes from column 1 of the selected tender row, while the procedure comes
            ' from TxtihaleUsul, so both must describe the same tender. If no cell is current,
            ' CurrentCell is Nothing and reading RowIndex throws.
            xSeriNo = .Rows(.CurrentCell.RowIndex).Cells(1).Value
            İhaleBilgiAl(TxtihaleUsul.Text, xSeriNo)
        End With
    End Sub

    ''' <summary>
    ''' Only the exact string "22/D (DOĞRUDAN TEMİN)" selects dogrudantemin, matched on serino. Any
    ''' other value, including an empty one, queries ihale on kayitno with the same argument. After
    ''' the header boxes are filled, İhaleMalzemeAl reloads the materials with the unchanged
    ''' arguments.
    ''' </summary>
    Sub İhaleBilgiAl(xİhlUsulü As String, xİhlSeriNo As String)

        If xİhlUsulü = "22/D (DOĞRUDAN TEMİN)" Then

            Dim Sorgu$
            Sorgu = "select * from dogrudantemin where serino=?"
            Dim komut As New ADODB.Command
            komut.ActiveConnection = conn
            komut.CommandText = Sorgu
            ' The key is bound to the single ? placeholder as an input wide string of up to 255
            ' characters, rather than being pasted into the SQL text.
            komut.Parameters.Append(komut.CreateParameter("serino", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 255, xİhlSeriNo))
            rs0 = New ADODB.Recordset
            rs0.Open(komut, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' EOF and BOF together mean no record matched; the text boxes then keep their earlier
            ' contents.
            If rs0.EOF And rs0.BOF Then
            Else
                rs0.MoveFirst()
                ' Every matching record writes to the same boxes, so when several rows match, the
                ' last one read remains.
                While Not rs0.EOF
                    txtSeriNo.Text = rs0.Fields("serino").Value & ""
                    txtİhlKayıtNo.Text = rs0.Fields("kayıtno").Value & ""
                    ' The job description joins tanim and nitelik with a space. A null field
                    ' contributes nothing, so if both are null the result is a single space.
                    txtİsadi.Text = rs0.Fields("tanim").Value & " " & rs0.Fields("nitelik").Value & ""
                    txtYükleniciAdi.Text = rs0.Fields("yükfirma").Value & ""
                    rs0.MoveNext()
                End While
            End If
            ' rs0 is closed and set to Nothing so that the next query can reuse it.
            rs0.Close() : rs0 = Nothing

        Else
            Dim Sorgu$
            Sorgu = "select * from ihale where kayitno=?"
            Dim komut As New ADODB.Command
            komut.ActiveConnection = conn
            komut.CommandText = Sorgu
            komut.Parameters.Append(komut.CreateParameter("kayitno", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 255, xİhlSeriNo))
            rs0 = New ADODB.Recordset
            rs0.Open(komut, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If rs0.EOF And rs0.BOF Then
            Else
                rs0.MoveFirst()
                While Not rs0.EOF
                    ' The tender branch clears txtSeriNo and reads different column names
                    ' (kayitno, adi, firma) from the direct-procurement branch.
                    txtSeriNo.Text = ""
                    txtİhlKayıtNo.Text = rs0.Fields("kayitno").Value & ""
                    txtİsadi.Text = rs0.Fields("adi").Value & ""
                    txtYükleniciAdi.Text = rs0.Fields("firma").Value & ""
                    rs0.MoveNext()
                End While
            End If
            rs0.Close() : rs0 = Nothing

        End If

        İhaleMalzemeAl(xİhlUsulü, xİhlSeriNo)

    End Sub

    ''' <summary>
    ''' GridMalzemeler is rebuilt from scratch for one tender. BtnSatirSil is disabled first and
    ''' re-enabled only when at least one row is added. Direct procurement reads the dtteklifler
    ''' rows for the series number whose status is 'ASIL TEKLİF'; other procedures read ihalemalzeme
    ''' by kayitno.
    ''' </summary>
    Sub İhaleMalzemeAl(xİhlUsulü As String, xİhlSeriNo As String)

        With GridMalzemeler
            .Rows.Clear()
            BtnSatirSil.Enabled = False
        End With

        If xİhlUsulü = "22/D (DOĞRUDAN TEMİN)" Then

            Dim Sorgu$
            Sorgu = "select * from dtteklifler where serino=? and teklifdurumu='ASIL TEKLİF'"
            Dim komut As New ADODB.Command
            komut.ActiveConnection = conn
            komut.CommandText = Sorgu
            komut.Parameters.Append(komut.CreateParameter("serino", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 255, xİhlSeriNo))

            rs = New ADODB.Recordset
            rs.Open(komut, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If rs.EOF And rs.BOF Then
            Else
                With GridMalzemeler
                    rs.MoveFirst()
                    Dim satırNo As Integer
                    While Not rs.EOF
                        ' The new row's number is Rows.Count + 1, shown 1-based in column 0, and
                        ' index satırNo − 1 addresses that same row. For example, with two rows
                        ' already present, the third gets "3" at index 2. Columns 2–6 take cins,
                        ' malkodu, maladi, birim and fiyat, the layout the Excel export and the
                        ' column-4 name filter rely on.
                        satırNo = .Rows.Count + 1
                        .Rows.Add(New String() {satırNo.ToString})
                        .Rows(satırNo - 1).Cells(1).Value = True
                        .Rows(satırNo - 1).Cells(2).Value = rs.Fields("cins").Value & ""
                        .Rows(satırNo - 1).Cells(3).Value = rs.Fields("malkodu").Value & ""
                        .Rows(satırNo - 1).Cells(4).Value = rs.Fields("maladi").Value & ""
                        .Rows(satırNo - 1).Cells(5).Value = rs.Fields("birim").Value & ""
                        .Rows(satırNo - 1).Cells(6).Value = rs.Fields("fiyat").Value & ""
                        BtnSatirSil.Enabled = True
                        satırNo += 1
                        ' CBoxCins is overwritten for each record, so it ends up holding the last
                        ' record's cins.
                        CBoxCins.Text = rs.Fields("cins").Value & ""
                        rs.MoveNext()
                    End While
                End With
            End If
            rs.Close() : rs = Nothing

        Else

            Dim Sorgu$
            Sorgu = "select * from ihalemalzeme where kayitno=?"
            Dim komut As New ADODB.Command
            komut.ActiveConnection = conn
            komut.CommandText = Sorgu
            komut.Parameters.Append(komut.CreateParameter("kayitno", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 255, xİhlSeriNo))

            rs = New ADODB.Recordset
            rs.Open(komut, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If rs.EOF And rs.BOF Then
            Else
                With GridMalzemeler
                    rs.MoveFirst()
                    Dim satırNo As Integer
                    While Not rs.EOF
                        ' This uses the same row layout as the direct-procurement branch, so rows
                        ' from either source look the same to the export and the filter.
                        satırNo = .Rows.Count + 1
                        .Rows.Add(New String() {satırNo.ToString})
                        .Rows(satırNo - 1).Cells(1).Value = True
                        .Rows(satırNo - 1).Cells(2).Value = rs.Fields("cins").Value & ""
                        .Rows(satırNo - 1).Cells(3).Value = rs.Fields("malkodu").Value & ""
                        .Rows(satırNo - 1).Cells(4).Value = rs.Fields("maladi").Value & ""
                        .Rows(satırNo - 1).Cells(5).Value = rs.Fields("birim").Value & ""
                        .Rows(satırNo - 1).Cells(6).Value = rs.Fields("fiyat").Value & ""
                        BtnSatirSil.Enabled = True
                        satırNo += 1
                        CBoxCins.Text = rs.Fields("cins").Value & ""
                        rs.MoveNext()
                    End While
                End With
            End If
            rs.Close() : rs = Nothing

        End If

    End Sub

End Class
