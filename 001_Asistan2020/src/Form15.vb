Imports System.Data.OleDb

Partial Friend Class Form15
    Inherits System.Windows.Forms.Form
    '   Modal
    ' Tarih Seçimi. RpAction on entry picks the mode: 0 XML preparation (guest list, edit), 9
    ' identity deletion, 88 reports, 77 phone report, 66 folio, 99 and 44 one day, 67 accommodation
    ' certificate (one of the guests staying on the chosen day).
    ' Tamam stores RpBasTar / RpBitTar without time of day and sets RpAction = 1; İptal leaves it.
    Dim F15GMod As Short
    Dim F15GListeSw As Boolean

    Private Sub Form15_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        F15GMod = RpAction
        ' The caller presets the dates; a date never set leaves today.
        If RpBasTar >= DtpBas.MinDate Then DtpBas.Value = RpBasTar.Date
        If RpBitTar >= DtpBit.MinDate Then DtpBit.Value = RpBitTar.Date
        Select Case F15GMod
            Case 0 : Me.Text = "XML Dosyası Hazırla"
            Case 9 : Me.Text = "Kimlik Bilgileri İptal"
            Case 67 : Me.Text = "Konaklama Belgesi"
        End Select
        If F15FTekGun() Then
            Label1.Text = "Tarih"
            Label2.Visible = False
            DtpBit.Visible = False
        End If
        BtnDuzenle.Visible = (F15GMod = 0)
        ' Only BtnDuzenle hands a guest back; any other closing must not open Form18.
        If F15GMod = 0 Then GloKimRecNo = 0
        F15GListeSw = (F15GMod = 0 Or F15GMod = 67)
        GrdMisafir.Visible = F15GListeSw
        If F15GListeSw Then
            F15FMisafirGrRfrs()
        Else
            Me.ClientSize = New System.Drawing.Size(Me.ClientSize.Width, 70)
        End If
    End Sub

    ''' <summary>99 and 44 ask for one day; 67 lists the guests of one day.</summary>
    Private Function F15FTekGun() As Boolean
        Return F15GMod = 99 Or F15GMod = 44 Or F15GMod = 67
    End Function

    ''' <summary>
    ''' Mode 0: guests arriving or leaving in the range; mode 67: guests staying on the chosen day
    ''' (the condition of Form1's room-mates query). Reservations (Rezervasyon <> 0) are left out.
    ''' </summary>
    Private Sub F15FMisafirGrRfrs()
        Dim F15LKayOku As OleDbDataReader
        GrdMisafir.Rows.Clear()
        Using F15LConn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GloAppPath & "\A2020A.mdb")
            Dim F15LCmd As New OleDbCommand("", F15LConn)
            If F15GMod = 67 Then
                F15LCmd.CommandText = "SELECT KimRecNo, OdaNo, MusAdi, Soyadi, GelisTarihi, AyrilisTarihi FROM kimlik WHERE Rezervasyon = 0 AND GelisTarihi <= ? AND AyrilisTarihi > ? ORDER BY OdaNo ASC, Soyadi ASC"
                F15LCmd.Parameters.AddWithValue("?", DtpBas.Value.Date.ToOADate)
                F15LCmd.Parameters.AddWithValue("?", DtpBas.Value.Date.ToOADate)
            Else
                F15LCmd.CommandText = "SELECT KimRecNo, OdaNo, MusAdi, Soyadi, GelisTarihi, AyrilisTarihi FROM kimlik WHERE Rezervasyon = 0 AND ((GelisTarihi >= ? AND GelisTarihi < ?) OR (AyrilisTarihi >= ? AND AyrilisTarihi < ?)) ORDER BY OdaNo ASC, Soyadi ASC"
                F15LCmd.Parameters.AddWithValue("?", DtpBas.Value.Date.ToOADate)
                F15LCmd.Parameters.AddWithValue("?", DtpBit.Value.Date.AddDays(1).ToOADate)
                F15LCmd.Parameters.AddWithValue("?", DtpBas.Value.Date.ToOADate)
                F15LCmd.Parameters.AddWithValue("?", DtpBit.Value.Date.AddDays(1).ToOADate)
            End If
            F15LConn.Open()
            F15LKayOku = F15LCmd.ExecuteReader
            Do While F15LKayOku.Read
                GrdMisafir.Rows.Add(F15LKayOku("KimRecNo"), F15LKayOku("OdaNo"), F15LKayOku("MusAdi"), F15LKayOku("Soyadi"), F15LKayOku("GelisTarihi"), F15LKayOku("AyrilisTarihi"))
            Loop
            F15LKayOku.Close()
        End Using
    End Sub

    Private Sub DtpBas_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DtpBas.ValueChanged, DtpBit.ValueChanged
        If F15GListeSw Then F15FMisafirGrRfrs()
    End Sub

    Private Sub BtnTamam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTamam.Click
        If Not F15FTekGun() And DtpBas.Value.Date > DtpBit.Value.Date Then
            MsgBox("Başlangıç Tarihi Bitiş Tarihinden Büyük Olamaz ...")
            Exit Sub
        End If
        If F15GMod = 67 Then
            If GrdMisafir.CurrentRow Is Nothing Then
                MsgBox("Lütfen Listeden Bir Misafir Seçiniz ...")
                Exit Sub
            End If
            ' Form1 (report 12) reads the guest, the room and the day (whole-day OLE number).
            RrKimRecNo = GrdMisafir.CurrentRow.Cells(0).Value
            RrOdaNo = GrdMisafir.CurrentRow.Cells(1).Value
            RrBasTarih = DtpBas.Value.Date.ToOADate
        End If
        RpBasTar = DtpBas.Value.Date
        RpBitTar = IIf(F15FTekGun(), DtpBas.Value.Date, DtpBit.Value.Date)
        ' Range filters the phone (santral) and folio (cari) reports append; the last day counts
        ' whole.
        If F15GMod = 77 Then GloRapSQL = " WHERE santral.tarih >= " & RpBasTar.ToOADate & " AND santral.tarih < " & RpBitTar.AddDays(1).ToOADate
        If F15GMod = 66 Then GloRapSQL = " AND cari.tarih >= " & RpBasTar.ToOADate & " AND cari.tarih < " & RpBitTar.AddDays(1).ToOADate
        RpAction = 1
        Me.Close()
    End Sub

    Private Sub BtnIptal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnIptal.Click
        Me.Close()
    End Sub

    Private Sub BtnDuzenle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDuzenle.Click
        If GrdMisafir.CurrentRow Is Nothing Then Exit Sub
        ' Closes without confirming: the caller (veraktar) opens Form18 on this guest.
        GloKimRecNo = GrdMisafir.CurrentRow.Cells(0).Value
        Me.Close()
    End Sub
End Class
