Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
''' <summary>
''' Holds the shared licensing state and builds the program's identity code. PrgKodÜret encodes
''' today's date into BTkodu, fills PswKrmkodu and PrgKodu through the random helpers, then joins
''' the three into UidKodu, so those helpers must run before the join. HDDseriNo reads a drive's
''' volume serial as hex. PswKurumKoduKaydet writes an institution code into the kurum table.
''' Sifrele and SifreCöz convert text to and from dash-separated character codes, and DemoKontrol
''' shows DemoBoolean on the main form.
''' </summary>
Module ihaleModülPssw

    Public RandomNumber

    Public sayi As Double
    Public di As Double
    Public kod As Double

    Public RandomSayı, Lisans1 As String
    Public Lisans2 As String

    Public DemoBoolean As Boolean

    Public BaşTarih As String
    Public BitTarih As String

    Public KalanGünSayısı As Int32

    Public SonTarih As String

    Public LisansGünFarkı As Int32

    Public SonkulTarih As String


    Public UidYolu As String
    Public UidKodu As String
    Public PswKrmkodu As String
    Public BTkodu As String
    Public PrgKodu As String
    Public HDkodu As String

    Public LsnKod1 As String
    Public LsnKod2 As String
    Public HDSeriNo As String
    Public LsnTarih As Double
    Public TarihHatalı As Boolean
    Function HDDseriNo(ByVal SPath As String) As String
        Dim FSO As Object
        FSO = CreateObject("Scripting.FileSystemObject")
        Dim fso1
        Dim strDrive As Integer

        ' GetDriveName reduces the path to its drive, and a drive that is not ready yields -1,
        ' which formats as "FFFFFFFF".
        fso1 = FSO.GetDrive(FSO.GetDriveName(SPath))
        With fso1
            If .IsReady Then
                strDrive = .SerialNumber
            Else
                strDrive = -1
            End If
        End With
        Return strDrive.ToString("X2")
    End Function
    Sub PswKurumKoduKaydet(ByVal xKrmKodu As String)
        Dim sqlKahvalti As String
        sqlKahvalti = "select * from kurum"
        rs = New ADODB.Recordset
        rs.Open(sqlKahvalti, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' When EOF and BOF are both true the table is empty, so a row is added; otherwise the
        ' current first row's kurumkodu is overwritten.
        If rs.EOF = True And rs.BOF = True Then
            rs.AddNew()
            rs.Fields("kurumkodu").Value = xKrmKodu
            rs.Update()
        Else
            rs.Fields("kurumkodu").Value = xKrmKodu
            rs.Update()
        End If
        rs.Close()
        rs = Nothing

    End Sub

    '********PROGRAM RANDOM KODU ÜRETME*******
    Sub PrgKodÜret()
        On Error GoTo hata
        Dim yıl, ay, gun As String

        yıl = Now.Year
        ay = Now.Month
        gun = Now.Day

        ' The month and day become unpadded strings such as "3", so padding keeps the date at a
        ' fixed eight-character yyyymmdd form.
        If Len(ay) < 2 Then
            ay = "0" & ay
        End If

        If Len(gun) < 2 Then
            gun = "0" & gun
        End If

        Dim t As String = yıl & ay & gun
        Dim i As Integer
        Dim s As String
        BTkodu = ""
        For i = 1 To Len(t)
            s = Mid(t, i, 1)
            ' Adding 17 to a digit's code maps '0' (48) to 'A' (65), so each digit becomes a
            ' letter from A to J.
            s = Chr(Asc(s) + 17)
            BTkodu = BTkodu & s

        Next i

        KurumKoduüret()
        ProgramKoduüret()
        UidKodu = PswKrmkodu & "-" & BTkodu & "-" & PrgKodu
        Exit Sub

hata:
        RealHata(Err.Number, Err.Description)
    End Sub
    '****PROGRAMIN DEMO LİSANSLI OLMA DURUMUNU DENETLEME*****
    Sub DemoKontrol()
        ' A true DemoBoolean shows the licensed label in green; false shows DEMO in red.
        If DemoBoolean Then
            AnaFrm.LBLdemo.Text = "LİSANSLI"
            AnaFrm.LBLdemo.ForeColor = System.Drawing.Color.Green
        Else
            AnaFrm.LBLdemo.Text = "DEMO"
            AnaFrm.LBLdemo.ForeColor = System.Drawing.Color.Red
        End If
    End Sub
    Function Sifrele(ByVal Passw As String)
        Dim L2 As String = ""
        Dim L3 As String = ""
        For i As Integer = 1 To Len(Passw)

            ' Each character becomes its code followed by "-", so "AB" gives "65-66-".
            L2 = Asc(Mid(Passw, i, 1)) & "-"
            L3 = L3 & L2
        Next

        Return L3

    End Function
    Function SifreCöz(ByVal Passw As String)
        Dim L2 As String = ""
        Dim L3 As String = ""
        Dim b As Integer = 1

        For i As Integer = 1 To Len(Passw)
            If Mid(Passw, i, 1) = "-" Then

                ' The text between the previous dash and this one is read as a character code, so
                ' anything after the last dash is ignored.
                L2 = Chr(CInt(Mid(Passw, b, i - b)))
                b = i + 1

                L3 = L3 & L2

            End If
        Next

        Return L3

    End Function
    Sub ProgramKoduüret()

        PrgKodu = RastgeleSayı(100000000, 999999999)

    End Sub
    Sub KurumKoduüret()
        PswKrmkodu = RastgeleSayı(100000, 999999)

    End Sub
    Private Function RastgeleSayı(ByVal enAz As Integer, ByVal enCok As Integer) As Integer
        Dim aralik As UInteger = CUInt(enCok - enAz)
        ' sinir is the largest multiple of aralik within the UInteger range, and values at or
        ' above it are redrawn so the modulo is not biased.
        Dim sinir As UInteger = UInteger.MaxValue - (UInteger.MaxValue Mod aralik)
        Dim tampon(3) As Byte
        Dim deger As UInteger
        Using rng As New System.Security.Cryptography.RNGCryptoServiceProvider()
            Do
                rng.GetBytes(tampon)
                deger = BitConverter.ToUInt32(tampon, 0)
            Loop While deger >= sinir
        End Using
        ' The result runs from enAz to enCok minus one, so 100000 to 999999 never yields 999999.
        Return CInt(enAz + (deger Mod aralik))
    End Function

End Module
