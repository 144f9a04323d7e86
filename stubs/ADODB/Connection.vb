' Stand-in for ADODB.Connection (classic ADO with the Jet provider): it opens the SQLite file named by the
' connection string's Data Source and runs Jet SQL there, rewritten where SQLite differs.
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace ADODB
    Public Class Connection
        Private Db As SqliteConnection
        ' Table names as created, by folded name, and the column names of each table; read again after DDL.
        Private Tablolar As Dictionary(Of String, String)
        Private Kolonlar As Dictionary(Of String, List(Of String))

        Shared Sub New()
            SqliteFunction.RegisterFunction(GetType(JetKarşılaştır))
        End Sub

        ' Only Data Source is used: the Jet password and provider have no meaning for the SQLite file.
        Public Sub Open(ConnectionString As String, Optional UserID As String = "", Optional Password As String = "", Optional Options As Integer = -1)
            Dim dosya As String = ""
            For Each parça As String In ConnectionString.Split(";"c)
                Dim i As Integer = parça.IndexOf("="c)
                If i > 0 AndAlso parça.Substring(0, i).Trim().ToLowerInvariant() = "data source" Then dosya = parça.Substring(i + 1).Trim()
            Next
            dosya = dosya.Replace("\"c, Path.DirectorySeparatorChar)
            Db = New SqliteConnection("Data Source=" & dosya & ";Version=3")
            Db.Open()
            Tablolar = Nothing
        End Sub

        Public Sub Close()
            If Db IsNot Nothing Then Db.Dispose()
            Db = Nothing
        End Sub

        Public Sub Execute(CommandText As String, Optional ByRef RecordsAffected As Object = Nothing, Optional Options As Integer = -1)
            RecordsAffected = Çalıştır(CommandText, Nothing)
        End Sub

        ' Each table with its name as created, in a column TABLE_NAME.
        Public Function OpenSchema(Schema As SchemaEnum) As Recordset
            Dim rs As New Recordset
            rs.Yükle(Me, Komut("SELECT name AS TABLE_NAME FROM sqlite_master WHERE type='table'", Nothing), Nothing)
            Return rs
        End Function

        Friend Function Komut(sql As String, değerler As Parameters) As SqliteCommand
            Dim k As SqliteCommand = Db.CreateCommand()
            k.CommandText = sql
            If değerler IsNot Nothing Then
                For Each p As Parameter In değerler
                    k.Parameters.Add(New SqliteParameter With {.Value = Metin(p.Value)})
                Next
            End If
            Return k
        End Function

        ' A value written to a Text column: Null stays Null, anything else becomes its text.
        Friend Shared Function Metin(değer As Object) As Object
            If değer Is Nothing OrElse IsDBNull(değer) Then Return DBNull.Value
            Return CStr(değer)
        End Function

        ' Names (and Text values) meet whatever their case, Turkish dotted and dotless i included.
        Friend Shared Function Katla(metin As String) As String
            Return metin.Replace("İ"c, "i"c).Replace("I"c, "i"c).Replace("ı"c, "i"c).ToLowerInvariant()
        End Function

        Friend Shared Function Tırnakla(isim As String) As String
            Return """" & isim.Replace("""", """""") & """"
        End Function

        Private Shared Function Ad(yazılan As String) As String
            Return yazılan.Trim().TrimStart("["c).TrimEnd("]"c)
        End Function

        Private Sub ŞemaOku()
            Tablolar = New Dictionary(Of String, String)
            Kolonlar = New Dictionary(Of String, List(Of String))
            Dim adlar As New List(Of String)
            Using r = Komut("SELECT name FROM sqlite_master WHERE type='table'", Nothing).ExecuteReader()
                While r.Read() : adlar.Add(r.GetString(0)) : End While
            End Using
            For Each t As String In adlar
                Tablolar(Katla(t)) = t
                Kolonlar(t) = New List(Of String)
                Using r = Komut("PRAGMA table_info(" & Tırnakla(t) & ")", Nothing).ExecuteReader()
                    While r.Read() : Kolonlar(t).Add(r.GetString(1)) : End While
                End Using
            Next
        End Sub

        ' The table's name as created, or Nothing.
        Friend Function Tablo(yazılan As String) As String
            If Tablolar Is Nothing Then ŞemaOku()
            Dim t As String = Nothing
            Tablolar.TryGetValue(Katla(Ad(yazılan)), t)
            Return t
        End Function

        Private Function Kolon(tablo As String, yazılan As String) As String
            Dim k As String = Katla(Ad(yazılan))
            Return Kolonlar(tablo).Find(Function(x) Katla(x) = k)
        End Function

        ' Jet SQL to SQLite: [names] and bare names of tables and columns become their names as created (the
        ' tables the statement names are searched first for a column); strings and everything else stay.
        Friend Function Çevir(sql As String) As String
            If Tablolar Is Nothing Then ŞemaOku()
            Dim parçalar = Regex.Matches(sql, "'(?:[^']|'')*'|\[[^\]]*\]|[\p{L}_][\p{L}\p{N}_]*(\()?|[\s\S]")
            Dim adlı As New List(Of String)
            For Each m As Match In parçalar
                Dim t As String = If(AdMı(m), Tablo(m.Value), Nothing)
                If t IsNot Nothing AndAlso Not adlı.Contains(t) Then adlı.Add(t)
            Next
            adlı.AddRange(Kolonlar.Keys.Where(Function(x) Not adlı.Contains(x)))
            Dim sonuç As New Text.StringBuilder
            For Each m As Match In parçalar
                Dim yeni As String = If(AdMı(m), Tablo(m.Value), Nothing)
                For Each t As String In adlı
                    If yeni Is Nothing AndAlso AdMı(m) Then yeni = Kolon(t, m.Value)
                Next
                sonuç.Append(If(yeni Is Nothing, m.Value, Tırnakla(yeni)))
            Next
            Return sonuç.ToString()
        End Function

        ' A [name], or a bare word that is not a function's name.
        Private Shared Function AdMı(m As Match) As Boolean
            Return m.Value(0) = "["c OrElse (Char.IsLetter(m.Value(0)) OrElse m.Value(0) = "_"c) AndAlso Not m.Groups(1).Success
        End Function

        Private Const AdKalıbı As String = "(\[[^\]]+\]|[^\s\(\[]+)"

        ' Runs a statement that gives no rows and returns the number of rows it changed. Jet DDL is done here:
        ' Text columns compare without case, ALTER COLUMN to text keeps the column as it is, SELECT … INTO
        ' makes the table from the query's columns and fills it.
        Friend Function Çalıştır(sql As String, değerler As Parameters) As Integer
            Dim m As Match = Regex.Match(sql, "^\s*create\s+table\s+" & AdKalıbı & "\s*\((.*)\)\s*;?\s*$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If m.Success Then
                If Tablo(m.Groups(1).Value) IsNot Nothing Then Throw New InvalidOperationException("Table '" & Ad(m.Groups(1).Value) & "' already exists.")
                Dim tanımlar = m.Groups(2).Value.Split(","c).Select(Function(k) KolonTanımı(k.Trim().Split(" "c)(0)))
                Return DDL("CREATE TABLE " & Tırnakla(Ad(m.Groups(1).Value)) & " (" & String.Join(", ", tanımlar) & ")")
            End If
            m = Regex.Match(sql, "^\s*alter\s+table\s+" & AdKalıbı & "\s+add\s+(?:column\s+)?" & AdKalıbı & "\s+text\s*;?\s*$", RegexOptions.IgnoreCase)
            If m.Success Then
                Dim t As String = TabloVar(m.Groups(1).Value)
                If Kolon(t, m.Groups(2).Value) IsNot Nothing Then Throw New InvalidOperationException("Field '" & Ad(m.Groups(2).Value) & "' already exists in table '" & t & "'.")
                Return DDL("ALTER TABLE " & Tırnakla(t) & " ADD COLUMN " & KolonTanımı(m.Groups(2).Value))
            End If
            m = Regex.Match(sql, "^\s*alter\s+table\s+" & AdKalıbı & "\s+alter\s+column\s+" & AdKalıbı & "\s+text\s*;?\s*$", RegexOptions.IgnoreCase)
            If m.Success Then
                Dim t As String = TabloVar(m.Groups(1).Value)
                If Kolon(t, m.Groups(2).Value) Is Nothing Then Throw New InvalidOperationException("No field '" & Ad(m.Groups(2).Value) & "' in table '" & t & "'.")
                Return 0
            End If
            m = Regex.Match(sql, "^\s*select\s+(.*?)\s+into\s+" & AdKalıbı & "\s+(from\s.*)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If m.Success Then
                Dim seçim As String = Çevir("SELECT " & m.Groups(1).Value & " " & m.Groups(3).Value)
                Dim adlar As New List(Of String)
                Using r = Komut(seçim, değerler).ExecuteReader()
                    For i As Integer = 0 To r.FieldCount - 1 : adlar.Add(r.GetName(i)) : Next
                End Using
                Çalıştır("CREATE TABLE [" & Ad(m.Groups(2).Value) & "] (" & String.Join(", ", adlar.Select(Function(k) "[" & k & "] Text")) & ")", Nothing)
                Return Komut("INSERT INTO " & Tırnakla(Tablo(m.Groups(2).Value)) & " " & seçim, değerler).ExecuteNonQuery()
            End If
            If Regex.IsMatch(sql, "^\s*drop\s", RegexOptions.IgnoreCase) Then Return DDL(Çevir(sql))
            Return Komut(Çevir(sql), değerler).ExecuteNonQuery()
        End Function

        Private Function TabloVar(yazılan As String) As String
            Dim t As String = Tablo(yazılan)
            If t Is Nothing Then Throw New InvalidOperationException("The Microsoft Jet database engine cannot find the input table '" & Ad(yazılan) & "'.")
            Return t
        End Function

        ' The program makes Text columns only.
        Private Shared Function KolonTanımı(kolon As String) As String
            Return Tırnakla(Ad(kolon)) & " TEXT COLLATE JET"
        End Function

        Private Function DDL(sql As String) As Integer
            Komut(sql, Nothing).ExecuteNonQuery()
            Tablolar = Nothing
            Return 0
        End Function
    End Class

    ' Jet's "=" on Text ignores case: the collation of every Text column made here.
    <SqliteFunction(Name:="JET", FuncType:=FunctionType.Collation)>
    Friend Class JetKarşılaştır
        Inherits SqliteFunction
        Public Overrides Function Compare(param1 As String, param2 As String) As Integer
            Return String.CompareOrdinal(Connection.Katla(param1), Connection.Katla(param2))
        End Function
    End Class
End Namespace
