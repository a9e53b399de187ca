#Region "Options"
Option Strict Off
Option Explicit On
#End Region

''' <summary>
''' Collects the customer's mail address (two boxes joined by "@") and the facility code, then joins
''' them with the GetMacValue(1) value. The result is scrambled with a time-based shift into a hex
''' request, which is sent over WinHTTP. A reply whose payload is 104 characters is rotated and
''' written to the registry. The code then calls TstKey and compares characters from Q with fixed
''' strings to set which MDIForm1 menu shows, and saves the codes to the sabitler table and to
''' s_TesKodu and s_MusKodu. Ctrl+Alt+F9 does the same through Muskod.lic and regdat.lic instead of
''' HTTP, while the TextChanged handlers keep Command1 enabled only when the inputs allow a request.
''' </summary>
Friend Class Form7

  Dim TxtBoxIdx As Integer = 0

  ''' <summary>
  ''' Together with CtrlVPressed, set by MustKodKeyDown on each key down of the three boxes and read
  ''' by TesKod_KeyPress, so the flag is true only when the latest key down was Ctrl+V.
  ''' </summary>
  Dim TmpClipStr As String
  Dim CtrlVPressed As Boolean

  ''' <summary>
  ''' Validates the address, builds and sends the request, parses the reply and stores it; failures
  ''' after On Error end at Nrmofc with the connection message.
  ''' </summary>
  Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click

    ' Rejects an "@" typed into either part, an empty part, or a joined address longer than 50
    ' characters, because the request below pads or cuts the address to exactly 50.
    If MustKod_0.Text.IndexOf("@") > -1 Or _
       MustKod_1.Text.IndexOf("@") > -1 Or _
       MustKod_0.Text.Trim = "" Or _
       MustKod_1.Text.Trim = "" Or _
       (MustKod_0.Text.Trim + "@" + MustKod_1.Text.Trim).Length > 50 Then

      MsgBox("Hatalı Mail Adresi")
      Exit Sub
    End If

    Dim ActTxt As String
    Dim ParamTxt As String
    Dim UprBb7 As String
    Dim UprBb7Lck As String
    Dim Fk8Hdlr As Integer
    Dim U As String
    Dim T As String
    Dim ShftA As Integer
    Dim I As Integer
    Dim S4 As String


    Dim XMLHTTPRequest As New WinHttp.WinHttpRequest

    ' With the demo box checked the user must confirm the address first; the facility code is
    ' forced to A0000, the flag after the address is D instead of F, and UprBb7 stays empty so the
    ' final page URL carries no address.
    If ChkDmo.Checked = True Then

      Dim S1(4) As String
      Dim S2 As Integer
      S1(0) = "Dikkat !!!  EGM Kullancı Adınızı Doğru Olarak Girdiniz mi?" + vbCrLf + vbCrLf + _
              "EGM Kullancı Adı;" + vbCrLf + _
              "Emniyet Gn. Md. Tarafından İşletmenize Tanımlanmış Olan ve Anlık Kimlik Bildirim Sistemine 'Kullanıcı Adı' Olarak Girdiğiniz, İşletmenize Ait Mail Adresidir." + vbCrLf + _
              "Asistan Ön Büro 2020 Programını Kullanarak Yapacağınız EGM Anlık Kimlik Bildirim İşleminin Başarılı Olabilmesi İçin 'EGM Kullanıcı Adı' Alanının Mutlaka Doğru Olarak Yazılması Gerekmektedir." + vbCrLf + _
              "Girmiş Olduğunuz EGM Kullanıcı Adı : "
      S1(1) = MustKod_0.Text.Trim()
      S1(2) = "@"
      S1(3) = MustKod_1.Text.Trim()
      S1(4) = vbCrLf + vbCrLf + _
              "Eğer EGM Kullanıcı Adınız Doğru İse; 'Evet' Butonuna Basarak Devam Ediniz." + vbCrLf + _
              "Eğer Hatalı Girdiyseniz 'Hayır' Butonuna Basarak Düzeltebilirsiniz." + vbCrLf + _
              "Aktivasyon İşlemi Tamamlandıktan Sonra EGM Kullanıcı Adınızı Değiştirmek İsterseniz Firmamızı Aramanız Gerekecektir..."

      S2 = MsgBox(String.Concat(S1), MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "EGM Kullanıcı Adı Onay")
      ' 6 is the Yes result; any other answer leaves the form open for correction.
      If S2 <> 6 Then Exit Sub

      TesKod.Text = "A0000"
      UprBb7 = ""
      ' Padding with spaces and cutting to 50 keeps the fields that follow at a fixed offset, e.g.
      ' "a@b" becomes "a@b" plus 47 spaces.
      ActTxt = String.Concat(Microsoft.VisualBasic.Left(MustKod_0.Text.Trim() + "@" + MustKod_1.Text.Trim() + Space(50), 50), "D|", Trim(TesKod.Text), "|43831|")
    Else
      UprBb7 = MustKod_0.Text.Trim + "@" + MustKod_1.Text.Trim
      ActTxt = Microsoft.VisualBasic.Left(MustKod_0.Text.Trim + "@" + MustKod_1.Text.Trim + Space(50), 50) + "F|" + Trim(TesKod.Text) + "|43831|"
    End If

    Cursor.Current = Cursors.WaitCursor

    ' ParamTxt is the plain request; its length L is kept in Fk8Hdlr before scrambling.
    ParamTxt = ActTxt & GetMacValue(1)

    ' ShftA ranges from 2 (1+1+0) to 102 (12+31+59), so its hex form always fits the two digits
    ' prefixed below.
    ShftA = Month(Now) + Microsoft.VisualBasic.Day(Now) + Second(Now)
    Fk8Hdlr = Microsoft.VisualBasic.Len(ParamTxt)

    ' Tripling the text lets Mid read past the end of the original; the reads reach about L + 102
    ' + L/2, which stays inside 3L for any L of at least 68.
    ActTxt = ParamTxt & ParamTxt & ParamTxt
    ParamTxt = ""

    ' Reads outward from position L + ShftA, alternating one character right and one left, as two
    ' hex digits each. Example: L = 80, ShftA = 40 reads positions 120, 119, 121, 118 and so on
    ' for 41 rounds, giving 164 digits.
    For I = 0 To Fk8Hdlr \ 2

      ParamTxt = ParamTxt & Microsoft.VisualBasic.Right("00" & Hex(Microsoft.VisualBasic.Asc(Microsoft.VisualBasic.Mid(ActTxt, Fk8Hdlr + ShftA + I, 1))), 2)
      ParamTxt = ParamTxt & Microsoft.VisualBasic.Right("00" & Hex(Microsoft.VisualBasic.Asc(Microsoft.VisualBasic.Mid(ActTxt, Fk8Hdlr + ShftA - I - 1, 1))), 2)
    Next I

    ' Drops the surplus so there are exactly two digits per source character, 160 in the example.
    ParamTxt = Microsoft.VisualBasic.Left(ParamTxt, 2 * Fk8Hdlr)

    ' The shift goes in front as two hex digits, e.g. 40 gives "28", followed by the scrambled
    ' digits.
    S4 = Microsoft.VisualBasic.Right("00" & Hex(ShftA), 2) & ParamTxt

    ' From here any runtime error, including the registry write and database update further down,
    ' jumps to Nrmofc and shows the connection message.
    On Error GoTo Nrmofc
    ' Requests are synchronous, with 30-second limits on resolve, connect, send and receive.
    XMLHTTPRequest.SetTimeouts(30000, 30000, 30000, 30000)
    XMLHTTPRequest.Open("GET", "http://www.zalvevex.com.tr/update/asistan.aspx?CallPrm=" + S4, False)

    XMLHTTPRequest.Send()

    ' If the primary address fails, a second URL is fetched whose text lists alternative base URLs
    ' separated by "|"; each is tried with the same request until one answers 200.
    If XMLHTTPRequest.Status <> 200 Then

      XMLHTTPRequest.Abort()

      XMLHTTPRequest.Open("GET", "http://www.zalvevex.com.tr/images/dot5x20.gif", False)

      XMLHTTPRequest.Send()

      If XMLHTTPRequest.Status <> 200 Then
        GoTo Nrmofc
      Else

        U = XMLHTTPRequest.ResponseText
        ' NUL, CR and LF characters are stripped so line breaks in the list do not end up inside a
        ' URL.
        U = Replace(U, Microsoft.VisualBasic.ChrW(0), "", 1, -1, CompareMethod.Text)
        U = Replace(U, Microsoft.VisualBasic.vbCr, "", 1, -1, CompareMethod.Text)
        U = Replace(U, Microsoft.VisualBasic.vbLf, "", 1, -1, CompareMethod.Text)

        If Trim(U) = "" Then
          GoTo Nrmofc
        Else

          Dim ServerTxt() As String = Split(U, "|", -1, CompareMethod.Text)

          For I = 0 To UBound(ServerTxt) Step 1

            XMLHTTPRequest.Open("GET", ServerTxt(I) & "/asistan.aspx?CallPrm=" & S4, False)

            XMLHTTPRequest.Send()

            If XMLHTTPRequest.Status = 200 Then Exit For
          Next I

          ' After the loop Status belongs to the last URL tried, so only a 200 from some entry
          ' gets past here.
          If XMLHTTPRequest.Status <> 200 Then
            GoTo Nrmofc
          End If

        End If

      End If

    End If

    U = XMLHTTPRequest.ResponseText

    ' ShftA is reused as a flag: once the first "|" is seen, up to 104 following characters,
    ' including any later "|", are collected into T.
    ShftA = 0
    T = ""

    For I = 1 To Microsoft.VisualBasic.Len(U)

      If ShftA = 1 And Microsoft.VisualBasic.Len(T) < 104 Then T = T & Microsoft.VisualBasic.Mid(U, I, 1)

      If Microsoft.VisualBasic.Mid(U, I, 1) = "|" Then ShftA = 1

    Next I

    XMLHTTPRequest = Nothing

    ' Only a payload of exactly 104 characters counts; a shorter one goes to the Else branch and
    ' the connection message.
    If Microsoft.VisualBasic.Len(T) = 104 Then

      ' Appending the first 15 characters and keeping the right 104 rotates T left by 15:
      ' characters 16 to 104 come first, then the original first 15.
      S4 = Microsoft.VisualBasic.Left(T, 15)

      UprBb7Lck = T & S4

      T = Microsoft.VisualBasic.Right(UprBb7Lck, 104)

      ' With RrActSw at 999 the reply is checked through TstKey against the fixed string. If it
      ' matches, and the five characters from Q form a number later than today's OLE date serial,
      ' RrActSw becomes 0 and the registry write below can run.
      If RrActSw = 999 Then

        W = Microsoft.VisualBasic.Second(TimeOfDay)

        Array.Clear(Q, 0, Q.Length)
        TstKey(W, T)

        If "jmqdcugrnkhpieasfblto" = Microsoft.VisualBasic.Chr(Q(W + 9)) & Microsoft.VisualBasic.Chr(Q(W + 12)) & Microsoft.VisualBasic.Chr(Q(W + 16)) & Microsoft.VisualBasic.Chr(Q(W + 3)) & Microsoft.VisualBasic.Chr(Q(W + 2)) & Microsoft.VisualBasic.Chr(Q(W + 20)) & Microsoft.VisualBasic.Chr(Q(W + 6)) & Microsoft.VisualBasic.Chr(Q(W + 17)) & Microsoft.VisualBasic.Chr(Q(W + 13)) & Microsoft.VisualBasic.Chr(Q(W + 10)) & Microsoft.VisualBasic.Chr(Q(W + 7)) & Microsoft.VisualBasic.Chr(Q(W + 15)) & Microsoft.VisualBasic.Chr(Q(W + 8)) & Microsoft.VisualBasic.Chr(Q(W + 4)) & Microsoft.VisualBasic.Chr(Q(W)) & Microsoft.VisualBasic.Chr(Q(W + 18)) & Microsoft.VisualBasic.Chr(Q(W + 5)) & Microsoft.VisualBasic.Chr(Q(W + 1)) & Microsoft.VisualBasic.Chr(Q(W + 11)) & Microsoft.VisualBasic.Chr(Q(W + 19)) & Microsoft.VisualBasic.Chr(Q(W + 14)) Then

          If Microsoft.VisualBasic.IsNumeric(Microsoft.VisualBasic.Chr(Q(W + 47)) & Microsoft.VisualBasic.Chr(Q(W + 48)) & Microsoft.VisualBasic.Chr(Q(W + 49)) & Microsoft.VisualBasic.Chr(Q(W + 50)) & Microsoft.VisualBasic.Chr(Q(W + 51))) Then
            If CDbl(Microsoft.VisualBasic.Chr(Q(W + 47)) & Microsoft.VisualBasic.Chr(Q(W + 48)) & Microsoft.VisualBasic.Chr(Q(W + 49)) & Microsoft.VisualBasic.Chr(Q(W + 50)) & Microsoft.VisualBasic.Chr(Q(W + 51))) > System.DateTime.Now.Date.ToOADate Then RrActSw = 0
          End If

        End If

        ' The demo box is cleared in this branch whether or not the check passed.
        ChkDmo.CheckState = CheckState.Unchecked

      End If

      ' The rotated reply is stored unless RrActSw is still 999, that is, unless the check above
      ' failed.
      If RrActSw <> 999 Then

        ' The subkey is created first when the value cannot be read.
        If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\IncompleteBulkTrans", "ChunkOffsetSelector", Nothing) Is Nothing Then
          My.Computer.Registry.LocalMachine.CreateSubKey("SOFTWARE\Microsoft\IncompleteBulkTrans")
        End If

        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\IncompleteBulkTrans", "ChunkOffsetSelector", T)

      End If

    Else
      Cursor.Current = Cursors.Default
      MsgBox("Internet Bağlantısı Kurulamadı Lütfen Tekrar Deneyin")
      Exit Sub
    End If

    ' The check is rerun with an empty second argument after the store; its result picks which of
    ' the two MDIForm1 menus shows, and the same W and Q feed the close test further down.
    W = Microsoft.VisualBasic.Second(TimeOfDay)
    Array.Clear(Q, 0, Q.Length)
    TstKey(W, "")

    MDIForm1.MnuRegist.Visible = ("jmqdcugrnkhpieasfblto" <> Microsoft.VisualBasic.Chr(Q(W + 9)) & Microsoft.VisualBasic.Chr(Q(W + 12)) & Microsoft.VisualBasic.Chr(Q(W + 16)) & Microsoft.VisualBasic.Chr(Q(W + 3)) & Microsoft.VisualBasic.Chr(Q(W + 2)) & Microsoft.VisualBasic.Chr(Q(W + 20)) & Microsoft.VisualBasic.Chr(Q(W + 6)) & Microsoft.VisualBasic.Chr(Q(W + 17)) & Microsoft.VisualBasic.Chr(Q(W + 13)) & Microsoft.VisualBasic.Chr(Q(W + 10)) & Microsoft.VisualBasic.Chr(Q(W + 7)) & Microsoft.VisualBasic.Chr(Q(W + 15)) & Microsoft.VisualBasic.Chr(Q(W + 8)) & Microsoft.VisualBasic.Chr(Q(W + 4)) & Microsoft.VisualBasic.Chr(Q(W)) & Microsoft.VisualBasic.Chr(Q(W + 18)) & Microsoft.VisualBasic.Chr(Q(W + 5)) & Microsoft.VisualBasic.Chr(Q(W + 1)) & Microsoft.VisualBasic.Chr(Q(W + 11)) & Microsoft.VisualBasic.Chr(Q(W + 19)) & Microsoft.VisualBasic.Chr(Q(W + 14)))
    MDIForm1.ArcPrvDbBul.Visible = Not MDIForm1.MnuRegist.Visible

    Using MyConnection As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" & _
                "Data Source=" & GloAppPath & "\A2020A.mdb;Jet OLEDB:Database Password=<DB_PASSWORD>")

      ' No WHERE clause, so every row of sabitler gets the new codes; the Jet OLE DB provider
      ' binds parameters by position, so the Add calls must keep the placeholder order.
      Dim MySqlCommand As New System.Data.OleDb.OleDbCommand("UPDATE sabitler SET TesisKodu = @TesisKodu, MusteriKodu = @MusteriKodu", MyConnection)

      MySqlCommand.Parameters.Add("@TesisKodu", OleDb.OleDbType.VarChar).Value = TesKod.Text.Trim
      MySqlCommand.Parameters.Add("@MusteriKodu", OleDb.OleDbType.VarChar).Value = MustKod_0.Text.Trim + "@" + MustKod_1.Text.Trim

      MyConnection.Open()
      MySqlCommand.ExecuteNonQuery()

    End Using

    ' The shared copies are updated so Form7_Load shows these values when the form next opens.
    s_TesKodu = Trim(TesKod.Text)
    s_MusKodu = MustKod_0.Text.Trim + "@" + MustKod_1.Text.Trim

    Cursor.Current = Cursors.Default

    MsgBox("İşlem Tamamlandı")

    ' When the second fixed string matches, the form just closes; otherwise the account page opens
    ' with the facility code and UprBb7, which is empty for demo requests.
    If "abucrdoelfig" = Microsoft.VisualBasic.Chr(Q(W)) & Microsoft.VisualBasic.Chr(Q(W + 1)) & Microsoft.VisualBasic.Chr(Q(W + 20)) & Microsoft.VisualBasic.Chr(Q(W + 2)) & Microsoft.VisualBasic.Chr(Q(W + 17)) & Microsoft.VisualBasic.Chr(Q(W + 3)) & Microsoft.VisualBasic.Chr(Q(W + 14)) & Microsoft.VisualBasic.Chr(Q(W + 4)) & Microsoft.VisualBasic.Chr(Q(W + 11)) & Microsoft.VisualBasic.Chr(Q(W + 5)) & Microsoft.VisualBasic.Chr(Q(W + 8)) & Microsoft.VisualBasic.Chr(Q(W + 6)) Then Me.Close() : Exit Sub

    Process.Start("xdg-open", "http://www.zalvevex.com.tr/update/ChckAccInf.aspx?CallPrmI=" & Trim(TesKod.Text) & "&CallPrmII=" & UprBb7)
    Exit Sub

' Common landing point for failed requests and runtime errors; the request object is released and
' the cursor restored.
Nrmofc:

    XMLHTTPRequest = Nothing
    Cursor.Current = Cursors.Default
    MsgBox("Internet Bağlantısı Kurulamadı Lütfen Tekrar Deneyin")

  End Sub

    ''' <summary>
    ''' Ctrl+Alt+F9 runs the activation through files: without regdat.lic it writes the scrambled
    ''' request to Muskod.lic, and with it, it loads the reply from that file into the registry.
    ''' </summary>
    Private Sub Form7_KeyUp(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp

        Dim KeyCode As Short = eventArgs.KeyCode
        ' Dividing KeyData by &H10000 leaves the modifier bits: 1 Shift, 2 Control, 4 Alt.
        Dim Shift As Short = eventArgs.KeyData \ &H10000
        ' Under Option Strict Off a True Boolean becomes -1, so Shift And True keeps Shift and
        ' False gives 0; each flag is true exactly when its modifier is down.
        Dim AltDwn As Boolean = (Shift And eventArgs.Alt) > 0
        Dim CtrlDwn As Boolean = (Shift And eventArgs.Control) > 0

        Dim TstStrChr As String
        Dim TstStrNum As String

        If KeyCode = System.Windows.Forms.Keys.F9 And CtrlDwn And AltDwn Then

            ' Dir returns an empty string when regdat.lic does not exist.
            If Dir(My.Application.Info.DirectoryPath & "\regdat.lic") = "" Then

                ' Unlike the online request, the address is not padded to 50 characters and "|"
                ' takes the place of the D or F flag; the scramble below matches Command1_Click.
                TstStrChr = MustKod_0.Text.Trim & "@" & MustKod_1.Text.Trim & "|" & Trim(TesKod.Text) & "|43831|"
                TstStrNum = TstStrChr & GetMacValue(1)

                Dim S4 As String

                Dim ShftA As Integer
                Dim Fk8Hdlr As Integer
                Dim I As Integer

                ShftA = Month(Now) + Microsoft.VisualBasic.Day(Now) + Second(Now)
                Fk8Hdlr = Microsoft.VisualBasic.Len(TstStrNum)

                TstStrChr = TstStrNum & TstStrNum & TstStrNum
                TstStrNum = ""

                For I = 0 To Fk8Hdlr \ 2

                    TstStrNum = TstStrNum & Microsoft.VisualBasic.Right("00" & Hex(Microsoft.VisualBasic.Asc(Microsoft.VisualBasic.Mid(TstStrChr, Fk8Hdlr + ShftA + I, 1))), 2)
                    TstStrNum = TstStrNum & Microsoft.VisualBasic.Right("00" & Hex(Microsoft.VisualBasic.Asc(Microsoft.VisualBasic.Mid(TstStrChr, Fk8Hdlr + ShftA - I - 1, 1))), 2)
                Next I

                TstStrNum = Microsoft.VisualBasic.Left(TstStrNum, 2 * Fk8Hdlr)

                S4 = Microsoft.VisualBasic.Right("00" & Hex(ShftA), 2) & TstStrNum

                ' File number 1 is fixed, so no other file may hold that number here;
                ' OpenMode.Output overwrites any earlier Muskod.lic.
                FileOpen(1, My.Application.Info.DirectoryPath & "\Muskod.lic", OpenMode.Output)
                PrintLine(1, S4)
                FileClose(1)

                MsgBox("İşlem Tamamlandı")
                Me.Close()

            Else

                Dim TmpMsgStr As String

                ' Only the first line is read, and it must be exactly 104 characters; otherwise
                ' nothing happens and no message appears.
                FileOpen(1, My.Application.Info.DirectoryPath & "\regdat.lic", OpenMode.Input)
                TmpMsgStr = LineInput(1)
                FileClose(1)

                If Microsoft.VisualBasic.Len(TmpMsgStr) = 104 Then

                    TstStrNum = Microsoft.VisualBasic.Left(TmpMsgStr, 15)

                    TstStrChr = TmpMsgStr & TstStrNum

                    ' Same 15-character left rotation as the online reply before it is stored.
                    TmpMsgStr = Microsoft.VisualBasic.Right(TstStrChr, 104)

                    If My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\IncompleteBulkTrans", "ChunkOffsetSelector", Nothing) Is Nothing Then
                        My.Computer.Registry.LocalMachine.CreateSubKey("SOFTWARE\Microsoft\IncompleteBulkTrans")
                    End If

                    My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\IncompleteBulkTrans", "ChunkOffsetSelector", TmpMsgStr)

                    ' Lets pending window messages run before the check is rerun.
                    System.Windows.Forms.Application.DoEvents()

                    W = Microsoft.VisualBasic.Second(TimeOfDay)
                    Array.Clear(Q, 0, Q.Length)
                    TstKey(W, "")

                    ' This visibility test uses a different fixed string and index order than
                    ' Command1_Click.
                    MDIForm1.MnuRegist.Visible = ("gthsirjqkplomn" <> Microsoft.VisualBasic.Chr(Q(W + 6)) & Microsoft.VisualBasic.Chr(Q(W + 19)) & Microsoft.VisualBasic.Chr(Q(W + 7)) & Microsoft.VisualBasic.Chr(Q(W + 18)) & Microsoft.VisualBasic.Chr(Q(W + 8)) & Microsoft.VisualBasic.Chr(Q(W + 17)) & Microsoft.VisualBasic.Chr(Q(W + 9)) & Microsoft.VisualBasic.Chr(Q(W + 16)) & Microsoft.VisualBasic.Chr(Q(W + 10)) & Microsoft.VisualBasic.Chr(Q(W + 15)) & Microsoft.VisualBasic.Chr(Q(W + 11)) & Microsoft.VisualBasic.Chr(Q(W + 14)) & Microsoft.VisualBasic.Chr(Q(W + 12)) & Microsoft.VisualBasic.Chr(Q(W + 13)))
                    MDIForm1.ArcPrvDbBul.Visible = Not MDIForm1.MnuRegist.Visible

                    MsgBox("İşlem Tamamlandı")

                    ' On a match the form closes; otherwise it stays open after the message.
                    If "abucrdoelfig" = Microsoft.VisualBasic.Chr(Q(W)) & Microsoft.VisualBasic.Chr(Q(W + 1)) & Microsoft.VisualBasic.Chr(Q(W + 20)) & Microsoft.VisualBasic.Chr(Q(W + 2)) & Microsoft.VisualBasic.Chr(Q(W + 17)) & Microsoft.VisualBasic.Chr(Q(W + 3)) & Microsoft.VisualBasic.Chr(Q(W + 14)) & Microsoft.VisualBasic.Chr(Q(W + 4)) & Microsoft.VisualBasic.Chr(Q(W + 11)) & Microsoft.VisualBasic.Chr(Q(W + 5)) & Microsoft.VisualBasic.Chr(Q(W + 8)) & Microsoft.VisualBasic.Chr(Q(W + 6)) Then Me.Close() : Exit Sub

                End If

            End If

        End If

    End Sub


  ''' <summary>
  ''' Fills the boxes from s_TesKodu and s_MusKodu, splitting the address at its first "@"; without
  ''' one, both address boxes keep their current text.
  ''' </summary>
  Private Sub Form7_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        TesKod.Text = s_TesKodu

        Dim AtPos As Short

        AtPos = s_MusKodu.IndexOf("@")

        If AtPos > -1 Then
            MustKod_0.Text = s_MusKodu.Substring(0, AtPos)
            MustKod_1.Text = s_MusKodu.Substring(AtPos + 1)
        End If

        ' RrActSw at 999 gives the form the support package title and hides the demo option.
        If RrActSw = 999 Then
            Me.Text = "Destek Paketi Etkinleştirme"
            ChkDmo.Visible = False
        Else
            Me.Text = "Aktivasyon"
            ChkDmo.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' The same enabling rule appears in MustKodDegisti and ChkDmo_CheckStateChanged, so all three
    ''' must change together: both address parts are required, plus either a facility code or the
    ''' demo box.
    ''' </summary>
    Private Sub TesKod_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TesKod.TextChanged

        Command1.Enabled = (MustKod_0.Text.Trim <> "" And MustKod_1.Text.Trim <> "" And TesKod.Text.Trim <> "") Or (MustKod_0.Text.Trim <> "" And MustKod_1.Text.Trim <> "" And ChkDmo.Checked = True)

    End Sub

  ''' <summary>
  ''' After Ctrl+V the facility code is replaced by the clipboard text when it is numeric, keeping
  ''' its first five characters, e.g. "123456" gives "12345" and "12" stays "12".
  ''' </summary>
  Private Sub TesKod_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TesKod.KeyPress

    If CtrlVPressed Then
      TmpClipStr = Clipboard.GetText
      If IsNumeric(TmpClipStr) Then
        TesKod.Text = (TmpClipStr & "     ").Substring(0, 5).Trim
      End If
      ' The key press is marked handled after Ctrl+V even when the clipboard is not numeric.
      eventArgs.Handled = True
    End If


  End Sub

  ''' <summary>
  ''' Shared by all three boxes, so Ctrl+V in an address box also sets the flag; any other key
  ''' clears it.
  ''' </summary>
  Private Sub MustKodKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MustKod_0.KeyDown, MustKod_1.KeyDown, TesKod.KeyDown
    If e.KeyCode = Keys.V AndAlso e.Control Then
      CtrlVPressed = True
    Else
      CtrlVPressed = False
    End If
  End Sub

  ''' <summary>
  ''' Reapplies the enabling rule when either address part changes.
  ''' </summary>
  Private Sub MustKodDegisti(ByVal sender As Object, ByVal e As System.EventArgs) Handles MustKod_0.TextChanged, MustKod_1.TextChanged
    Command1.Enabled = (MustKod_0.Text.Trim <> "" And MustKod_1.Text.Trim <> "" And TesKod.Text.Trim <> "") Or (MustKod_0.Text.Trim <> "" And MustKod_1.Text.Trim <> "" And ChkDmo.Checked = True)
  End Sub

    ''' <summary>
    ''' Reapplies it when the demo box toggles, which lets a request go out without a facility code.
    ''' </summary>
    Private Sub ChkDmo_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkDmo.CheckStateChanged
        Command1.Enabled = (MustKod_0.Text.Trim <> "" And MustKod_1.Text.Trim <> "" And TesKod.Text.Trim <> "") Or (MustKod_0.Text.Trim <> "" And MustKod_1.Text.Trim <> "" And ChkDmo.Checked = True)
    End Sub
End Class
