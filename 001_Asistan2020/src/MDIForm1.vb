' Holds the designer-side half of the main MDI window: the menu strip, image list, toolbar buttons
' and menu items, declared WithEvents so that Handles clauses in the class can bind to their
' events, plus two Win32 imports. The constructor builds the controls through InitializeComponent,
' and Dispose releases the components container before handing off to the base form.
Imports System.Runtime.InteropServices
Imports Microsoft
Imports Microsoft.Win32
Imports System
Imports System.Diagnostics
Imports System.Data.OleDb
Imports System.Security.Cryptography
Imports System.Data.SqlClient
Imports System.ComponentModel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class MDIForm1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Container for designer components that need disposal; it can be Nothing, which is why
    ''' Dispose checks it first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Public WithEvents progexit As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents progsub As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents dbsislem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents FyTarGun As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents kimbilana As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuIlIlceGnc As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents AracSprt As System.Windows.Forms.ToolStripSeparator
    Public WithEvents YarProg As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents KimYardimAna As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MnuRegist As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Public WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents _Toolbar1_Button22 As ToolStripButton
    Friend WithEvents MnuGelMisList As ToolStripMenuItem
    Friend WithEvents MnuKonMisList As ToolStripMenuItem
    Friend WithEvents MnuGlcMisList As ToolStripMenuItem
    Friend WithEvents MnuGidMisList As ToolStripMenuItem
    Friend WithEvents RpMnuGelMisList As ToolStripMenuItem
    Friend WithEvents RpMnuKonMisList As ToolStripMenuItem
    Friend WithEvents RpMnuGlcMisList As ToolStripMenuItem
    Friend WithEvents RpMnuGidMisList As ToolStripMenuItem
    Friend WithEvents MnuMusFol As ToolStripMenuItem
    Friend WithEvents KimRemoteHelp As ToolStripMenuItem
    Friend WithEvents MnuAraclar As ToolStripMenuItem
    Friend WithEvents MnuKaraListe As ToolStripMenuItem
    Friend WithEvents MnuVip As ToolStripMenuItem
    Friend WithEvents ToolStripButton1 As ToolStripButton
    Friend WithEvents ToolStripButton2 As ToolStripButton
    Friend WithEvents ArcPrvDbBulAl As ToolStripMenuItem
    Friend WithEvents RpMnuGunMusList As ToolStripMenuItem
    Friend WithEvents MnuGunMusList As ToolStripMenuItem
    Friend WithEvents RpMnuKonBel As ToolStripMenuItem
    Friend WithEvents MnuKonBel As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents MnuDbUpdFromXml As ToolStripMenuItem
    Friend WithEvents MnuDelDuplicate As ToolStripMenuItem
    Friend WithEvents RpMnuKasRap As ToolStripMenuItem
    Friend WithEvents MnuKasRap As ToolStripMenuItem
    Friend WithEvents MnuEkstaHar As ToolStripMenuItem

    ''' <summary>
    ''' ANSI entry point that writes one locale setting (chosen by LCType) for the given locale ID
    ''' from a string; it returns nonzero on success.
    ''' </summary>
    Declare Function SetLocaleInfo Lib "kernel32.dll" Alias "SetLocaleInfoA" (ByVal Locale As Integer, ByVal LCType As Integer, ByVal lpLCData As String) As Integer
    ''' <summary>
    ''' ANSI entry point that sends a message to a window and waits no longer than the timeout in
    ''' milliseconds, returning the window's reply through the ByRef result.
    ''' </summary>
    Declare Function SendMessageTimeout Lib "User32" Alias "SendMessageTimeoutA" (ByVal hWnd As IntPtr, ByVal msg As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr, ByVal flags As Integer, ByVal timeout As Integer, ByRef result As IntPtr) As IntPtr

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Disposing is True only on an explicit Dispose call; on the finalizer path it is False,
        ' and managed objects must not be touched.
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in both cases so the base form still frees its own resources.
        MyBase.Dispose(Disposing)
    End Sub
End Class
