Partial Class Frm_KfactorsAndPenalties
    Inherits System.Windows.Forms.Form

    Public WithEvents Lab_Total As System.Windows.Forms.Label
    Friend WithEvents Kf_Panel As System.Windows.Forms.Panel
    Friend WithEvents Lab_FP01 As Label
    Friend WithEvents Lab_FP14 As Label
    Public WithEvents Label3 As Label
    Friend WithEvents Lab_FP13 As Label
    Public WithEvents Label5 As Label
    Friend WithEvents Lab_FP12 As Label
    Friend WithEvents Lab_FP11 As Label
    Friend WithEvents Lab_FP20 As Label
    Friend WithEvents Lab_FP10 As Label
    Friend WithEvents Lab_FP19 As Label
    Friend WithEvents Lab_FP09 As Label
    Friend WithEvents Lab_FP18 As Label
    Friend WithEvents Lab_FP08 As Label
    Friend WithEvents Lab_FP17 As Label
    Friend WithEvents Lab_FP07 As Label
    Friend WithEvents Lab_FP16 As Label
    Friend WithEvents Lab_FP06 As Label
    Friend WithEvents Lab_FP15 As Label
    Friend WithEvents Lab_FP05 As Label
    Friend WithEvents Lab_FP04 As Label
    Friend WithEvents Lab_FP03 As Label
    Friend WithEvents Lab_FP02 As Label
    Friend WithEvents Txt_Kf01 As TextBox
    Friend WithEvents Txt_Kf02 As TextBox
    Friend WithEvents Txt_Kf03 As TextBox
    Friend WithEvents Txt_Kf20 As TextBox
    Friend WithEvents Txt_Kf04 As TextBox
    Friend WithEvents Txt_Kf19 As TextBox
    Friend WithEvents Txt_Kf05 As TextBox
    Friend WithEvents Txt_Kf18 As TextBox
    Friend WithEvents Txt_Kf06 As TextBox
    Friend WithEvents Txt_Kf17 As TextBox
    Friend WithEvents Txt_Kf07 As TextBox
    Friend WithEvents Txt_Kf16 As TextBox
End Class
