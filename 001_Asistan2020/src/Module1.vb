Imports System.Net.NetworkInformation
Imports System.IO

''' <summary>
''' The program's globals: licence lookup, paths, report state, hand-offs between forms and the
''' settings read at start-up (sabitler and the registry). Other parts of this module lie in the
''' files named after the work they do.
''' </summary>
Partial Friend Module Module1

    ' Licence lookup. W is the current second (0 to 59); the callers read Q up to W + 51.
    Public Q(110) As Short
    Public W As Integer
    Public GloAscii() As Short = Q
    Public GloWAdd As Integer

    ' Paths and report state.
    Public GloAppPath As String = ""
    Public RpBasTar, RpBitTar As Date
    Public RpAction As Short
    Public GloRapSQL As String = ""
    Public GloRapCmdSQL As String = ""
    Public GloRpGrShwSw As Short
    Public GloOtoRapPrfx As String = ""

    ' Hand-offs between forms.
    Public RrActSw As Integer
    Public RrOdaNo As String = ""
    Public RrKimRecNo As Integer
    Public RrBasTarih, RrBitTarih As Double
    Public GloKimRecNo As Integer
    Public GloImgStr As String = ""
    Public GloTcKimNo As String = ""
    Public GloTcKimBulAry(4) As String
    Public GloLastDateChkTime As Date
    Public GloDecSpec As Integer

    ' Settings from table sabitler.
    Public s_firmaadi, s_TesKodu, s_MusKodu, s_AkbsProgPass, s_XmlGonSaat, s_KonFormText, s_EgmAnBilSif As String
    Public s_OdaTmzPer, s_ByPasLog, s_MusListSw, s_DbImpSw, s_ChckFields, s_AutoRpType, s_odatop As Short
    Public s_FotoGrupNoCount, s_FotoItemNoCount As Integer
    Public s_DateLitr As String = ""
    Public s_DateMask As String = ""

    ' Settings from the registry.
    Public s_AkbsProgDir, s_DbBackDiz, s_AkbsMailAdr, s_DataDiz, s_XmlRpDiz, s_EgmEndPoint, s_RadCliPath As String
    Public s_RadLogFoldPath, s_RouterAccLogFoldPath, s_RouterWebHisLogFoldPath, s_CommLogFoldPath, s_WiFiPwd, s_EgmAnBilTC As String
    Public s_AtchAkbsPass, s_DefCapDev, s_OtoXml, s_XMLGonTar, s_UseAkbs As Short
    Public s_KonVer As Double

    ''' <summary>
    ''' Fills Q from the licence key for the offset W. The vendor's key decoder is not part of this
    ''' source, so Q stays as the caller cleared it and the program runs unlicensed; GloWAdd and
    ''' GloAscii are kept in step with W and Q.
    ''' </summary>
    Public Sub TstKey(ByVal W As Integer, ByVal Key As String)
        GloWAdd = W
        GloAscii = Q
    End Sub

    ''' <summary>
    ''' The physical address of the n-th network adapter that has one (1 is the first), as hex
    ''' digits; empty when there is none.
    ''' </summary>
    Public Function GetMacValue(ByVal n As Integer) As String
        Dim Adrs = NetworkInterface.GetAllNetworkInterfaces().Select(Function(a) a.GetPhysicalAddress().ToString()).Where(Function(a) a <> "" And a.Trim("0"c) <> "").ToList()
        If n < 1 Or n > Adrs.Count Then Return ""
        Return Adrs(n - 1)
    End Function

    ''' <summary>
    ''' Would rebuild RunAkbs.exe from CryRunAkbs.bin. That decoder is not part of this source:
    ''' True only when RunAkbs.exe already lies beside the program.
    ''' </summary>
    Public Function GloDeCrypRunAkbs() As Boolean
        Return File.Exists(My.Application.Info.DirectoryPath & "\RunAkbs.exe")
    End Function

    ''' <summary>
    ''' Copies the files of the radius and router log folders into the common log folder. Nothing
    ''' happens while the common folder or a source folder is not set.
    ''' </summary>
    Public Sub GloRadiusLogBack()
        If s_CommLogFoldPath = "" Then Exit Sub
        For Each Diz In {s_RadLogFoldPath, s_RouterAccLogFoldPath, s_RouterWebHisLogFoldPath}
            If Diz <> "" AndAlso Directory.Exists(Diz) Then
                Directory.CreateDirectory(s_CommLogFoldPath)
                For Each Dosya In Directory.GetFiles(Diz)
                    File.Copy(Dosya, Path.Combine(s_CommLogFoldPath, Path.GetFileName(Dosya)), True)
                Next
            End If
        Next
    End Sub

End Module
