' Stand-in for ADO's Recordset over Jet 4.0 (Windows COM that cannot be had here). A SELECT's rows
' are read from SQLite when it is opened; AddNew/Update write the current row back into the table
' of the SELECT, and any other statement is run as it is. Field names match whatever their case,
' and every value put into a field is stored as its text, as Jet does with Text columns.
Imports System.Text.RegularExpressions

Public Class Recordset
    Private baglanti As Connection
    Private tablo As String
    Private satırlar As New List(Of Object())
    Private ilkDegerler As Object()
    Private yeniSatır, degisti, açık As Boolean
    Private konum, eklemedenÖnce As Integer
    Public ReadOnly Property Fields As New Fields(Me)

    Public Sub Open(Source As Object, Optional ActiveConnection As Object = Nothing, Optional CursorType As CursorTypeEnum = CursorTypeEnum.adOpenDynamic, Optional LockType As LockTypeEnum = LockTypeEnum.adLockOptimistic, Optional Options As Integer = -1)
        Dim metin As String, degerler As IEnumerable(Of Object) = Nothing
        If TypeOf Source Is Command Then
            Dim komut As Command = Source
            baglanti = komut.ActiveConnection
            metin = komut.CommandText
            degerler = komut.Parameters.Degerler
        Else
            baglanti = ActiveConnection
            metin = Source
        End If
        satırlar.Clear() : Fields.Adlar.Clear()
        konum = 0 : yeniSatır = False : degisti = False
        Using komut = baglanti.Komut(metin, degerler)
            If Not metin.TrimStart.StartsWith("select", StringComparison.OrdinalIgnoreCase) Then
                komut.ExecuteNonQuery()
                Exit Sub
            End If
            tablo = Regex.Match(metin, "\bfrom\s+(\S+)", RegexOptions.IgnoreCase).Groups(1).Value
            Using okuyucu = komut.ExecuteReader()
                For i As Integer = 0 To okuyucu.FieldCount - 1
                    Fields.Adlar.Add(okuyucu.GetName(i))
                Next
                While okuyucu.Read()
                    Dim satır(okuyucu.FieldCount - 1) As Object
                    okuyucu.GetValues(satır)
                    satırlar.Add(satır)
                End While
            End Using
        End Using
        ilkDegerler = If(satırlar.Count > 0, satırlar(0).Clone, Nothing)
        açık = True
    End Sub

    ''' <summary>Open only after a SELECT: a statement that returns no rows leaves it closed.</summary>
    Public ReadOnly Property State As ObjectStateEnum
        Get
            Return If(açık, ObjectStateEnum.adStateOpen, ObjectStateEnum.adStateClosed)
        End Get
    End Property

    Public ReadOnly Property EditMode As EditModeEnum
        Get
            Return If(yeniSatır, EditModeEnum.adEditAdd, If(degisti, EditModeEnum.adEditInProgress, EditModeEnum.adEditNone))
        End Get
    End Property

    Public ReadOnly Property EOF As Boolean
        Get
            Return konum >= satırlar.Count
        End Get
    End Property

    Public ReadOnly Property BOF As Boolean
        Get
            Return konum < 0 OrElse satırlar.Count = 0
        End Get
    End Property

    Public Sub MoveFirst()
        Git(0)
    End Sub

    Public Sub MoveNext()
        Git(konum + 1)
    End Sub

    ''' <summary>As in ADO, leaving a changed row writes it first.</summary>
    Private Sub Git(yeniKonum As Integer)
        Update()
        konum = yeniKonum
        ilkDegerler = If(EOF, Nothing, satırlar(konum).Clone)
    End Sub

    Public Sub AddNew()
        Update()
        Dim satır(Fields.Count - 1) As Object
        For i As Integer = 0 To satır.Length - 1
            satır(i) = DBNull.Value
        Next
        satırlar.Add(satır)
        eklemedenÖnce = konum
        konum = satırlar.Count - 1
        yeniSatır = True
    End Sub

    ''' <summary>Drops the row that AddNew added, going back to the row before it, or the changes of the current row.</summary>
    Public Sub CancelUpdate()
        If yeniSatır Then
            satırlar.RemoveAt(konum)
            konum = eklemedenÖnce
        ElseIf degisti Then
            satırlar(konum) = ilkDegerler.Clone
        End If
        yeniSatır = False : degisti = False
    End Sub

    Public Sub Update()
        If Not (yeniSatır OrElse degisti) Then Exit Sub
        Dim satır As Object() = satırlar(konum)
        Dim sütunlar As String() = Fields.Adlar.Select(Function(ad) "[" & ad & "]").ToArray
        Dim sql As String
        Dim degerler As New List(Of Object)(satır)
        If yeniSatır Then
            sql = "insert into " & tablo & " (" & String.Join(",", sütunlar) & ") values (" &
                String.Join(",", sütunlar.Select(Function(s) "?")) & ")"
        Else
            ' The row is found again by the values it was read with.
            sql = "update " & tablo & " set " & String.Join(",", sütunlar.Select(Function(s) s & "=?")) &
                " where rowid=(select rowid from " & tablo & " where " &
                String.Join(" and ", sütunlar.Select(Function(s) s & " is ?")) & " limit 1)"
            degerler.AddRange(ilkDegerler)
        End If
        Using komut = baglanti.Komut(sql, degerler)
            komut.ExecuteNonQuery()
        End Using
        yeniSatır = False : degisti = False
        ilkDegerler = satır.Clone
    End Sub

    Public Sub Close()
        satırlar.Clear()
        konum = 0 : yeniSatır = False : degisti = False : açık = False
    End Sub

    ''' <summary>rs!ad reads the value of the field ad.</summary>
    Default Public ReadOnly Property Item(Name As String) As Object
        Get
            Return Fields(Name).Value
        End Get
    End Property

    Friend Property Deger(sıra As Integer) As Object
        Get
            Return satırlar(konum)(sıra)
        End Get
        Set(value As Object)
            satırlar(konum)(sıra) = If(value Is Nothing OrElse IsDBNull(value), DBNull.Value, CStr(value))
            degisti = True
        End Set
    End Property
End Class

Public Class Fields
    Private ReadOnly kayıtlar As Recordset
    Friend ReadOnly Adlar As New List(Of String)

    Friend Sub New(xKayıtlar As Recordset)
        kayıtlar = xKayıtlar
    End Sub

    Public ReadOnly Property Count As Integer
        Get
            Return Adlar.Count
        End Get
    End Property

    ''' <summary>A field by its place or by its name, whatever the case of the name.</summary>
    Default Public ReadOnly Property Item(Index As Object) As Field
        Get
            Dim sıra As Integer
            If TypeOf Index Is String Then
                sıra = Adlar.FindIndex(Function(ad) String.Equals(ad, Index, StringComparison.OrdinalIgnoreCase))
                If sıra < 0 Then Throw New ArgumentException("Item cannot be found in the collection: " & Index)
            Else
                sıra = Index
            End If
            Return New Field(kayıtlar, Adlar(sıra), sıra)
        End Get
    End Property
End Class

Public Class Field
    Private ReadOnly kayıtlar As Recordset
    Private ReadOnly sıra As Integer
    Public ReadOnly Property Name As String

    Friend Sub New(xKayıtlar As Recordset, xAd As String, xSıra As Integer)
        kayıtlar = xKayıtlar : Name = xAd : sıra = xSıra
    End Sub

    Public Property Value As Object
        Get
            Return kayıtlar.Deger(sıra)
        End Get
        Set(value As Object)
            kayıtlar.Deger(sıra) = value
        End Set
    End Property
End Class
