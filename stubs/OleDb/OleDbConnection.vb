' Stand-in for System.Data.OleDb.OleDbConnection with the Jet provider (Mono's OleDb does not work): it hands on
' to the ADODB stand-in's connection on the same file.
Namespace Global.System.Data.OleDb
    Public Class OleDbConnection
        Implements IDisposable
        Private ReadOnly Bağlantı As String
        Friend Ado As ADODB.Connection

        Public Sub New(connectionString As String)
            Bağlantı = connectionString
        End Sub

        Public Sub Open()
            Ado = New ADODB.Connection
            Ado.Open(Bağlantı)
        End Sub

        ' "Tables": a row with TABLE_NAME for each table. "Columns" with restrictions {catalog, schema, table,
        ' column}: a row with TABLE_NAME and COLUMN_NAME for each column of the named table.
        Public Function GetSchema(collectionName As String, Optional restrictionValues As String() = Nothing) As DataTable
            Dim tablo As New DataTable(collectionName)
            tablo.Columns.Add("TABLE_NAME")
            If collectionName = "Tables" Then
                Dim rs As ADODB.Recordset = Ado.OpenSchema(ADODB.SchemaEnum.adSchemaTables)
                Do Until rs.EOF
                    tablo.Rows.Add(rs.Fields("TABLE_NAME").Value)
                    rs.MoveNext()
                Loop
            Else
                tablo.Columns.Add("COLUMN_NAME")
                Dim rs As New ADODB.Recordset
                rs.Open("SELECT * FROM [" & restrictionValues(2) & "] WHERE 1=0", Ado)
                For i As Integer = 0 To rs.Fields.Count - 1
                    tablo.Rows.Add(restrictionValues(2), rs.Fields(i).Name)
                Next
            End If
            Return tablo
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            If Ado IsNot Nothing Then Ado.Close()
        End Sub
    End Class
End Namespace
