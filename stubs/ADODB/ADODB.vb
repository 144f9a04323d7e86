' Stand-in for ADODB.Recordset, Fields, Field, Command, Parameters and Parameter (classic ADO): a Recordset holds
' its rows in memory; one opened on "Select * from T …" writes AddNew and Update back to T by the row's rowid.
Imports System.Text.RegularExpressions

Namespace ADODB
    Public Class Recordset
        Private Bağlantı As Connection
        Private Kaynak As String            ' the table behind "Select * from T …", or Nothing
        Friend Adlar As New List(Of String)
        Private Okunan As New List(Of Object()), Bekleyen As Mono.Data.Sqlite.SqliteCommand
        Private RowIdler As New List(Of Long)
        Private Konum As Integer
        Private Yeni As Boolean
        Private Değişen As New HashSet(Of Integer)
        Private Açık As Boolean
        Private Özgün As Object(), ÖncekiKonum As Integer   ' the row before its first change; the row before AddNew

        ' Source is Jet SQL or a Command with "?" parameters; a statement that gives no rows is run and leaves
        ' the recordset closed. The cursor and lock types are not needed: every recordset can move both ways.
        Public Sub Open(Optional Source As Object = Nothing, Optional ActiveConnection As Object = Nothing, Optional CursorType As CursorTypeEnum = CursorTypeEnum.adOpenUnspecified, Optional LockType As LockTypeEnum = LockTypeEnum.adLockUnspecified, Optional Options As Integer = -1)
            Dim sql As Object = Source, değerler As Parameters = Nothing, c As Connection = ActiveConnection
            If TypeOf Source Is Command Then
                sql = Source.CommandText : değerler = Source.Parameters : c = Source.ActiveConnection
            End If
            If Not Regex.IsMatch(sql, "^\s*select\s", RegexOptions.IgnoreCase) OrElse Regex.IsMatch(sql, "^\s*select\s.*?\sinto\s", RegexOptions.IgnoreCase Or RegexOptions.Singleline) Then
                c.Çalıştır(sql, değerler)
                Return
            End If
            Dim m As Match = Regex.Match(sql, "^\s*select\s+\*\s+from\s+(\[[^\]]+\]|[^\s\[;]+)(\s+where\s.*)?\s*;?\s*$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            Dim tablo As String = Nothing
            If m.Success Then
                tablo = c.Tablo(m.Groups(1).Value)
                sql = "SELECT rowid, * FROM " & m.Groups(1).Value & m.Groups(2).Value
            End If
            Yükle(c, c.Komut(c.Çevir(sql), değerler), tablo)
        End Sub

        ' The column names are read at once, the rows when first needed (many callers only look at the names).
        Friend Sub Yükle(c As Connection, komut As Mono.Data.Sqlite.SqliteCommand, tablo As String)
            Close()
            Bağlantı = c : Kaynak = tablo : Bekleyen = komut : Açık = True
            Using r = komut.ExecuteReader()
                For i As Integer = If(tablo Is Nothing, 0, 1) To r.FieldCount - 1 : Adlar.Add(r.GetName(i)) : Next
            End Using
            Konum = 0
        End Sub

        Private ReadOnly Property Satırlar As List(Of Object())
            Get
                If Bekleyen IsNot Nothing Then
                    Dim ilk As Integer = If(Kaynak Is Nothing, 0, 1)
                    Using r = Bekleyen.ExecuteReader()
                        While r.Read()
                            Dim satır(r.FieldCount - 1) As Object
                            r.GetValues(satır)
                            If ilk = 1 Then RowIdler.Add(CLng(satır(0)))
                            Okunan.Add(satır.Skip(ilk).ToArray())
                        End While
                    End Using
                    Bekleyen = Nothing
                End If
                Return Okunan
            End Get
        End Property

        Public ReadOnly Property Fields As New Fields(Me)

        Default Public ReadOnly Property Item(Index As Object) As Field
            Get
                Return Fields(Index)
            End Get
        End Property

        Public ReadOnly Property EOF As Boolean
            Get
                Return Konum >= Satırlar.Count
            End Get
        End Property

        Public ReadOnly Property BOF As Boolean
            Get
                Return Konum < 0 OrElse Satırlar.Count = 0
            End Get
        End Property

        ' As in ADO, leaving a row that has changes saves them first.
        Public Sub MoveFirst()
            Kaydet()
            Konum = 0
        End Sub

        Public Sub MoveNext()
            Kaydet()
            If EOF Then Throw New InvalidOperationException("Either BOF or EOF is True, or the current record has been deleted.")
            Konum += 1
        End Sub

        Public Sub AddNew()
            Yazılabilir()
            Kaydet()
            ÖncekiKonum = Konum
            Satırlar.Add(Enumerable.Repeat(Of Object)(DBNull.Value, Adlar.Count).ToArray())
            RowIdler.Add(0)
            Konum = Satırlar.Count - 1
            Yeni = True
        End Sub

        Public Sub Update()
            Yazılabilir()
            Dim kolonlar = Değişen.OrderBy(Function(i) i).ToList()
            Dim k = Bağlantı.Komut("", Nothing)
            For Each i As Integer In kolonlar
                k.Parameters.Add(New Mono.Data.Sqlite.SqliteParameter With {.Value = Satırlar(Konum)(i)})
            Next
            Dim sütunlar = kolonlar.Select(Function(i) Connection.Tırnakla(Adlar(i)))
            If Yeni Then
                k.CommandText = "INSERT INTO " & Connection.Tırnakla(Kaynak) &
                    If(kolonlar.Count = 0, " DEFAULT VALUES", " (" & String.Join(", ", sütunlar) & ") VALUES (" & String.Join(", ", sütunlar.Select(Function(a) "?")) & ")")
                k.ExecuteNonQuery()
                RowIdler(Konum) = CLng(Bağlantı.Komut("SELECT last_insert_rowid()", Nothing).ExecuteScalar())
            ElseIf kolonlar.Count > 0 Then
                k.CommandText = "UPDATE " & Connection.Tırnakla(Kaynak) & " SET " & String.Join(", ", sütunlar.Select(Function(a) a & " = ?")) & " WHERE rowid = " & RowIdler(Konum)
                k.ExecuteNonQuery()
            End If
            Yeni = False
            Değişen.Clear()
        End Sub

        Public Sub Close()
            Okunan.Clear() : RowIdler.Clear() : Adlar.Clear() : Değişen.Clear()
            Bekleyen = Nothing
            Yeni = False : Açık = False
        End Sub

        Public ReadOnly Property State As ObjectStateEnum
            Get
                Return If(Açık, ObjectStateEnum.adStateOpen, ObjectStateEnum.adStateClosed)
            End Get
        End Property

        Public ReadOnly Property EditMode As EditModeEnum
            Get
                Return If(Yeni, EditModeEnum.adEditAdd, If(Değişen.Count > 0, EditModeEnum.adEditInProgress, EditModeEnum.adEditNone))
            End Get
        End Property

        ' Drops the row that AddNew began, or puts back the current row's values as they were.
        Public Sub CancelUpdate()
            If Yeni Then
                Satırlar.RemoveAt(Konum) : RowIdler.RemoveAt(Konum) : Konum = ÖncekiKonum
            ElseIf Değişen.Count > 0 Then
                Satırlar(Konum) = Özgün
            End If
            Yeni = False
            Değişen.Clear()
        End Sub

        Private Sub Kaydet()
            If Yeni OrElse Değişen.Count > 0 Then Update()
        End Sub

        Private Sub Yazılabilir()
            If Kaynak Is Nothing Then Throw New InvalidOperationException("Current Recordset does not support updating.")
        End Sub

        Friend Function Değer(i As Integer) As Object
            If EOF OrElse BOF Then Throw New InvalidOperationException("Either BOF or EOF is True, or the current record has been deleted.")
            Return Satırlar(Konum)(i)
        End Function

        Friend Sub DeğerYaz(i As Integer, yazılan As Object)
            Yazılabilir()
            Değer(i)
            If Not Yeni AndAlso Değişen.Count = 0 Then Özgün = Satırlar(Konum).Clone()
            Satırlar(Konum)(i) = Connection.Metin(yazılan)
            Değişen.Add(i)
        End Sub
    End Class

    Public Class Fields
        Private ReadOnly Kayıtlar As Recordset

        Friend Sub New(rs As Recordset)
            Kayıtlar = rs
        End Sub

        ' By position, or by name in any case.
        Default Public ReadOnly Property Item(Index As Object) As Field
            Get
                Dim i As Integer
                If TypeOf Index Is String Then
                    Dim ad As String = Connection.Katla(Index)
                    i = Kayıtlar.Adlar.FindIndex(Function(x) Connection.Katla(x) = ad)
                Else
                    i = CInt(Index)
                End If
                If i < 0 OrElse i >= Count Then Throw New IndexOutOfRangeException("Item cannot be found in the collection corresponding to the requested name or ordinal.")
                Return New Field(Kayıtlar, i)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return Kayıtlar.Adlar.Count
            End Get
        End Property
    End Class

    Public Class Field
        Private ReadOnly Kayıtlar As Recordset, Sıra As Integer

        Friend Sub New(rs As Recordset, i As Integer)
            Kayıtlar = rs : Sıra = i
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return Kayıtlar.Adlar(Sıra)
            End Get
        End Property

        ' Null reads as DBNull. A value written becomes text (the columns are Text) and is saved by Update.
        Public Property Value As Object
            Get
                Return Kayıtlar.Değer(Sıra)
            End Get
            Set(value As Object)
                Kayıtlar.DeğerYaz(Sıra, value)
            End Set
        End Property
    End Class

    Public Class Command
        Public Property ActiveConnection As Connection
        Public Property CommandText As String
        Public ReadOnly Property Parameters As New Parameters

        Public Function CreateParameter(Optional Name As String = "", Optional Type As DataTypeEnum = DataTypeEnum.adVarWChar, Optional Direction As ParameterDirectionEnum = ParameterDirectionEnum.adParamInput, Optional Size As Integer = 0, Optional Value As Object = Nothing) As Parameter
            ' Only Value is kept here. Name, Type, Direction and Size are ignored, whereas ADO's
            ' CreateParameter sets them all on the new Parameter.
            Return New Parameter With {.Value = Value}
        End Function

        ' Runs a statement that gives no rows.
        Public Sub Execute()
            ' This returns nothing. ADO's Command.Execute returns a Recordset, so a caller that
            ' needs rows must open a Recordset on the Command instead.
            ActiveConnection.Çalıştır(CommandText, Parameters)
        End Sub
    End Class

    ' Values for the command's "?" marks, in order.
    Public Class Parameters
        Inherits List(Of Parameter)

        Public Sub Append(p As Parameter)
            Add(p)
        End Sub
    End Class

    Public Class Parameter
        Public Property Value As Object
    End Class
End Namespace
