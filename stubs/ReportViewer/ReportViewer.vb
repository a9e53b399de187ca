' Stand-in for Microsoft.Reporting.WinForms (the ReportViewer control, not on this machine): a
' plain renderer. It reads the .rdlc for its declared parameters, its dataset and the fields its
' table shows, then shows the text boxes outside the table (title, parameters, totals) above a grid
' of the rows, grouped and sorted as the table says. Render gives the same as plain text.
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Xml.Linq

Namespace Global.Microsoft.Reporting.WinForms

    Public Class ReportViewer
        Inherits UserControl
        Private Rapor As New LocalReport()
        Private ReadOnly Baslik As New Label With {.Dock = DockStyle.Top, .AutoSize = True}
        Private ReadOnly Tablo As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .RowHeadersVisible = False}
        Public Event RenderingComplete As EventHandler(Of RenderingCompleteEventArgs)

        Public Sub New()
            Controls.Add(Tablo)
            Controls.Add(Baslik)
        End Sub

        Public ReadOnly Property LocalReport As LocalReport
            Get
                Return Rapor
            End Get
        End Property

        ''' <summary>Drops the report definition, its data and parameters.</summary>
        Public Sub Reset()
            Rapor = New LocalReport()
            Baslik.Text = ""
            Tablo.Columns.Clear()
        End Sub

        ''' <summary>Lays the report out: header lines above, table rows in the grid.</summary>
        Public Sub RefreshReport()
            Dim Sayfa = Rapor.Hazirla()
            Baslik.Text = String.Join(Environment.NewLine, Sayfa.Ust)
            Tablo.Columns.Clear()
            For Each b In Sayfa.Basliklar
                Tablo.Columns.Add("c" & Tablo.Columns.Count, b)
            Next
            For Each s In Sayfa.Satirlar
                Tablo.Rows.Add(s)
            Next
            RaiseEvent RenderingComplete(Me, New RenderingCompleteEventArgs())
        End Sub
    End Class

    Public Class LocalReport
        Implements IDisposable
        Public Property ReportPath As String
        Public ReadOnly Property DataSources As New List(Of ReportDataSource)
        Private ReadOnly Degerler As New Dictionary(Of String, String)
        Private Alanlar As Dictionary(Of String, String)
        Private Tablo As DataTable

        ''' <summary>Sets the values; a name the definition does not declare throws.</summary>
        Public Sub SetParameters(parameters As IEnumerable(Of ReportParameter))
            Dim Tanimli = Tanim().Descendants(Ad("ReportParameter")).Select(Function(p) CStr(p.Attribute("Name"))).ToList()
            For Each p In parameters
                If Not Tanimli.Contains(p.Name) Then Throw New ArgumentException("An attempt was made to set a report parameter '" & p.Name & "' that is not defined in this report.")
                Degerler(p.Name) = p.Value
            Next
        End Sub

        ''' <summary>The report as plain text (UTF-8), whatever format is asked for.</summary>
        Public Function Render(format As String, deviceInfo As String, ByRef mimeType As String, ByRef encoding As String, ByRef fileNameExtension As String, ByRef streams As String(), ByRef warnings As Warning()) As Byte()
            Dim Sayfa = Hazirla()
            Dim Yazi As New StringBuilder()
            For Each u In Sayfa.Ust
                Yazi.AppendLine(u)
            Next
            Yazi.AppendLine(String.Join(vbTab, Sayfa.Basliklar))
            For Each s In Sayfa.Satirlar
                Yazi.AppendLine(String.Join(vbTab, s))
            Next
            mimeType = "text/plain" : encoding = "utf-8" : fileNameExtension = "txt"
            streams = New String() {} : warnings = New Warning() {}
            Return System.Text.Encoding.UTF8.GetBytes(Yazi.ToString())
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            DataSources.Clear()
            Degerler.Clear()
        End Sub

        Friend Class Gorunum
            Public Ust As New List(Of String)
            Public Basliklar As New List(Of String)
            Public Satirlar As New List(Of String())
        End Class

        Private Function Tanim() As XDocument
            If String.IsNullOrEmpty(ReportPath) OrElse Not File.Exists(ReportPath) Then Throw New FileNotFoundException("The report definition for report '" & ReportPath & "' has not been specified.")
            Return XDocument.Load(ReportPath)
        End Function

        Private Shared Function Ad(yerel As String) As XName
            Return XName.Get(yerel, "http://schemas.microsoft.com/sqlserver/reporting/2008/01/reportdefinition")
        End Function

        ''' <summary>
        ''' Reads the definition: text boxes outside the table become header lines (blank ones left
        ''' out), the table's first row its column titles and its second row the cells per row. The
        ''' row member holding the Group gives the rows: one per value of its GroupExpression (one
        ''' per data row without one), in the order of its SortExpressions.
        ''' </summary>
        Friend Function Hazirla() As Gorunum
            Dim Doc = Tanim()
            Dim Sayfa As New Gorunum()
            Dim Tablix = Doc.Descendants(Ad("Tablix")).FirstOrDefault()
            Dim Veri As DataRow() = Nothing
            If Tablix IsNot Nothing Then
                Dim Kume = Doc.Descendants(Ad("DataSet")).First(Function(d) CStr(d.Attribute("Name")) = CStr(Tablix.Element(Ad("DataSetName"))))
                Dim Kaynak = DataSources.FirstOrDefault(Function(d) d.Name = CStr(Kume.Attribute("Name")))
                If Kaynak Is Nothing Then Throw New InvalidOperationException("A data source instance has not been supplied for the data source '" & CStr(Kume.Attribute("Name")) & "'.")
                Alanlar = Kume.Descendants(Ad("Field")).ToDictionary(Function(f) CStr(f.Attribute("Name")), Function(f) CStr(f.Element(Ad("DataField"))))
                Tablo = CType(Kaynak.Value, DataTable)
                Veri = Tablo.Rows.Cast(Of DataRow)().ToArray()
            End If
            Sayfa.Ust.AddRange(Doc.Descendants(Ad("Textbox")).Where(Function(x) Not x.Ancestors(Ad("Tablix")).Any()).Select(Function(t) Deger(t, Veri)).Where(Function(u) u.Trim() <> ""))
            If Tablix Is Nothing Then Return Sayfa
            Dim Satirlar = Tablix.Descendants(Ad("TablixRow")).ToList()
            Dim Hucreler = Satirlar(1).Descendants(Ad("Textbox")).ToList()
            Sayfa.Basliklar.AddRange(Satirlar(0).Descendants(Ad("Textbox")).Select(Function(t) Deger(t, Nothing)))
            Dim Uye = Tablix.Element(Ad("TablixRowHierarchy")).Descendants(Ad("TablixMember")).First(Function(m) m.Element(Ad("Group")) IsNot Nothing)
            Dim Gruplar As IEnumerable(Of DataRow()) = Veri.Select(Function(r) {r})
            Dim Grup = Uye.Element(Ad("Group")).Descendants(Ad("GroupExpression")).FirstOrDefault()
            If Grup IsNot Nothing Then Gruplar = Veri.GroupBy(Function(r) Hesapla(Grup.Value, {r})).Select(Function(g) g.ToArray()).ToList()
            Dim Sirali As IOrderedEnumerable(Of DataRow()) = Nothing
            For Each Sira In Uye.Elements(Ad("SortExpressions")).Elements(Ad("SortExpression")).Select(Function(x) x.Element(Ad("Value")).Value)
                Sirali = If(Sirali Is Nothing, Gruplar.OrderBy(Function(g) Hesapla(Sira, g)), Sirali.ThenBy(Function(g) Hesapla(Sira, g)))
            Next
            For Each g In If(Sirali, Gruplar)
                Sayfa.Satirlar.Add(Hucreler.Select(Function(t) Deger(t, g)).ToArray())
            Next
            Return Sayfa
        End Function

        ''' <summary>A text box's value as shown; its rows (a group's, or all) are its expression's scope.</summary>
        Private Function Deger(t As XElement, Satirlar As DataRow()) As String
            Dim Sonuc = Hesapla(String.Concat(t.Descendants(Ad("Value")).Select(Function(v) v.Value)), Satirlar)
            ' A date without time of day shows as a short date, as the report's format would.
            If TypeOf Sonuc Is Date AndAlso CDate(Sonuc).TimeOfDay = TimeSpan.Zero Then Return CDate(Sonuc).ToShortDateString()
            Return Convert.ToString(Sonuc)
        End Function

        ''' <summary>
        ''' An expression's value: plain text, =Parameters!X.Value, =Fields!X.Value (of the first of
        ''' the rows); any other expression (Sum, Count, arithmetic, Mod, &amp;) worked out by
        ''' DataTable.Compute over the rows.
        ''' </summary>
        Private Function Hesapla(Ifade As String, Satirlar As DataRow()) As Object
            If Not Ifade.StartsWith("=") Then Return Ifade
            Dim Tek = Regex.Match(Ifade, "^=(Fields|Parameters)!(\w+)\.Value$")
            If Tek.Success AndAlso Tek.Groups(1).Value = "Parameters" Then
                Dim Sonuc As String = Nothing
                Degerler.TryGetValue(Tek.Groups(2).Value, Sonuc)
                Return If(Sonuc, "")
            End If
            If Satirlar Is Nothing OrElse Satirlar.Length = 0 Then Return ""
            If Tek.Success Then Return If(Tablo.Columns.Contains(Alanlar(Tek.Groups(2).Value)), Satirlar(0)(Alanlar(Tek.Groups(2).Value)), "")
            Dim Cevrik = Regex.Replace(Ifade.Substring(1), "Fields!(\w+)\.Value", Function(m) "[" & Alanlar(m.Groups(1).Value) & "]")
            Cevrik = Regex.Replace(Cevrik, "Parameters!(\w+)\.Value", Function(m)
                                                                         Dim Sayi As Double
                                                                         Dim Metin = CStr(Hesapla("=" & m.Value, Nothing))
                                                                         If Double.TryParse(Metin, Sayi) Then Return Sayi.ToString(Globalization.CultureInfo.InvariantCulture)
                                                                         Return "'" & Metin.Replace("'", "''") & "'"
                                                                     End Function)
            Cevrik = Cevrik.Replace(" Mod ", " % ").Replace("&", "+").Replace("""", "'")
            Dim Kapsam = Tablo.Clone()
            For Each r In Satirlar
                Kapsam.ImportRow(r)
            Next
            If Regex.IsMatch(Cevrik, "\b(Sum|Count)\(") Then Return Kapsam.Compute(Cevrik, "")
            Kapsam.Columns.Add("~", GetType(Object), Cevrik)
            Return Kapsam.Rows(0)("~")
        End Function
    End Class

    Public Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object
        Public Sub New(name As String, value As Object)
            Me.Name = name : Me.Value = value
        End Sub
    End Class

    Public Class ReportParameter
        Public Property Name As String
        Public Property Value As String
        Public Sub New(name As String, value As String)
            Me.Name = name : Me.Value = value
        End Sub
    End Class

    Public Class Warning
        Public Property Message As String
    End Class

    Public Class RenderingCompleteEventArgs
        Inherits EventArgs
    End Class

End Namespace
