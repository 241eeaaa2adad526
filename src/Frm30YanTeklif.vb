''' <summary>
''' A side offer: the main offer's items of the serial with each unit price raised by the given
''' percentage, editable, saved under the side offer's firm and status.
''' </summary>
Public Class Frm30YanTeklif
    Inherits Frm30AsilTeklif

    Private ReadOnly Fazla As Double

    Public Sub New(xDTserino As String, xMalCinsi As String, xFirma As String, xTeklifDurumu As String, xFazla As Double)
        MyBase.New(xDTserino, xMalCinsi, xFirma, xTeklifDurumu)
        Fazla = xFazla
    End Sub

    Protected Overrides Sub KalemleriYükle()
        rs = New ADODB.Recordset
        rs.Open(Komut("select * from dtteklifler where serino=? and teklifdurumu=?", DTserino, "ASIL TEKLİF"), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Do While Not rs.EOF
            SatırEkle(rs.Fields("cins").Value & "", rs.Fields("malkodu").Value & "", rs.Fields("maladi").Value & "", rs.Fields("birim").Value & "",
                      CDbl(rs.Fields("miktar").Value), CDbl(rs.Fields("fiyat").Value) * (1 + Fazla / 100))
            rs.MoveNext()
        Loop
        rs.Close()
        rs = Nothing
    End Sub
End Class
