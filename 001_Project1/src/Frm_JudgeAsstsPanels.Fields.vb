Partial Public Class Frm_JudgeAsstsPanels
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    ''' <summary>
    ''' Declared with the same bounds as JdgAlloc, so entries line up index for index.
    ''' </summary>
    Friend JdgScopy(6, 48) As String 'the template from which to create an Ac_Sel_Jdg or Ac_Seq_Jdg array
    ''' <summary>
    ''' VB bounds are inclusive upper indices, so this holds 7 rows (0 to 6) by 49 columns (0 to
    ''' 48).
    ''' </summary>
    Friend JdgAlloc(6, 48) As String 'the 2D array used to store the allocations until required for output to a menu or text file.
                                    'First Dimension is  0 = CD Class No.
                                    '                    1 = Jdg No.
                                    '                    2 = Seq ID
                                    '                    3 = Seq No.
                                    '                    4 = Seq Name
                                    '                    5 = Seq Flags Count
                                    'Second Dimension is
                                    '                    Max = 48 for Advanced Class maximum if only one round allowed
                                    '                    Max = 74 for Advanced Class maximum if two rounds allowed.

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose, not from the finalizer.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
