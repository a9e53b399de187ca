' Declares a designer-built Windows form's controls and a few private state fields, and its
' constructor calls InitializeComponent so those controls exist before the form is used. Cleanup
' of the designer component container happens in the Dispose override.
Imports System.Data.OleDb
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class Form17
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Only release the components when called through Dispose rather than the finalizer;
        ' components stays Nothing if no container was created.
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, so the form's own resources are released.
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents Command2 As System.Windows.Forms.Button
    Public WithEvents VerDiz As System.Windows.Forms.TextBox
    Friend WithEvents TxtKonFormText As System.Windows.Forms.TextBox
    Friend WithEvents OptSendWeb As System.Windows.Forms.RadioButton
    Friend WithEvents OptSendAkbs As System.Windows.Forms.RadioButton
    Friend WithEvents GrdFatBilCol0 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrdFatBilCol1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrdFatBilCol2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrdFatBilCol3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrdFatBilCol4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrdFatBilCol5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GrdFatBilCol6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents _SSTab1_TabPage5 As System.Windows.Forms.TabPage

    ''' <summary>
    ''' F17GPerKod has no own As clause, so it takes the following Integer type, like F17GMusNo.
    ''' </summary>
    Private F17GOdaTipNo As Short, F17GOdaNo As String, F17GPerTnmSw As Short, F17GPerKod, F17GMusNo As Integer
    ''' <summary>
    ''' Left unsized, the array is Nothing until it is assigned or ReDim'd, so indexing it earlier
    ''' throws.
    ''' </summary>
    Private CmbOdaTipiItmAry() As Short

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
