' Stand-in for System.Data.OleDb.OleDbConnection. The Access database the program was written for
' can't be had here and Mono's OleDb does not work, so this class, compiled into the program,
' hands on to PostgreSQL through Npgsql. The database is the Data Source's file name without
' extension, lower-cased (...\Datos\Datos.mdb is datos). Host, port and user come from the
' environment variables PGHOST, PGPORT and PGUSER; by default this machine's Unix socket and the
' current user.
Imports System.Data.Common
Imports Npgsql

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection

        Public Property ConnectionString As String

        ' The PostgreSQL connection behind this one, made when it is first opened.
        Friend Property Postgres As NpgsqlConnection

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public ReadOnly Property DataSource As String
            Get
                Dim partes As New DbConnectionStringBuilder() With {.ConnectionString = ConnectionString}
                Dim valor As Object = Nothing
                If partes.TryGetValue("Data Source", valor) Then Return CStr(valor)
                Return ""
            End Get
        End Property

        Public ReadOnly Property Database As String
            Get
                Return IO.Path.GetFileNameWithoutExtension(DataSource.Replace("\", "/")).ToLowerInvariant()
            End Get
        End Property

        Public Sub Open()
            If Postgres Is Nothing Then
                Dim datos As New NpgsqlConnectionStringBuilder() With {
                    .Host = If(Environment.GetEnvironmentVariable("PGHOST"), "/var/run/postgresql"),
                    .Port = CInt(If(Environment.GetEnvironmentVariable("PGPORT"), "5432")),
                    .Username = If(Environment.GetEnvironmentVariable("PGUSER"), Environment.UserName),
                    .Database = Database}
                Postgres = New NpgsqlConnection(datos.ConnectionString)
            End If
            Postgres.Open()
        End Sub

        Public Sub Close()
            If Postgres IsNot Nothing Then Postgres.Close()
        End Sub

    End Class

End Namespace
