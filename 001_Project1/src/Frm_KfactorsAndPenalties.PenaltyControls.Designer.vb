Partial Class Frm_KfactorsAndPenalties
    Inherits System.Windows.Forms.Form

    Public WithEvents Btn_CopyP As System.Windows.Forms.Button
    Public WithEvents Label68 As System.Windows.Forms.Label
    Public WithEvents Txt_Va03 As System.Windows.Forms.TextBox
    Public WithEvents Chk_Pn01 As System.Windows.Forms.CheckBox
    Public WithEvents Txt_Va01 As System.Windows.Forms.TextBox
    Public WithEvents Txt_Va02 As System.Windows.Forms.TextBox
    Public WithEvents Txt_Pn08 As System.Windows.Forms.TextBox
    Public WithEvents Txt_Pn07 As System.Windows.Forms.TextBox
    Public WithEvents Txt_Va04 As System.Windows.Forms.TextBox
    Public WithEvents Txt_Pn05 As System.Windows.Forms.TextBox
    Public WithEvents Txt_Pn06 As System.Windows.Forms.TextBox
    Public WithEvents Txt_Va05 As System.Windows.Forms.TextBox
    Public WithEvents Label69 As System.Windows.Forms.Label
    Public WithEvents Txt_Pn04 As System.Windows.Forms.TextBox
    Public WithEvents _Label3_0 As System.Windows.Forms.Label
    Public WithEvents Txt_Va06 As System.Windows.Forms.TextBox
    Public WithEvents Label70 As System.Windows.Forms.Label
    Public WithEvents Txt_Pn03 As System.Windows.Forms.TextBox
    Public WithEvents Label71 As System.Windows.Forms.Label
    Public WithEvents Txt_Va07 As System.Windows.Forms.TextBox
    Public WithEvents Label72 As System.Windows.Forms.Label
    Public WithEvents Txt_Pn02 As System.Windows.Forms.TextBox
    Public WithEvents Txt_Va08 As System.Windows.Forms.TextBox
    Public WithEvents Label73 As System.Windows.Forms.Label
    Public WithEvents Txt_Pn01 As System.Windows.Forms.TextBox
    Public WithEvents Label74 As System.Windows.Forms.Label
    Public WithEvents Label75 As System.Windows.Forms.Label
    Public WithEvents Chk_Pn08 As System.Windows.Forms.CheckBox
    Public WithEvents Chk_Pn07 As System.Windows.Forms.CheckBox
    Public WithEvents Chk_Pn06 As System.Windows.Forms.CheckBox
    Public WithEvents Chk_Pn05 As System.Windows.Forms.CheckBox
    Public WithEvents Chk_Pn04 As System.Windows.Forms.CheckBox
    Public WithEvents Chk_Pn03 As System.Windows.Forms.CheckBox
    Public WithEvents Chk_Pn02 As System.Windows.Forms.CheckBox
    Friend WithEvents CtxMenuFPtags As System.Windows.Forms.ContextMenuStrip
    Public WithEvents Lab_Pilot As System.Windows.Forms.Label
    Public WithEvents Lab_SeqStyle As System.Windows.Forms.Label
    Friend WithEvents Btn_ImpExp As System.Windows.Forms.Button
    Friend WithEvents Lab_Maximum As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Lab_PenCopied As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
End Class
