Imports System.Data.OleDb
Imports System.Xml

Partial Friend Module Module1

    ''' <summary>
    ''' The kimlik columns of a guest in the identity XML file (one element each, under Misafir),
    ''' which F1FKimlikBildir writes and Form21 reads back.
    ''' </summary>
    Public ReadOnly F1GKimXmlAlan() As String = {"OdaNo", "GelisTarihi", "AyrilisTarihi", "DogumTarihi", "Uyrugu", "Rezervasyon", "CheckOutSw", "TCKimlikNo", "MusAdi", "Soyadi", "DogumYeri", "BabaAdi", "AnaAdi", "KimlikSeriNo", "KimlikBelgesiTuru", "NufusaKayitliOldIl", "NufusaKayitliOldIlce", "NufusaKayitliOldMah", "NufusCilt", "NufusAileSira", "NufusSiraNo", "PlakaNo", "Cinsiyet", "MedeniHali", "TelefonNo", "EmailAdr", "CepTel", "OdaUcreti"}

    ''' <summary>
    ''' Writes the guests who arrive or leave between RpBasTar and RpBitTar (both days included,
    ''' reservations left out) into one XML file in s_DataDiz for the KBS end-unit program, and
    ''' sets GloImgStr to its path. GloImgStr stays "" when there is nothing to send or the file
    ''' cannot be written.
    ''' </summary>
    Public Sub F1FKimlikBildir()
        Dim F1LDosya As String = s_DataDiz & "KBS_" & Format(RpBasTar, "yyyyMMdd") & "_" & Format(RpBitTar, "yyyyMMdd") & ".xml"
        Dim F1LYaz As XmlWriter = Nothing
        GloImgStr = ""
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        Try
            Using F1LConn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GloAppPath & "\A2020A.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
                Dim F1LCmd As New OleDbCommand(Chr(Q(W + 18)) & Chr(Q(W + 4)) & Chr(Q(W + 11)) & Chr(Q(W + 4)) & Chr(Q(W + 2)) & Chr(Q(W + 19)) & " * FROM kimlik WHERE Rezervasyon = 0 AND ((GelisTarihi >= ? AND GelisTarihi <= ?) OR (AyrilisTarihi >= ? AND AyrilisTarihi <= ?)) ORDER BY GelisTarihi ASC, OdaNo ASC", F1LConn)
                ' Bound as OLE date numbers, as F1FKimIptal does.
                For Each F1LTar In {RpBasTar, RpBitTar, RpBasTar, RpBitTar}
                    F1LCmd.Parameters.AddWithValue("?", F1LTar.ToOADate)
                Next
                F1LConn.Open()
                Dim F1LOku As OleDbDataReader = F1LCmd.ExecuteReader
                Do While F1LOku.Read
                    ' The file is made with the first guest, so an empty range leaves none.
                    If F1LYaz Is Nothing Then
                        F1LYaz = XmlWriter.Create(F1LDosya, New XmlWriterSettings With {.Indent = True})
                        F1LYaz.WriteStartElement("KimlikBildirim")
                        F1LYaz.WriteAttributeString("TesisKodu", s_TesKodu)
                        F1LYaz.WriteAttributeString("BasTarih", Format(RpBasTar, "yyyy-MM-dd"))
                        F1LYaz.WriteAttributeString("BitTarih", Format(RpBitTar, "yyyy-MM-dd"))
                    End If
                    F1LYaz.WriteStartElement("Misafir")
                    For Each F1LAlan In F1GKimXmlAlan
                        F1LYaz.WriteElementString(F1LAlan, F1FXmlDeger(F1LOku(F1LAlan)))
                    Next
                    F1LYaz.WriteEndElement()
                Loop
                F1LOku.Close()
            End Using
            If F1LYaz IsNot Nothing Then
                F1LYaz.WriteEndElement()
                F1LYaz.Close()
                GloImgStr = F1LDosya
            End If
        Catch ex As Exception
            If F1LYaz IsNot Nothing Then F1LYaz.Close()
            System.Windows.Forms.Cursor.Current = Cursors.Default
            MsgBox("XML Dosyası Hazırlanırken Bir Hata Oluştu" & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "Error")
            Exit Sub
        End Try
        System.Windows.Forms.Cursor.Current = Cursors.Default
        If GloImgStr = "" Then MsgBox("Seçilen Tarihler Arasında Bildirilecek Misafir Bulunamadı...")
    End Sub

    ''' <summary>
    ''' A kimlik value as the XML file holds it: dates as yyyy-MM-dd, numbers with a point.
    ''' </summary>
    Public Function F1FXmlDeger(ByVal F1LDeger As Object) As String
        If IsDBNull(F1LDeger) Then Return ""
        If TypeOf F1LDeger Is Date Then Return Format(F1LDeger, "yyyy-MM-dd")
        Return Convert.ToString(F1LDeger, Globalization.CultureInfo.InvariantCulture)
    End Function

End Module
