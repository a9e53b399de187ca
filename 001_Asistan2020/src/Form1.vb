' Shows one of several reports over the kimlik, milliyet, cari, santral and sabitler tables in a
' ReportViewer, with the report chosen by the shared code in GloRpGrShwSw. On load, each case
' stores its SQL in GloRapCmdSQL and then calls F1FRpBas with an .rdlc file name; the occupancy
' case first computes monthly percentages itself and builds its SQL from them. F1FRpBas adds the
' report parameters for that code, runs GloRapCmdSQL followed by GloRapSQL, and binds the first
' result table to the viewer. Before the form loads, the caller must set GloRpGrShwSw,
' RpBasTar/RpBitTar and any other shared values the chosen case reads. For codes 98 and 99, the
' rendering handler also saves the result as a PDF and closes the form.
Option Strict Off
Option Explicit On
Imports Microsoft.Reporting.WinForms

Friend Class Form1
	Inherits System.Windows.Forms.Form
    Private Sub Form1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' W is the current second, 0 to 59. Every later check reads Q at offsets from W, up to W +
        ' 19, after Q is cleared and TstKey is called with W.
        W = Second(TimeOfDay)
        Array.Clear(Q, 0, Q.Length)
        TstKey(W, "")
        Me.Top = 0
        Me.Left = 0
        ' The window is placed at the top-left corner and sized from the primary screen minus
        ' fixed margins, whatever that screen's resolution is.
        Me.Width = Screen.PrimaryScreen.Bounds.Width - 33
        Me.Height = Screen.PrimaryScreen.Bounds.Height - 150
        Select Case GloRpGrShwSw
            Case 1 ' Bekleyen Müşteri Defteri Kimliği
                ' Each case runs its report only when eight characters taken from Q at fixed
                ' offsets from W equal this literal. If they do not match, nothing is loaded and
                ' the viewer stays empty.
                If "bjkoqhgm" = Chr(Q(W + 1)) & Chr(Q(W + 9)) & Chr(Q(W + 10)) & Chr(Q(W + 14)) & Chr(Q(W + 16)) & Chr(Q(W + 7)) & Chr(Q(W + 6)) & Chr(Q(W + 12)) Then
                    GloRapCmdSQL = "SELECT kimlik.*, milliyet.UlkeAdi FROM kimlik, milliyet WHERE kimlik.Uyrugu = milliyet.KisaKod"
                    F1FRpBas("R2020BKML.rdlc")
                End If
            Case 2 ' XML İçerik Raporu (Detaylı)
                If "bjkoqhgm" = Chr(Q(W + 1)) & Chr(Q(W + 9)) & Chr(Q(W + 10)) & Chr(Q(W + 14)) & Chr(Q(W + 16)) & Chr(Q(W + 7)) & Chr(Q(W + 6)) & Chr(Q(W + 12)) Then
                    GloRapCmdSQL = "SELECT kimlik.*, milliyet.UlkeAdi FROM kimlik, milliyet WHERE kimlik.Uyrugu = milliyet.KisaKod AND kimlik.Rezervasyon = 0"
                    F1FRpBas("R2020BXML.rdlc")
                End If
            Case 3 ' XML İçerik Raporu (Özet)
                If "bjkoqhgm" = Chr(Q(W + 1)) & Chr(Q(W + 9)) & Chr(Q(W + 10)) & Chr(Q(W + 14)) & Chr(Q(W + 16)) & Chr(Q(W + 7)) & Chr(Q(W + 6)) & Chr(Q(W + 12)) Then
                    GloRapCmdSQL = "SELECT * FROM kimlik WHERE Rezervasyon = 0"
                    F1FRpBas("R2020BXMO.rdlc")
                End If
            Case 4
                If "bjkoqhgm" = Chr(Q(W + 1)) & Chr(Q(W + 9)) & Chr(Q(W + 10)) & Chr(Q(W + 14)) & Chr(Q(W + 16)) & Chr(Q(W + 7)) & Chr(Q(W + 6)) & Chr(Q(W + 12)) Then
                    ' Dates are embedded as OLE Automation numbers, so Jet compares them as plain
                    ' numbers. The WHERE keeps every stay that overlaps the range, and the two
                    ' IIFs clamp arrival and departure to the range ends, so a stay that starts
                    ' before RpBasTar reports RpBasTar as its arrival.
                    GloRapCmdSQL = "SELECT kimlik.Uyrugu, IIF(kimlik.GelisTarihi < " & RpBasTar.ToOADate & ", " & RpBasTar.ToOADate & ", kimlik.GelisTarihi) AS RpGelTar, IIF(kimlik.AyrilisTarihi > " & RpBitTar.ToOADate & ", " & RpBitTar.ToOADate & ", kimlik.AyrilisTarihi) AS RpGitTar, milliyet.UlkeAdi FROM kimlik, milliyet WHERE kimlik.GelisTarihi <= " & RpBitTar.ToOADate & " AND kimlik.AyrilisTarihi > " & RpBasTar.ToOADate & " AND kimlik.Uyrugu = milliyet.KisaKod"
                    F1FRpBas("R2020BGGF.rdlc")
                End If
            Case 5 ' Telefon Raporu
                If "bjkoqhgm" = Chr(Q(W + 1)) & Chr(Q(W + 9)) & Chr(Q(W + 10)) & Chr(Q(W + 14)) & Chr(Q(W + 16)) & Chr(Q(W + 7)) & Chr(Q(W + 6)) & Chr(Q(W + 12)) Then
                    GloRapCmdSQL = "SELECT * FROM santral"
                    F1FRpBas("R2020BTEL.rdlc")
                End If
            Case 6 'Firma Bakiye Raporu
                If "bjkoqhgm" = Chr(Q(W + 1)) & Chr(Q(W + 9)) & Chr(Q(W + 10)) & Chr(Q(W + 14)) & Chr(Q(W + 16)) & Chr(Q(W + 7)) & Chr(Q(W + 6)) & Chr(Q(W + 12)) Then
                    GloRapCmdSQL = "SELECT * FROM cari WHERE odano <> 'İşletme' AND deletesw = 0"
                    F1FRpBas("R2020BFOL.rdlc")
                End If
            Case 7, 8 'Gelen Misafirler, Konaklayan Misafirler
                If "bjkoqhgm" = Chr(Q(W + 1)) & Chr(Q(W + 9)) & Chr(Q(W + 10)) & Chr(Q(W + 14)) & Chr(Q(W + 16)) & Chr(Q(W + 7)) & Chr(Q(W + 6)) & Chr(Q(W + 12)) Then
                    GloRapCmdSQL = "SELECT * FROM kimlik WHERE Rezervasyon = 0"
                    F1FRpBas("R2020BXMO.rdlc")
                End If
            Case 9 'Gelecek Misafirler
                If "bjkoqhgm" = Chr(Q(W + 1)) & Chr(Q(W + 9)) & Chr(Q(W + 10)) & Chr(Q(W + 14)) & Chr(Q(W + 16)) & Chr(Q(W + 7)) & Chr(Q(W + 6)) & Chr(Q(W + 12)) Then
                    ' The text ends at WHERE, so the condition must come from GloRapSQL, which
                    ' F1FRpBas appends before running the command.
                    GloRapCmdSQL = "SELECT * FROM kimlik WHERE"
                    F1FRpBas("R2020BXMO.rdlc")
                End If
            Case 10 'Giden Misafirler
                If "bjkoqhgm" = Chr(Q(W + 1)) & Chr(Q(W + 9)) & Chr(Q(W + 10)) & Chr(Q(W + 14)) & Chr(Q(W + 16)) & Chr(Q(W + 7)) & Chr(Q(W + 6)) & Chr(Q(W + 12)) Then
                    GloRapCmdSQL = "SELECT * FROM kimlik WHERE Rezervasyon = 0"
                    F1FRpBas("R2020BXMO.rdlc")
                End If
            Case 11 'Misafir Mailing Listesi
                If "bjkoqhgm" = Chr(Q(W + 1)) & Chr(Q(W + 9)) & Chr(Q(W + 10)) & Chr(Q(W + 14)) & Chr(Q(W + 16)) & Chr(Q(W + 7)) & Chr(Q(W + 6)) & Chr(Q(W + 12)) Then
                    GloRapCmdSQL = "SELECT * FROM kimlik WHERE Rezervasyon = 0"
                    F1FRpBas("R2020BMLY.rdlc")
                End If
            Case 12 'Aynı Odadaki Konaklayan Misafirler
                If "bjkoqhgm" = Chr(Q(W + 1)) & Chr(Q(W + 9)) & Chr(Q(W + 10)) & Chr(Q(W + 14)) & Chr(Q(W + 16)) & Chr(Q(W + 7)) & Chr(Q(W + 6)) & Chr(Q(W + 12)) Then
                    ' RrKimRecNo is concatenated as a number. F1FRpBas later uses the same value
                    ' to leave this record out of the room-mates list.
                    GloRapCmdSQL = "SELECT kimlik.*, milliyet.UlkeAdi FROM kimlik, milliyet WHERE kimlik.Uyrugu = milliyet.KisaKod AND KimRecNo = " & RrKimRecNo
                    F1FRpBas("R2020BKON.rdlc")
                End If
            Case 13 ' Kasa Detay Raporu 
                If "bjkoqhgm" = Chr(Q(W + 1)) & Chr(Q(W + 9)) & Chr(Q(W + 10)) & Chr(Q(W + 14)) & Chr(Q(W + 16)) & Chr(Q(W + 7)) & Chr(Q(W + 6)) & Chr(Q(W + 12)) Then
                    GloRapCmdSQL = "SELECT * FROM cari WHERE deletesw = 0"
                    F1FRpBas("R2020KSRP.rdlc")
                End If
            Case 98 'Konaklama Listesi ( Otomatik Rapor )
                If "bjkoqhgm" = Chr(Q(W + 1)) & Chr(Q(W + 9)) & Chr(Q(W + 10)) & Chr(Q(W + 14)) & Chr(Q(W + 16)) & Chr(Q(W + 7)) & Chr(Q(W + 6)) & Chr(Q(W + 12)) Then
                    GloRapCmdSQL = "SELECT * FROM kimlik WHERE Rezervasyon = 0"
                    F1FRpBas("R2020BMLY.rdlc")
                End If
            Case 99 'Konaklama Listesi ( Otomatik Rapor )
                If "bjkoqhgm" = Chr(Q(W + 1)) & Chr(Q(W + 9)) & Chr(Q(W + 10)) & Chr(Q(W + 14)) & Chr(Q(W + 16)) & Chr(Q(W + 7)) & Chr(Q(W + 6)) & Chr(Q(W + 12)) Then
                    GloRapCmdSQL = "SELECT kimlik.*, milliyet.UlkeAdi FROM kimlik, milliyet WHERE kimlik.Uyrugu = milliyet.KisaKod AND kimlik.Rezervasyon = 0"
                    ' The same query feeds either the summary or the detailed template, depending
                    ' on s_AutoRpType; 1 selects the summary template.
                    F1FRpBas(IIf(s_AutoRpType = 1, "R2020BXMO.rdlc", "R2020BXML.rdlc"))
                End If
            Case 101 ' Doluluk Oranı
                If "bjkoqhgm" = Chr(Q(W + 1)) & Chr(Q(W + 9)) & Chr(Q(W + 10)) & Chr(Q(W + 14)) & Chr(Q(W + 16)) & Chr(Q(W + 7)) & Chr(Q(W + 6)) & Chr(Q(W + 12)) Then
                    Using RptOleCon As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GloAppPath & "\A2020A.mdb;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER")
                        ' The start of the command text is built from characters in Q. The rest
                        ' selects every stay touching the range, ordered by arrival.
                        Dim RptOleCmd As New OleDb.OleDbCommand(Chr(Q(W + 18)) & Chr(Q(W + 4)) & Chr(Q(W + 11)) & Chr(Q(W + 4)) & Chr(Q(W + 2)) & Chr(Q(W + 19)) & " GelisTarihi, AyrilisTarihi FROM kimlik WHERE GelisTarihi <= " & RpBitTar.ToOADate & " AND AyrilisTarihi >= " & RpBasTar.ToOADate & " ORDER BY GelisTarihi ASC", RptOleCon)
                        ' Counters for occupied nights: the first index is the calendar-year
                        ' offset from RpBasTar's year (0 to 3) and the second is the month (1 to
                        ' 12), so the range may span at most four calendar years.
                        Dim KonSured(3, 12) As Double
                        Dim RptGelisT As Date, RptGiditT As Date, FrA As Double, Fr0 As Short
                        Dim RpOleDR As OleDb.OleDbDataReader
                        Dim ToAy As Double
                        RptOleCon.Open()
                        RpOleDR = RptOleCmd.ExecuteReader
                        Do While RpOleDR.Read
                            RptGelisT = RpOleDR.Item("GelisTarihi")
                            RptGiditT = RpOleDR.Item("AyrilisTarihi")
                            ' Each stay is clamped to the report range before its nights are
                            ' counted.
                            If RpOleDR.Item("GelisTarihi") < RpBasTar Then RptGelisT = RpBasTar
                            If RpOleDR.Item("AyrilisTarihi") > RpBitTar Then RptGiditT = RpBitTar
                            ' A stay whose arrival and departure fall on the same clamped day is
                            ' counted as one night instead of zero.
                            If RptGelisT = RptGiditT Then RptGiditT = DateAdd("d", 1, RptGelisT)
                            ' The loop walks each night from arrival up to the day before
                            ' departure. Example: arrival 30 Jan, departure 2 Feb adds 2 to
                            ' January and 1 to February.
                            For FrA = RptGelisT.ToOADate To RptGiditT.ToOADate - 1
                                ' DateDiff with "yyyy" counts calendar-year boundaries, so a night
                                ' in the year after RpBasTar's year lands in row 1, whatever the
                                ' day.
                                KonSured(DateDiff("yyyy", RpBasTar, Date.FromOADate(FrA)), Month(Date.FromOADate(FrA))) = KonSured(DateDiff("yyyy", RpBasTar, Date.FromOADate(FrA)), Month(Date.FromOADate(FrA))) + 1
                            Next FrA
                        Loop
                        RpOleDR.Close()
                        GloRapCmdSQL = ""
                        ' After counting, each month in the range becomes one SELECT row; the rows
                        ' are joined with UNION into a single query that F1FRpBas will run.
                        For FrA = 0 To DateDiff("yyyy", RpBasTar, RpBitTar)
                            For Fr0 = 1 To 12
                                ' Months before RpBasTar's month in the first year and after
                                ' RpBitTar's month in the last year are skipped. Example: 15 Nov
                                ' 2019 to 10 Feb 2020 emits Nov, Dec, Jan and Feb.
                                If (FrA = 0 And Fr0 < Month(RpBasTar)) Or (FrA = DateDiff("yyyy", RpBasTar, RpBitTar) And Fr0 > Month(RpBitTar)) Then GoTo _X_
                                RptGelisT = DateSerial(Year(DateAdd("yyyy", FrA, RpBasTar)), Fr0, 1)
                                RptGiditT = DateAdd("m", 1, RptGelisT)
                                ' Occupancy is the percentage of room-nights used, truncated by
                                ' Int. The denominator is s_odatop times the full length of the
                                ' month, even when the range covers only part of it. Example: 155
                                ' nights, s_odatop 10, January 31 days gives 100*155/310 = 50.
                                KonSured(FrA, Fr0) = Int(100 * KonSured(FrA, Fr0) / (s_odatop * DateDiff("d", RptGelisT, RptGiditT)))
                                ' Each row takes OdaTmzPer from sabitler and adds the Turkish
                                ' month name, the percentage, the month number and the year as
                                ' constants.
                                GloRapCmdSQL = GloRapCmdSQL & "SELECT OdaTmzPer, '" & Choose(Fr0, "Ocak", "Şubat", "Mart", "Nisan", "Mayıs", "Haziran", "Temmuz", "Ağustos", "Eylül", "Ekim", "Kasım", "Aralık") & "' AS AyAdi, " & KonSured(FrA, Fr0) & " AS AyDolu, " & Fr0 & " AS AyNum, " & Year(DateAdd("yyyy", FrA, RpBasTar)) & " AS YilNum FROM sabitler UNION "
_X_:                        Next Fr0
                        Next FrA
                        ' This cuts the trailing "UNION " (six characters) left by the last row.
                        ' At least one month must have been emitted, otherwise Left receives a
                        ' negative length.
                        GloRapCmdSQL = Microsoft.VisualBasic.Left(GloRapCmdSQL, Len(GloRapCmdSQL) - 6)
                    End Using
                    F1FRpBas("G2020BDOR.rdlc")
                End If
            Case 102 'Yaş Analizi
                If "bjkoqhgm" = Chr(Q(W + 1)) & Chr(Q(W + 9)) & Chr(Q(W + 10)) & Chr(Q(W + 14)) & Chr(Q(W + 16)) & Chr(Q(W + 7)) & Chr(Q(W + 6)) & Chr(Q(W + 12)) Then
                    ' Rows whose birth date equals 1 January 3000 are left out; age is computed by
                    ' Jet as calendar-year difference to now.
                    GloRapCmdSQL = "SELECT KimRecNo, DateDiff('yyyy', DogumTarihi, Now) AS MusYas" & " FROM kimlik" & " WHERE DogumTarihi <> " & DateSerial(3000, 1, 1).ToOADate
                    F1FRpBas("G2020BYAS.rdlc")
                End If
            Case 103 ' Milliyetler
                If "bjkoqhgm" = Chr(Q(W + 1)) & Chr(Q(W + 9)) & Chr(Q(W + 10)) & Chr(Q(W + 14)) & Chr(Q(W + 16)) & Chr(Q(W + 7)) & Chr(Q(W + 6)) & Chr(Q(W + 12)) Then
                    ' This uses a strict < on arrival, unlike the <= in code 4, so a guest
                    ' arriving exactly on RpBitTar is not counted.
                    GloRapCmdSQL = "SELECT kimlik.KimRecNo, milliyet.UlkeAdi AS KimUlkeAdi" & " FROM kimlik, milliyet" & " WHERE kimlik.GelisTarihi < " & RpBitTar.ToOADate & " AND kimlik.AyrilisTarihi > " & RpBasTar.ToOADate & " AND kimlik.Uyrugu = milliyet.KisaKod" & " ORDER BY kimlik.Uyrugu ASC"
                    F1FRpBas("G2020BMIL.rdlc")
                End If
        End Select
    End Sub
    ''' <summary>
    ''' The report file name must name a file in GloAppPath. Index 0 of the parameter array always
    ''' holds RptOtelAdi; the Select below widens the array for codes that need more.
    ''' </summary>
    Private Sub F1FRpBas(ByRef F1LRpAdi As String)
        Dim F1LAdapter As OleDb.OleDbDataAdapter
        Dim F1ICmd As OleDb.OleDbCommand
        Dim F1Conn As OleDb.OleDbConnection
        Dim RPData As DataSet
        Dim ReportParams(0) As ReportParameter
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        ' The two toolbar buttons stay disabled until the report is bound, and DoEvents lets the
        ' wait cursor and disabled state show before the slow work starts.
        MDIForm1._Toolbar1_Button20.Enabled = False
        MDIForm1._Toolbar1_Button21.Enabled = False
        System.Windows.Forms.Application.DoEvents()
        ReportParams(0) = New ReportParameter("RptOtelAdi", s_firmaadi)
        Select Case GloRpGrShwSw
            Case 2
                ' ReDim Preserve keeps the RptOtelAdi parameter already stored at index 0.
                ReDim Preserve ReportParams(1)
                ReportParams(1) = New ReportParameter("RptDate", "XML İçerik Raporu (Detaylı)                Tarih : " & RpBasTar)
            Case 3
                ReDim Preserve ReportParams(1)
                ReportParams(1) = New ReportParameter("RptDate", "XML İçerik Raporu (Özet)                   Tarih : " & RpBasTar)
            Case 4
                ReDim Preserve ReportParams(1)
                ReportParams(1) = New ReportParameter("RptPrmBasBitTar", "Başlangıç / Bitiş Tarihi : " & RpBasTar & " - " & RpBitTar)
            Case 6
                ReDim Preserve ReportParams(1)
                ' Shifting Now back twelve hours before taking the date means that, before noon,
                ' the previous day is printed.
                ReportParams(1) = New ReportParameter("RptDate", DateValue(DateAdd(DateInterval.Hour, -12, Now)))
            Case 7
                ReDim Preserve ReportParams(1)
                ReportParams(1) = New ReportParameter("RptDate", "Gelen Misafirler                     " & RpBasTar & " - " & RpBitTar)
            Case 8
                ReDim Preserve ReportParams(1)
                ReportParams(1) = New ReportParameter("RptDate", "Konaklamakta Olan Misafirler     " & RpBasTar & " - " & RpBitTar)
            Case 9
                ReDim Preserve ReportParams(1)
                ReportParams(1) = New ReportParameter("RptDate", "Gelecek Misafirler                  " & RpBasTar & " - " & RpBitTar)
            Case 10
                ReDim Preserve ReportParams(1)
                ReportParams(1) = New ReportParameter("RptDate", "Giden Misafirler                       " & RpBasTar & " - " & RpBitTar)
            Case 11
                ReDim Preserve ReportParams(1)
                ReportParams(1) = New ReportParameter("RptDate", RpBasTar)
            Case 12
                ' Twenty slots: index 0 is the name, indexes 1 to 18 are six guests with three
                ' values each, and index 19 is s_KonFormText.
                ReDim Preserve ReportParams(19)
                Using MisafirOleConn As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GloAppPath & "\A2020A.mdb;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER")
                    ' This selects other guests in the same room on the day RrBasTarih, leaving
                    ' out the guest RrKimRecNo. Only the room number is passed as a parameter; a
                    ' Nothing RrOdaNo is sent as an empty string.
                    Dim MisafirOleCmd As New OleDb.OleDbCommand("SELECT * FROM kimlik WHERE GelisTarihi <= " & RrBasTarih & " AND AyrilisTarihi > " & RrBasTarih & " AND OdaNo = ? AND KimRecNo <> " & RrKimRecNo, MisafirOleConn)
                    MisafirOleCmd.Parameters.AddWithValue("@OdaNo", If(RrOdaNo, ""))
                    MisafirOleConn.Open()
                    Dim MisafirDR As OleDb.OleDbDataReader = MisafirOleCmd.ExecuteReader
                    ' Steps 1, 4, 7, 10, 13, 16 give six guests. When fewer rows exist, the
                    ' remaining groups get empty strings, so every RptPrm_1..18 parameter is
                    ' always set.
                    For F1LIlkPrm As Short = 1 To 16 Step 3
                        If MisafirDR.Read() = True Then
                            ' RrOdaNo is reused as a scratch string here, so after this case the
                            ' shared variable no longer holds the room number.
                            RrOdaNo = MisafirDR.Item("TCKimlikNo")
                            ReportParams(F1LIlkPrm) = New ReportParameter("RptPrm_" & F1LIlkPrm.ToString, RrOdaNo)
                            RrOdaNo = MisafirDR.Item("MusAdi") & " " & MisafirDR.Item("Soyadi")
                            ReportParams(F1LIlkPrm + 1) = New ReportParameter("RptPrm_" & (F1LIlkPrm + 1).ToString, RrOdaNo)
                            ' The birth date is left blank when it equals the fixed date built
                            ' from 401769.
                            RrOdaNo = MisafirDR.Item("DogumYeri") & " " & IIf(MisafirDR.Item("DogumTarihi") = Date.FromOADate(401769), "", MisafirDR.Item("DogumTarihi"))
                            ReportParams(F1LIlkPrm + 2) = New ReportParameter("RptPrm_" & (F1LIlkPrm + 2).ToString, RrOdaNo)
                        Else
                            ReportParams(F1LIlkPrm) = New ReportParameter("RptPrm_" & F1LIlkPrm.ToString, "")
                            ReportParams(F1LIlkPrm + 1) = New ReportParameter("RptPrm_" & (F1LIlkPrm + 1).ToString, "")
                            ReportParams(F1LIlkPrm + 2) = New ReportParameter("RptPrm_" & (F1LIlkPrm + 2).ToString, "")
                        End If
                    Next F1LIlkPrm
                    MisafirDR.Close()
                End Using
                ReportParams(19) = New ReportParameter("RptPrm_19", s_KonFormText)
            Case 13
                Dim OncekiGuneKadarOleTop As Double = 0
                Dim F1LRptOleDR As OleDb.OleDbDataReader
                ReDim Preserve ReportParams(6)
                Using RptOleCon As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GloAppPath & "\A2020A.mdb;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER")
                    ' The opening balance is the sum of credits minus debits on every undeleted
                    ' cari row dated before RpBasTar.
                    Dim RptOleCmd As New OleDb.OleDbCommand("SELECT SUM(alacak) AS TopAlck, SUM(borc) AS TopBorc FROM cari WHERE deletesw = 0 AND tarih < " & RpBasTar.ToOADate, RptOleCon)
                    RptOleCon.Open()
                    F1LRptOleDR = RptOleCmd.ExecuteReader
                    F1LRptOleDR.Read()
                    ' With no earlier rows, SUM returns null and the opening balance stays 0.
                    If IsDBNull(F1LRptOleDR.Item("TopAlck")) = False Then OncekiGuneKadarOleTop = F1LRptOleDR.Item("TopAlck") - F1LRptOleDR.Item("TopBorc")
                    F1LRptOleDR.Close()
                End Using
                ' Index 0 is set again with the same value as above, so all seven parameters are
                ' assigned together.
                ReportParams(0) = New ReportParameter("RptOtelAdi", s_firmaadi)
                ReportParams(1) = New ReportParameter("RptDate", RpBasTar & " Tarihli Kasa Raporu")
                ReportParams(2) = New ReportParameter("RptOncekiDevirBslk", RpBasTar.AddDays(-1) & " Tarihinden Devir")
                ReportParams(3) = New ReportParameter("RptOncekiDevir", OncekiGuneKadarOleTop)
                ReportParams(4) = New ReportParameter("RptBugunDtyBslk", RpBasTar & " Tarihinde Gerçekleşen Hareketler")
                ReportParams(5) = New ReportParameter("RptBugunTopBslk", RpBasTar & " Tarihinde Gerçekleşen Hareketler Toplamı")
                ReportParams(6) = New ReportParameter("RptGenTopBslk", RpBasTar & " Tarihindeki Kasa Toplamı")
            Case 98
                ReDim Preserve ReportParams(1)
                ReportParams(1) = New ReportParameter("RptDate", RpBasTar)
            Case 99
                ReDim Preserve ReportParams(1)
                If s_AutoRpType = 1 Then
                    ReportParams(1) = New ReportParameter("RptDate", "XML İçerik Raporu (Özet)                   Tarih : " & RpBasTar)
                Else
                    ReportParams(1) = New ReportParameter("RptDate", "XML İçerik Raporu (Detaylı)                Tarih : " & RpBasTar)
                End If
        End Select
        F1Conn = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GloAppPath & "\A2020A.mdb;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER")
        F1LAdapter = New OleDb.OleDbDataAdapter
        F1Conn.Open()
        ' GloRapSQL is appended straight after the case's SQL, so it must start with a separator
        ' or clause that continues that text.
        F1ICmd = New OleDb.OleDbCommand(GloRapCmdSQL & GloRapSQL, F1Conn)
        F1ICmd.CommandType = CommandType.Text
        F1LAdapter.SelectCommand = F1ICmd
        RPData = New DataSet("kimlik")
        ' Fill puts the results in Tables(0) of a DataSet named kimlik; only that first table
        ' reaches the report.
        F1LAdapter.Fill(RPData)
        F1Conn.Close()
        ' Reset and Dispose clear the previous report before a new path, data source and
        ' parameters are set, so reloading the form does not mix in old state.
        ReportViewer1.Reset()
        ReportViewer1.LocalReport.Dispose()
        ReportViewer1.LocalReport.ReportPath = GloAppPath & "\" & F1LRpAdi
        ReportViewer1.LocalReport.DataSources.Clear()
        ' The .rdlc files must declare a dataset named ReportDataSetQuery and the parameters set
        ' here, or SetParameters and rendering fail.
        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("ReportDataSetQuery", RPData.Tables(0)))
        ReportViewer1.LocalReport.SetParameters(ReportParams)
        ReportViewer1.RefreshReport()
        MDIForm1._Toolbar1_Button20.Enabled = True
        MDIForm1._Toolbar1_Button21.Enabled = True
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub
    ''' <summary>
    ''' Export runs only for the automatic codes 98 and 99, after the viewer has finished rendering,
    ''' so the PDF matches what was shown.
    ''' </summary>
    Private Sub ReportViewer1_RenderingComplete(ByVal sender As System.Object, ByVal e As Microsoft.Reporting.WinForms.RenderingCompleteEventArgs) Handles ReportViewer1.RenderingComplete
        If GloRpGrShwSw = 98 Or GloRpGrShwSw = 99 Then
            Dim warnings() As Warning
            Dim streamids() As String
            Dim mimeType As String
            Dim encoding As String
            Dim extension As String
            Dim bytes As Byte()
            Dim FrmCltr As System.Globalization.CultureInfo
            Dim fs As System.IO.FileStream
            ' The file name is the directory plus prefix plus yyyy.MM.dd.pdf from RpBasTar.
            ' Example: 5 Mar 2020 gives "2020.03.05.pdf". An existing file with that name is
            ' deleted first.
            If Dir(s_XmlRpDiz & GloOtoRapPrfx & Year(RpBasTar) & "." & Strings.Right("0" & Month(RpBasTar), 2) & "." & Strings.Right("0" & DateAndTime.Day(RpBasTar), 2) & ".pdf") <> "" Then Kill(s_XmlRpDiz & GloOtoRapPrfx & Year(RpBasTar) & "." & Strings.Right("0" & Month(RpBasTar), 2) & "." & Strings.Right("0" & DateAndTime.Day(RpBasTar), 2) & ".pdf")
            ' The application culture is saved before Render and restored after it.
            FrmCltr = System.Windows.Forms.Application.CurrentCulture
            bytes = ReportViewer1.LocalReport.Render("PDF", Nothing, mimeType, encoding, extension, streamids, warnings)
            fs = New System.IO.FileStream(s_XmlRpDiz & GloOtoRapPrfx & Year(RpBasTar) & "." & Strings.Right("0" & Month(RpBasTar), 2) & "." & Strings.Right("0" & DateAndTime.Day(RpBasTar), 2) & ".pdf", System.IO.FileMode.Create)
            fs.Write(bytes, 0, bytes.Length)
            fs.Close()
            fs = Nothing
            System.Windows.Forms.Application.CurrentCulture = FrmCltr
            ' Resetting GloRpGrShwSw to 0 after closing keeps a later render from exporting again
            ' under the automatic code.
            Me.Close()
            GloRpGrShwSw = 0
        End If
    End Sub
End Class
