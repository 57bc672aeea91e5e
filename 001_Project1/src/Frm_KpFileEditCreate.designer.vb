Partial Class Frm_KpFileEditCreate
    Inherits System.Windows.Forms.Form

    Friend WithEvents Pan_Kf As System.Windows.Forms.Panel

    Public WithEvents Label_Total As System.Windows.Forms.Label

    Friend WithEvents HdrStrip_KFs As System.Windows.Forms.Label
    Public WithEvents Label_TotalK As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label27 As System.Windows.Forms.Label
    Public WithEvents Label26 As System.Windows.Forms.Label
    Public WithEvents Label25 As System.Windows.Forms.Label
    Public WithEvents Label24 As System.Windows.Forms.Label
    Public WithEvents Label23 As System.Windows.Forms.Label
    Public WithEvents Label_Fig As System.Windows.Forms.Label
    Public WithEvents Label22 As System.Windows.Forms.Label
    Public WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Label_SFleft As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label_K As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Txt_Kf01 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Kf02 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Kf03 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Kf20 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Kf04 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Kf19 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Kf05 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Kf18 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Kf06 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Kf17 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Kf07 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Kf16 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Kf08 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Kf15 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Kf09 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Kf14 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Kf10 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Kf13 As System.Windows.Forms.TextBox

End Class
