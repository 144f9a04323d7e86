' Stand-in for System.Data.OleDb.OleDbConnectionStringBuilder (Mono's OleDb does not work): the Jet connection
' string, key by key.
Namespace Global.System.Data.OleDb
    Public Class OleDbConnectionStringBuilder
        Inherits Common.DbConnectionStringBuilder

        Public Property Provider As String
            Get
                Return If(ContainsKey("Provider"), Me("Provider"), "")
            End Get
            Set(value As String)
                Me("Provider") = value
            End Set
        End Property

        Public Property DataSource As String
            Get
                Return If(ContainsKey("Data Source"), Me("Data Source"), "")
            End Get
            Set(value As String)
                Me("Data Source") = value
            End Set
        End Property
    End Class
End Namespace
