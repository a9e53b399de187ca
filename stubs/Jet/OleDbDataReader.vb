' Stands in for the Jet OLE DB provider (System.Data.OleDb): OleDbDataReader over a SQLite reader.
' Values come back as Jet gives them: a column declared DATETIME (stored as an OLE date number) as Date,
' whole numbers as Integer (as Jet's Long), REAL as Double; names are looked up ignoring case. An IIF column
' has no declared type in SQLite: Jet gives it the Date type where one of its branches is a DATETIME column.
Namespace Global.System.Data.OleDb

    Public Class OleDbDataReader
        Implements IDisposable

        Friend R As Mono.Data.Sqlite.SqliteDataReader
        Friend Kmt As OleDbCommand
        Private ReadOnly IifTarih As New Dictionary(Of Integer, Boolean)

        Public Function Read() As Boolean
            Return R.Read()
        End Function

        Public ReadOnly Property HasRows As Boolean
            Get
                Return R.HasRows
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                For i As Integer = 0 To R.FieldCount - 1
                    If String.Equals(R.GetName(i), name, StringComparison.OrdinalIgnoreCase) Then Return Deger(i)
                Next
                Throw New IndexOutOfRangeException(name)
            End Get
        End Property

        Public Sub Close()
            R.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub

        ' The .NET type of column i, from its declared SQLite type.
        Friend Function Tip(ByVal i As Integer) As Type
            Dim Ad As String = R.GetDataTypeName(i).ToUpperInvariant()
            If Ad = "" AndAlso IifTarihi(i) Then Return GetType(Date)
            If Ad.Contains("DATE") OrElse Ad.Contains("TIME") Then Return GetType(Date)
            If Ad.Contains("SMALLINT") Then Return GetType(Short)
            If Ad.Contains("INT") Then Return GetType(Integer)
            If Ad.Contains("REAL") OrElse Ad.Contains("DOUB") OrElse Ad.Contains("FLOA") OrElse Ad.Contains("NUM") Then Return GetType(Double)
            If Ad.Contains("BLOB") Then Return GetType(Byte())
            If Ad.Contains("CHAR") OrElse Ad.Contains("TEXT") Then Return GetType(String)
            Return GetType(Object)
        End Function

        ' Whether column i is "IIF(...) AS name" of the command with a branch naming a DATETIME column
        ' ([table.]column).
        Private Function IifTarihi(ByVal i As Integer) As Boolean
            If Not IifTarih.ContainsKey(i) Then
                Dim M = Text.RegularExpressions.Regex.Match(Kmt.CommandText, "IIF\s*\(([^()]*)\)\s+AS\s+" & Text.RegularExpressions.Regex.Escape(R.GetName(i)) & "\b", Text.RegularExpressions.RegexOptions.IgnoreCase)
                IifTarih(i) = M.Success AndAlso M.Groups(1).Value.Split(","c).Skip(1).Any(Function(Dal)
                    Dim Ad = Dal.Trim().Split("."c)
                    Dim Sor As New OleDbCommand("SELECT COUNT(*) FROM sqlite_master m, pragma_table_info(m.name) p WHERE m.type = 'table' AND p.type = 'DATETIME' AND p.name = ? COLLATE NOCASE AND (? = '' OR m.name = ? COLLATE NOCASE)", Kmt.Connection)
                    Dim Tablo = If(Ad.Length = 2, Ad(0), "")
                    Sor.Parameters.AddWithValue("?", Ad.Last()) : Sor.Parameters.AddWithValue("?", Tablo) : Sor.Parameters.AddWithValue("?", Tablo)
                    Return CInt(Sor.ExecuteScalar()) > 0
                End Function)
            End If
            Return IifTarih(i)
        End Function

        Friend Function Deger(ByVal i As Integer) As Object
            If R.IsDBNull(i) Then Return DBNull.Value
            Dim T As Type = Tip(i)
            If T Is GetType(Date) Then
                Try
                    Return Date.FromOADate(R.GetDouble(i))
                Catch ex As InvalidCastException
                    Return CDate(R.GetString(i))
                End Try
            End If
            If T Is GetType(Double) Then Return R.GetDouble(i)
            Dim D As Object = R.GetValue(i)
            If TypeOf D Is Long AndAlso Math.Abs(CLng(D)) <= Integer.MaxValue Then Return CInt(D)
            Return D
        End Function

    End Class

End Namespace
