' Stand-in for ADO's Connection over Jet 4.0 (Windows COM that cannot be had here): the database
' named by "Data Source=" is a SQLite file, made when missing; Jet's provider and password parts
' are ignored.
Imports Mono.Data.Sqlite

Public Class Connection
    Friend Baglanti As SqliteConnection

    Public Sub Open(ConnectionString As String)
        Dim yol As String = ""
        For Each parca As String In ConnectionString.Split(";"c)
            If parca.Trim.StartsWith("Data Source=", StringComparison.OrdinalIgnoreCase) Then
                yol = parca.Trim.Substring(12).Trim.Replace("\"c, IO.Path.DirectorySeparatorChar)
            End If
        Next
        Baglanti = New SqliteConnection("Data Source=" & yol & ";Pooling=False")
        Baglanti.Open()
    End Sub

    Public Sub Close()
        If Baglanti IsNot Nothing Then Baglanti.Dispose()
        Baglanti = Nothing
    End Sub

    Public Sub Execute(CommandText As String)
        Komut(CommandText, Nothing).ExecuteNonQuery()
    End Sub

    ''' <summary>Only adSchemaTables is asked for: one row a table, its name in TABLE_NAME.</summary>
    Public Function OpenSchema(Schema As SchemaEnum) As Recordset
        ' The Schema argument is ignored, so every call gives the table list, while ADO returns a
        ' different rowset for each schema kind.
        Dim tablolar As New Recordset
        tablolar.Open("select name as TABLE_NAME from sqlite_master where type='table'", Me)
        Return tablolar
    End Function

    Friend Function Komut(metin As String, degerler As IEnumerable(Of Object)) As SqliteCommand
        Dim k As SqliteCommand = Baglanti.CreateCommand()
        k.CommandText = metin
        If degerler IsNot Nothing Then
            For Each deger As Object In degerler
                k.Parameters.Add(New SqliteParameter With {.Value = deger})
            Next
        End If
        Return k
    End Function
End Class

Public Class Command
    Public Property ActiveConnection As Connection
    Public Property CommandText As String
    Public ReadOnly Property Parameters As New Parameters

    Public Function CreateParameter(Name As String, Type As DataTypeEnum, Direction As ParameterDirectionEnum, Size As Integer, Value As Object) As Parameter
        ' Type, Direction and Size are dropped here, while ADO keeps them on the Parameter.
        Return New Parameter With {.Name = Name, .Value = Value}
    End Function

    Public Sub Execute()
        ' Nothing is returned, whereas ADO's Command.Execute gives a Recordset.
        ActiveConnection.Komut(CommandText, Parameters.Degerler).ExecuteNonQuery()
    End Sub
End Class

Public Class Parameters
    Private ReadOnly liste As New List(Of Parameter)
    Public Sub Append(Parameter As Parameter)
        liste.Add(Parameter)
    End Sub
    Friend Function Degerler() As IEnumerable(Of Object)
        Return liste.Select(Function(p) p.Value)
    End Function
End Class

Public Class Parameter
    Public Property Name As String
    Public Property Value As Object
End Class

Public Enum CursorTypeEnum
    adOpenDynamic = 2
End Enum

Public Enum LockTypeEnum
    adLockOptimistic = 3
End Enum

Public Enum DataTypeEnum
    adVarWChar = 202
End Enum

Public Enum ParameterDirectionEnum
    adParamInput = 1
End Enum

Public Enum SchemaEnum
    adSchemaTables = 20
End Enum

Public Enum ObjectStateEnum
    adStateClosed = 0
    adStateOpen = 1
End Enum

Public Enum EditModeEnum
    adEditNone = 0
    adEditInProgress = 1
    adEditAdd = 2
End Enum
