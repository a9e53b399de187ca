#Region "Imports"

Imports System
Imports System.Media
Imports Microsoft.VisualBasic
Imports Microsoft.Win32
Imports System.Management
Imports System.Data.OleDb
Imports System.Security.Cryptography
Imports VB = Microsoft.VisualBasic


#End Region

Partial Friend Class MDIForm1
    Inherits System.Windows.Forms.Form

#Region "Menuler"

    ''' <summary>
    ''' Form7 is disposed before ShowDialog so a fresh form opens each time. Afterwards, if the menu
    ''' item is hidden and no import has yet been done, the user is offered a one-time import from
    ''' the database path stored in the registry.
    ''' </summary>
    Public Sub MnuRegist_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuRegist.Click
        RrActSw = 0
        Form7.Dispose()
        Form7.ShowDialog()
        ' After this block s_DbImpSw is 1 and the sabitler row is updated, so the import offer is
        ' not shown again.
        If MnuRegist.Visible = False And s_DbImpSw = 0 Then
            Dim Yanit As Short
            ' Convert.ToString turns a missing registry value into an empty string, so Trim does
            ' not fail. The Asistan On Buro key is checked first, and the Kimlik Bildirim key is
            ' tried only when that one is empty.
            If Convert.ToString(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "Guncel Database Dosyasi", Nothing)).Trim <> "" Then
                ' Skips the import when the stored path is already the current A2020A.mdb, so the
                ' database is never imported into itself.
                If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "Guncel Database Dosyasi", Nothing).ToString.Trim <> GloAppPath + "\A2020A.mdb" Then
                    ' Dir returns an empty string for a missing file, so a stale path is passed
                    ' over without a prompt.
                    If Dir(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "Guncel Database Dosyasi", Nothing).ToString.Trim) <> "" Then
                        Yanit = MsgBox("Daha Önceden Girilmiş Kimlik Bilgileri Yeni Database' e Aktarılsın mı?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton1, "Veri Tabanı Import Onay")
                        If Yanit = MsgBoxResult.Yes Then
                            F1FImportDB(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "Guncel Database Dosyasi", Nothing).ToString.Trim)
                        End If
                    End If
                End If
            ElseIf Convert.ToString(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Kimlik Bildirim", "Guncel Database Dosyasi", Nothing)).Trim <> "" Then
                ' Under this key there is no comparison with the current database path; only the
                ' file's existence is checked.
                If Dir(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Kimlik Bildirim", "Guncel Database Dosyasi", Nothing).ToString.Trim) <> "" Then
                    Yanit = MsgBox("Daha Önceden Girilmiş Kimlik Bilgileri Yeni Database' e Aktarılsın mı?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton1, "Veri Tabanı Import Onay")
                    If Yanit = MsgBoxResult.Yes Then
                        F1FImportDB(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Kimlik Bildirim", "Guncel Database Dosyasi", Nothing).ToString.Trim)
                    End If
                End If
            End If
            ' Runs whether the user answered yes or no, and even when no earlier path was found,
            ' so the offer is made only once.
            Using Baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GloAppPath & "\A2020A.mdb;Jet OLEDB:Database Password=<DB_PASSWORD>")
                Baglanti.Open()
                Dim komut As New OleDbCommand("UPDATE sabitler SET DbImpSw = 1", Baglanti)
                komut.ExecuteNonQuery()
            End Using
            ' The registry now names the current database, so the next check at the Asistan On
            ' Buro key matches it and does not offer an import.
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Zalvevex Asistan On Buro", "Guncel Database Dosyasi", GloAppPath & "\A2020A.mdb")
            s_DbImpSw = 1
        End If
    End Sub

    Public Sub MnuSubRr_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _Toolbar1_Button13.Click
        Form2.Dispose()
        Form2.Show()
    End Sub

    Public Sub progexit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles progexit.Click, _Toolbar1_Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Downloads a province and district list to a temp file and reloads the iller and ilceler
    ''' tables from it inside one transaction.
    ''' </summary>
    Public Sub MnuIlIlceGnc_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MnuIlIlceGnc.Click
        Cursor.Current = Cursors.WaitCursor
        Dim req As Integer, p1 As String, myWeb As String, Yer As String()
        Me.Text = " Asistan Ön Büro 2020          Bağlanıyor...  http://www.zalvevex.com.tr"
        ' Any old temp file is deleted first, so the existence check after the download reflects
        ' only this attempt.
        If Dir(My.Application.Info.DirectoryPath + "\Temp\Pt3L2U8.tmp", FileAttribute.Normal) <> "" Then Kill(My.Application.Info.DirectoryPath + "\Temp\Pt3L2U8.tmp")
        req = 0 : myWeb = "http://www.zalvevex.com.tr/update/updmht.aspx?action=IlIlce&code="
        myWeb = myWeb + Trim(Chr(Q(W + 21)) & Chr(Q(W + 22)) & Chr(Q(W + 23)) & Chr(Q(W + 24)) & Chr(Q(W + 25)))
        ' A return of 0 means success. req is reused below as the section marker.
        req = URLDownloadToFile(req, myWeb, My.Application.Info.DirectoryPath + "\Temp\Pt3L2U8.tmp", 16, 0)
        If req <> 0 Or Dir(My.Application.Info.DirectoryPath + "\Temp\Pt3L2U8.tmp", FileAttribute.Normal) = "" Then
            Me.Text = " Asistan Ön Büro 2020"
            Cursor.Current = Cursors.Default
            MsgBox("Bağlantı Kurulamadı..." & vbCrLf & ("Internet Bağlantınızda Bir Problem Olabilir.") & vbCrLf & ("Lütfen Daha Sonra Tekrar Deneyiniz..."))
            Exit Sub
        End If
        Me.Text = " Asistan Ön Büro 2020          Bağlantı Kuruldu...  http://www.zalvevex.com.tr"
        Using Baglanti As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GloAppPath & "\A2020A.mdb;Jet OLEDB:Database Password=<DB_PASSWORD>")
            Baglanti.Open()

            Dim x_Command As New OleDbCommand("", Baglanti)
            ' One transaction, committed after the last line; a line that fails leaves both tables
            ' as they were, and the file is closed either way.
            x_Command.Transaction = Baglanti.BeginTransaction
            ' req now tracks the section: 0 before any header, so those lines are ignored; 1 under
            ' [İller]; 2 under [İlceler].
            req = 0
            FileOpen(1, My.Application.Info.DirectoryPath + "\Temp\Pt3L2U8.tmp", OpenMode.Input)
            Try
                While Not EOF(1)
                    p1 = LineInput(1)
                    ' Headers are matched by prefix, so trailing text after "[İller]" still counts
                    ' as the header.
                    If Strings.Left(p1 + Space(7), 7) = "[İller]" Then
                        ' The tables are emptied only when the [İller] header appears, so a file
                        ' with only an [İlceler] section adds to the existing rows.
                        x_Command.CommandText = "DELETE * FROM iller" : x_Command.ExecuteNonQuery()
                        x_Command.CommandText = "DELETE * FROM ilceler" : x_Command.ExecuteNonQuery()
                        req = 1 : Yer = Nothing
                    ElseIf Strings.Left(p1 + Space(9), 9) = "[İlceler]" Then
                        req = 2 : Yer = Nothing
                    ElseIf req = 1 Then
                        Yer = Split(p1, "|", -1, CompareMethod.Text)
                        ' CShort throws on a non-numeric code or one above 32767, which leaves the
                        ' transaction uncommitted. For the line "34|İstanbul", ilkodu is 34 and
                        ' iladi is İstanbul.
                        x_Command.CommandText = "INSERT INTO iller (ilkodu, iladi) VALUES (" & CStr(CShort(Yer(0))) & ", ?)"
                        x_Command.Parameters.AddWithValue("@iladi", Yer(1))
                        x_Command.ExecuteNonQuery()
                        ' The command is reused for every line, so its single parameter is removed
                        ' before the next row.
                        x_Command.Parameters.Clear()
                    ElseIf req = 2 Then
                        Yer = Split(p1, "|", -1, CompareMethod.Text)
                        ' Fields come in the order province code, district code, name. For
                        ' "34|1|Adalar", ilcekodu is 1 and ilkodu is 34.
                        x_Command.CommandText = "INSERT INTO ilceler (ilcekodu, ilkodu, ilceadi) VALUES (" & CStr(CShort(Yer(1))) & ", " & CStr(CShort(Yer(0))) & ", ?)"
                        x_Command.Parameters.AddWithValue("@ilceadi", Yer(2))
                        x_Command.ExecuteNonQuery()
                        x_Command.Parameters.Clear()
                    End If
                End While
                x_Command.Transaction.Commit()
            Finally
                FileClose(1)
            End Try
        End Using
        Me.Text = " Asistan Ön Büro 2020"
        ' Reached only after a commit. If an error escapes earlier, the temp file stays until the
        ' deletion at the start of the next run.
        If Dir(My.Application.Info.DirectoryPath + "\Temp\Pt3L2U8.tmp", FileAttribute.Normal) <> "" Then Kill(My.Application.Info.DirectoryPath + "\Temp\Pt3L2U8.tmp")
        Cursor.Current = Cursors.Default
        MsgBox("Güncelleme İşlemi Tamamlandı...")
    End Sub

    Public Sub ProgUpdat_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _Toolbar1_Button17.Click, ProgUpdat.Click
        Process.Start("xdg-open", "http://www.zalvevex.com.tr/kimlikbildirimupdate.htm")
    End Sub

    Public Sub tanimsub_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _Toolbar1_Button4.Click, tanimsub.Click
        Form17.Dispose()
        Form17.ShowDialog()
    End Sub

#End Region

End Class
