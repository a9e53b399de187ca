Partial Public Class FatForm
    Inherits System.Windows.Forms.Form


    Public WithEvents _FatLbl_00 As System.Windows.Forms.Label
    Public WithEvents _FatLbl_06 As System.Windows.Forms.Label
    Public WithEvents _FatLbl_02 As System.Windows.Forms.Label
    Public WithEvents _FatLbl_01 As System.Windows.Forms.Label
    Public WithEvents _FatLbl_20 As System.Windows.Forms.Label
    Public WithEvents _FatLbl_18 As System.Windows.Forms.Label
    Public WithEvents _FatLbl_17 As System.Windows.Forms.Label
    Public WithEvents _FatLbl_16 As System.Windows.Forms.Label
    Public WithEvents _FatLbl_15 As System.Windows.Forms.Label
    Public WithEvents _FatLbl_14 As System.Windows.Forms.Label
    Public WithEvents _FatLbl_13 As System.Windows.Forms.Label
    Public WithEvents _FatLbl_12 As System.Windows.Forms.Label
    Public WithEvents _FatLbl_11 As System.Windows.Forms.Label
    Public WithEvents _FatLbl_63 As System.Windows.Forms.Label
    Public WithEvents _FatLbl_62 As System.Windows.Forms.Label
    Public WithEvents _FatLbl_61 As System.Windows.Forms.Label
    Public WithEvents _FatLbl_60 As System.Windows.Forms.Label
    Public WithEvents _FatLbl_59 As System.Windows.Forms.Label
    Public WithEvents _FatLbl_58 As System.Windows.Forms.Label
    Friend WithEvents FtItemEkTxtI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FtItemEkTxtII As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FtItemEkTxtIII As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FtItemEkTxtIV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FtItemEkTxtV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FtItemEkTxtVI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FtItemCkTxtI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FtItemCkTxtII As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FtItemCkTxtIII As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FtItemCkTxtIV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FtItemCkTxtV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FtItemCkTxtVI As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FtCommYz As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents _FatLbl_64 As System.Windows.Forms.Label
    Public WithEvents _FatLbl_65 As System.Windows.Forms.Label
    Friend WithEvents FtItemEkTxtKvYz As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FtItemCkTxtKvYz As System.Windows.Forms.ToolStripMenuItem
End Class
