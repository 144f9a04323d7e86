' Stand-in for System.Data.OleDb.OleDbCommand with the Jet provider (Mono's OleDb does not work): the Jet SQL
' runs through the ADODB stand-in's connection.
Namespace Global.System.Data.OleDb
    Public Class OleDbCommand
        Implements IDisposable
        Private ReadOnly Sql As String, Bağlantı As OleDbConnection

        Public Sub New(cmdText As String, connection As OleDbConnection)
            Sql = cmdText : Bağlantı = connection
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Dim sayı As Object = 0
            Bağlantı.Ado.Execute(Sql, sayı)
            Return sayı
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class
End Namespace
