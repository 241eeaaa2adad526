''' <summary>
''' An approximate cost: made like a side offer, from the main offer's items raised by the given
''' percentage, and saved in dtmaliyet.
''' </summary>
Public Class Frm30Maliyet1
    Inherits Frm30YanTeklif

    Public Sub New(xDTserino As String, xMalCinsi As String, xFirma As String, xTeklifDurumu As String, xFazla As Double)
        MyBase.New(xDTserino, xMalCinsi, xFirma, xTeklifDurumu, xFazla)
        Tablo = "dtmaliyet"
    End Sub
End Class
