''' <summary>
''' The items of one offer of a direct procurement record: quantity and unit price are entered, the
''' KDV rate comes from the material, and the rows are saved in dtteklifler under the serial and the
''' offer's status (ASIL TEKLİF, YAN TEKLİF 1/2) or, for the approximate costs, in dtmaliyet.
''' </summary>
Public Class Frm30AsilTeklif
    Protected DTserino, Firma, TeklifDurumu As String
    Protected Tablo As String = "dtteklifler"

    Public Sub New(xDTserino As String, xMalCinsi As String, xFirma As String, xTeklifDurumu As String)
        InitializeComponent()
        DTserino = xDTserino
        Firma = xFirma
        TeklifDurumu = xTeklifDurumu
        Text = xTeklifDurumu & " : " & xFirma
    End Sub

    Private Sub Frm30AsilTeklif_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = AnaFrm.Icon
        KalemleriYükle()
        For i As Integer = 0 To GridKalemler.Rows.Count - 1
            SatırHesapla(i)
        Next
    End Sub

    ''' <summary>
    ''' The record's materials, with the quantities and prices this offer already holds.
    ''' </summary>
    Protected Overridable Sub KalemleriYükle()
        rs = New ADODB.Recordset
        rs.Open(Komut("select * from dtmalzemeler where serino=?", DTserino), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Do While Not rs.EOF
            SatırEkle(rs.Fields("cins").Value & "", rs.Fields("malkodu").Value & "", rs.Fields("maladi").Value & "", rs.Fields("birim").Value & "", 0, 0)
            rs.MoveNext()
        Loop
        rs.Close()
        rs = New ADODB.Recordset
        rs.Open(Komut("select * from " & Tablo & " where serino=? and teklifdurumu=?", DTserino, TeklifDurumu), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Do While Not rs.EOF
            For Each satır As DataGridViewRow In GridKalemler.Rows
                If satır.Cells(2).Value = rs.Fields("malkodu").Value & "" Then
                    satır.Cells(5).Value = Sayı(rs.Fields("miktar").Value)
                    satır.Cells(6).Value = Sayı(rs.Fields("fiyat").Value)
                End If
            Next
            rs.MoveNext()
        Loop
        rs.Close()
        rs = Nothing
    End Sub

    Protected Sub SatırEkle(xCins As String, xMalKodu As String, xMalAdı As String, xBirim As String, xMiktar As Double, xFiyat As Double)
        With GridKalemler
            .Rows.Add(.Rows.Count + 1, xCins, xMalKodu, xMalAdı, xBirim, xMiktar, xFiyat, KDVoranıAl(xMalKodu))
        End With
    End Sub

    ''' <summary>The material's KDV rate; 1 when it has none, as the tender screens take it.</summary>
    Private Function KDVoranıAl(xMalKodu As String) As Double
        KDVoranıAl = 1
        rs2 = New ADODB.Recordset
        rs2.Open(Komut("select * from malzeme where kodu=?", xMalKodu), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Do While Not rs2.EOF
            If rs2.Fields("kdv").Value & "" <> "" Then KDVoranıAl = CDbl(rs2.Fields("kdv").Value)
            rs2.MoveNext()
        Loop
        rs2.Close()
        rs2 = Nothing
    End Function

    Protected Function Komut(xSorgu As String, ParamArray xDegerler() As String) As ADODB.Command
        Komut = New ADODB.Command
        Komut.ActiveConnection = conn
        Komut.CommandText = xSorgu
        For Each xDeger As String In xDegerler
            Komut.Parameters.Append(Komut.CreateParameter("", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(xDeger)), xDeger & ""))
        Next
    End Function

    Private Sub GridKalemler_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles GridKalemler.CellEndEdit
        SatırHesapla(e.RowIndex)
    End Sub

    ''' <summary>
    ''' tutar = miktar × fiyat (both as shown, to 2 places), KDV = tutar × oran / 100, toplam =
    ''' tutar + KDV, each to 2 places.
    ''' </summary>
    Private Sub SatırHesapla(xSatır As Integer)
        With GridKalemler.Rows(xSatır)
            Dim Miktar As Double = Math.Round(Sayı(.Cells(5).Value), 2)
            Dim Fiyat As Double = Math.Round(Sayı(.Cells(6).Value), 2)
            Dim Tutar As Double = Miktar * Fiyat
            Dim KDV As Double = Tutar * CDbl(.Cells(7).Value) / 100
            .Cells(5).Value = Miktar
            .Cells(6).Value = Fiyat
            .Cells(8).Value = Math.Round(Tutar, 2)
            .Cells(9).Value = Math.Round(KDV, 2)
            .Cells(10).Value = Math.Round(Tutar + KDV, 2)
        End With
        LBLtoplam.Text = "TOPLAM : " & GridKalemler.Rows.Cast(Of DataGridViewRow).Sum(Function(r) Sayı(r.Cells(10).Value)).ToString("N")
    End Sub

    ''' <summary>
    ''' Replaces the offer's rows of the serial and status, whatever firm they were saved under,
    ''' with one row a material.
    ''' </summary>
    Private Sub BtnKaydet_Click(sender As Object, e As EventArgs) Handles BtnKaydet.Click
        Komut("delete from " & Tablo & " where serino=? and teklifdurumu=?", DTserino, TeklifDurumu).Execute()
        rs = New ADODB.Recordset
        rs.Open(Komut("select * from " & Tablo & " where serino=? and teklifdurumu=?", DTserino, TeklifDurumu), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        For Each satır As DataGridViewRow In GridKalemler.Rows
            rs.AddNew()
            rs.Fields("serino").Value = DTserino
            rs.Fields("firma").Value = Firma
            rs.Fields("teklifdurumu").Value = TeklifDurumu
            rs.Fields("cins").Value = satır.Cells(1).Value
            rs.Fields("malkodu").Value = satır.Cells(2).Value
            rs.Fields("maladi").Value = satır.Cells(3).Value
            rs.Fields("birim").Value = satır.Cells(4).Value
            rs.Fields("miktar").Value = satır.Cells(5).Value
            rs.Fields("fiyat").Value = satır.Cells(6).Value
            rs.Fields("kdvoranı").Value = satır.Cells(7).Value
            rs.Fields("tutar").Value = satır.Cells(8).Value
            rs.Fields("kdvtutar").Value = satır.Cells(9).Value
            rs.Fields("toptutar").Value = satır.Cells(10).Value
            rs.Update()
        Next
        rs.Close()
        rs = Nothing
        DialogResult = DialogResult.OK
    End Sub
End Class
