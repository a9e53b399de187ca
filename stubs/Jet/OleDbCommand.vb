' Stands in for the Jet OLE DB provider (System.Data.OleDb): OleDbCommand, its parameters and the Jet SQL
' that SQLite reads otherwise. Parameters bind by position ("?" or "@name"); a Date binds as its OLE number.
Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        SmallInt = 2
        VarChar = 200
        VarWChar = 202
    End Enum

    Public Class OleDbParameter
        Public Property ParameterName As String
        Public Property OleDbType As OleDbType
        Public Property Value As Object
    End Class

    Public Class OleDbParameterCollection
        Friend Liste As New List(Of OleDbParameter)

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As OleDbParameter
            Dim Prm As New OleDbParameter With {.ParameterName = parameterName, .Value = value}
            Liste.Add(Prm)
            Return Prm
        End Function

        Public Function Add(ByVal name As String, ByVal dataType As OleDbType) As OleDbParameter
            Dim Prm As New OleDbParameter With {.ParameterName = name, .OleDbType = dataType}
            Liste.Add(Prm)
            Return Prm
        End Function

        Public Sub Clear()
            Liste.Clear()
        End Sub

        Public Sub RemoveAt(ByVal parameterName As String)
            Liste.Remove(Liste.First(Function(P) P.ParameterName = parameterName))
        End Sub
    End Class

    Public Class OleDbException
        Inherits Common.DbException
        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
    End Class

    Public Class OleDbCommand
        Implements IDisposable

        Public Property CommandText As String
        Public Property CommandType As CommandType = CommandType.Text
        Public Property Connection As OleDbConnection
        Public Property Transaction As OleDbTransaction
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        ' The SQLite command: Jet SQL translated, each placeholder bound to the parameter of its position.
        Friend Function Hazirla() As Mono.Data.Sqlite.SqliteCommand
            Dim Sayi As Integer
            ' Jet refuses an empty statement or one holding a NUL character (SQLite would stop reading
            ' at the NUL and run nothing).
            If String.IsNullOrWhiteSpace(CommandText) OrElse CommandText.Contains(ChrW(0)) Then Throw New OleDbException("Invalid SQL statement; expected 'DELETE', 'INSERT', 'PROCEDURE', 'SELECT', or 'UPDATE'.")
            Dim Kmt As Mono.Data.Sqlite.SqliteCommand = Connection.Sq.CreateCommand()
            Kmt.CommandText = JetSql.JetCevir(CommandText, Sayi)
            For i As Integer = 0 To Math.Min(Sayi, Parameters.Liste.Count) - 1
                Kmt.Parameters.AddWithValue("@p" & i, JetSql.JetDeger(Parameters.Liste(i).Value))
            Next
            Return Kmt
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using Kmt As Mono.Data.Sqlite.SqliteCommand = Hazirla()
                Return Kmt.ExecuteNonQuery()
            End Using
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader With {.R = Hazirla().ExecuteReader(), .Kmt = Me}
        End Function

        Public Function ExecuteScalar() As Object
            Using Oku As OleDbDataReader = ExecuteReader()
                If Oku.Read() Then Return Oku.Deger(0)
                Return Nothing
            End Using
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

    End Class

    Friend Module JetSql

        ' The file named by Data Source, with \ turned into /.
        Friend Function JetDosya(ByVal Baglanti As String) As String
            For Each Parca As String In Baglanti.Split(";"c)
                Dim i As Integer = Parca.IndexOf("="c)
                If i > 0 AndAlso String.Equals(Parca.Substring(0, i).Trim(), "Data Source", StringComparison.OrdinalIgnoreCase) Then
                    Return Parca.Substring(i + 1).Trim().Replace("\", "/")
                End If
            Next
            Return ""
        End Function

        ' Jet SQL to SQLite: DELETE * FROM, + joining text in ORDER BY, DateDiff('yyyy', x, Now); each ?
        ' or @name outside quotes becomes @p0, @p1, ... in order (Sayi gives their count).
        Friend Function JetCevir(ByVal Sql As String, ByRef Sayi As Integer) As String
            Dim Ic As Text.RegularExpressions.RegexOptions = Text.RegularExpressions.RegexOptions.IgnoreCase
            Sql = Text.RegularExpressions.Regex.Replace(Sql, "^\s*DELETE\s+\*\s+FROM\b", "DELETE FROM", Ic)
            Sql = Text.RegularExpressions.Regex.Replace(Sql, "DateDiff\s*\(\s*'yyyy'\s*,\s*([^,]+?)\s*,\s*Now\s*\)",
                "(CAST(strftime('%Y', 'now', 'localtime') AS INTEGER) - CAST(strftime('%Y', $1 + 2415018.5) AS INTEGER))", Ic)
            Dim Sira As Integer = Sql.LastIndexOf("ORDER BY", StringComparison.OrdinalIgnoreCase)
            If Sira >= 0 Then Sql = Sql.Substring(0, Sira) & Sql.Substring(Sira).Replace("+", "||")

            Dim Sb As New Text.StringBuilder
            Dim Tirnak As Char = Nothing
            Sayi = 0
            Dim k As Integer = 0
            While k < Sql.Length
                Dim c As Char = Sql(k)
                If Tirnak <> Nothing Then
                    If c = Tirnak Then Tirnak = Nothing
                    Sb.Append(c)
                ElseIf c = "'"c OrElse c = """"c Then
                    Tirnak = c
                    Sb.Append(c)
                ElseIf c = "?"c OrElse c = "@"c Then
                    Sb.Append("@p" & Sayi)
                    Sayi += 1
                    If c = "@"c Then
                        While k + 1 < Sql.Length AndAlso (Char.IsLetterOrDigit(Sql(k + 1)) OrElse Sql(k + 1) = "_"c)
                            k += 1
                        End While
                    End If
                Else
                    Sb.Append(c)
                End If
                k += 1
            End While
            Return Sb.ToString()
        End Function

        ' A value as SQLite stores it: dates as OLE date numbers.
        Friend Function JetDeger(ByVal Deger As Object) As Object
            If Deger Is Nothing Then Return DBNull.Value
            If TypeOf Deger Is Date Then Return CDate(Deger).ToOADate()
            Return Deger
        End Function

    End Module

End Namespace
