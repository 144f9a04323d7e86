Imports System.Data.OleDb

Module DatabaseTableCopy
    ' Bu metod, database içindeki tabloları iki sütundan birinde değer olan kayıtları kopyalamak için kullanılır.
    ' Tabloyu iki sütundan biri dolu olanları diğer tabloya kopyalar. İki sütunun da olmadığı kayıtlar kopyalanmaz.
    Public Sub TabloyuIkiSutundanBiriDoluKopyala(databasePath As String, password As String, sourceTable As String, targetTable As String, column1 As String, column2 As String)
        ' Tablo ve sütun adlarından köşeli parantezleri temizle
        sourceTable = AdTemizle(sourceTable)
        targetTable = AdTemizle(targetTable)
        column1 = AdTemizle(column1)
        column2 = AdTemizle(column2)

        ' Veritabanı türüne göre connection string oluştur
        Dim connectionString As String
        Dim builder As New OleDbConnectionStringBuilder()
        ' Only the ACE provider opens .accdb files. Any other extension goes to Jet 4.0.
        If databasePath.ToLower().EndsWith(".accdb") Then
            builder.Provider = "Microsoft.ACE.OLEDB.12.0"
        Else
            builder.Provider = "Microsoft.Jet.OLEDB.4.0"
        End If
        builder.DataSource = databasePath
        builder("Jet OLEDB:Database Password") = password
        connectionString = builder.ConnectionString

        ' Bağlantıyı oluştur ve aç
        Using connection As OleDbConnection = New OleDbConnection(connectionString)
            connection.Open()

            ' targetTable tablosunun var olup olmadığını kontrol et
            Dim tableExists As Boolean = False
            Dim tables As DataTable = connection.GetSchema("Tables")
            For Each row As DataRow In tables.Rows
                ' Access table names are case-insensitive, so the existence check ignores case.
                If String.Compare(row("TABLE_NAME").ToString(), targetTable, True) = 0 Then
                    tableExists = True
                    Exit For
                End If
            Next

            ' İki sütundan birinin dolu olduğu kayıtlar için filtre
            Dim filterCondition As String = $"(([{column1}] IS NOT NULL AND [{column1}] <> '') OR ([{column2}] IS NOT NULL AND [{column2}] <> ''))"

            Try
                If Not tableExists Then
                    ' Hedef tablo yoksa: Tabloyu oluştur
                    Dim createSql As String = $"SELECT * INTO [{targetTable}] FROM [{sourceTable}] WHERE {filterCondition}"
                    Using createCmd As OleDbCommand = New OleDbCommand(createSql, connection)
                        Dim rowsAffected As Integer = createCmd.ExecuteNonQuery()
                    End Using
                Else
                    ' Hedef tablo varsa: Veri ekle
                    ' Tüm sütun isimlerini almak için şema bilgisini kullanıyoruz
                    Dim insertSql As String = $"INSERT INTO [{targetTable}] "
                    ' SELECT * matches columns by position, so the target's column count and order
                    ' must match the source's.
                    insertSql &= $"SELECT * FROM [{sourceTable}] AS S "
                    insertSql &= $"WHERE {filterCondition} "
                    insertSql &= "AND NOT EXISTS ("
                    insertSql &= $"SELECT 1 FROM [{targetTable}] AS T "
                    insertSql &= "WHERE "

                    ' Kaynak tablo için sütun isimlerini al
                    Dim tablesColumns As DataTable = connection.GetSchema("Columns", New String() {Nothing, Nothing, sourceTable, Nothing})

                    ' Sütunları almak için döngü
                    Dim columnComparisons As List(Of String) = New List(Of String)()
                    For Each row As DataRow In tablesColumns.Rows
                        Dim columnName As String = row("COLUMN_NAME").ToString()
                        ' IIf with IS NULL turns Null into '' on both sides because Null = Null is never true in
                        ' Access SQL. A side effect is that a Null and an empty string count as
                        ' the same value. The column list comes from the source table, so the
                        ' target must have every one of those columns.
                        columnComparisons.Add($"IIf(T.[{columnName}] IS NULL, '', T.[{columnName}]) = IIf(S.[{columnName}] IS NULL, '', S.[{columnName}])")
                    Next
                    ' Sütun karşılaştırmalarını birleştir ve SQL'e ekle
                    insertSql &= String.Join(" AND ", columnComparisons) & ")"

                    Using insertCmd As OleDbCommand = New OleDbCommand(insertSql, connection)
                        Dim rowsAffected As Integer = insertCmd.ExecuteNonQuery()
                    End Using
                End If
            Catch ex As Exception
                ' İşlem sırasında hata
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Removing "]" keeps a name from closing its [ ] quoting early. Nothing comes back unchanged.
    ''' </summary>
    Private Function AdTemizle(name As String) As String
        If name Is Nothing Then Return name
        Return name.Replace("]", "")
    End Function
End Module
