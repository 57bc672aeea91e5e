' Holds the form's shared state: string and integer arrays indexed 0 to 48, a 2 by 97 string
' table, and three-line caption texts for editing, adding or replacing a judge or assistant, along
' with construction and disposal.
Partial Public Class Frm_JudgeAsstRegister
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Friend StartJdgAst(,) As String = New String(1, 96) {}
    ''' <summary>
    ''' A Visual Basic array bound is the top index, so 48 gives 49 elements, 0 to 48.
    ''' </summary>
    Friend RevJdgs() As String = New String(48) {}
    Friend RevAsts() As String = New String(48) {}
    ''' <summary>
    ''' vbCrLf breaks each caption into three lines.
    ''' </summary>
    Friend AsstEd As String = "   Edit details" & vbCrLf & "of registered" & vbCrLf _
                              & "Assistant"
    Friend AsstNew As String = "Add new" & vbCrLf & "Assistant to" & vbCrLf _
                              & "the Register"
    Friend AsstRpl As String = "Replace this" & vbCrLf & "Assistant in" & vbCrLf _
                              & "the Register"
    Friend JdgEd As String = "   Edit details" & vbCrLf & "of registered" & vbCrLf & "Judge"
    Friend JdgNew As String = "Add new" & vbCrLf & "Judge to the" & vbCrLf _
                              & "Register"
    Friend JdgRpl As String = "Replace this" & vbCrLf & "Judge in the" & vbCrLf _
                              & "Register"

    Friend JdgRevised(48) As Integer
    Friend AstRevised(48) As Integer
    Friend JSinf(3, 48) As String
#Region " Windows Form Designer generated code "

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit Dispose call, not during finalization,
            ' and only if any were created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form is still disposed if releasing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

#End Region

End Class
