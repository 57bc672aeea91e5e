Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.Drawing.Drawing2D
Imports System.Threading.Thread

Partial Public Class Frm_JudgeAsstsPanels
    Inherits System.Windows.Forms.Form

    'Current Form design variables
    Friend LSS As Integer
    ''' <summary>
    ''' Declared Friend, so any code in the same assembly can read or change it; like every Integer
    ''' field below, it starts at zero until assigned.
    ''' </summary>
    Friend DragIndex As Integer
    Friend DropIndex As Integer
    Friend FPsetting As Integer
    Friend Jno As Integer
    Friend JdgRegLast As Integer
    Friend ItemToMove As Integer
    Friend JAmax As Integer
    Friend ACJ As Integer
    Friend CCJ As Integer
    Friend Jclip As Integer
    Friend OutLn As Integer
    Friend RestartHere As Integer
    Friend NumSeqs As Integer
    Friend PrevSeq As Integer
    Friend SqRef As Integer
    ''' <summary>
    ''' These String fields start as Nothing, not an empty string, until some code assigns them.
    ''' </summary>
    Friend DragJregTx As String
    Friend DragJnameTx As String
    Friend DragJnatTx As String
    Friend DragJstatTx As String
    Friend DragAregTx As String
    Friend DragAnameTx As String
    Friend DragAnatTx As String
    Friend Jx As String
    Friend Slock As String
    Friend Jinfo As String
    Friend TxJdgs As String
    Friend TxAsts As String
    Friend CopyAsts As String
    Friend CopyJdgs As String
    Friend TxJreg As String
    ''' <summary>
    ''' Each Boolean flag below starts as False when the form is constructed.
    ''' </summary>
    Friend Assts As Boolean
    Friend DoneOnce As Boolean
    Friend IsDragged As Boolean
    Friend InclAsts As Boolean
    Friend NoCJ As Boolean
    Friend PasteJA As Boolean
    Friend IsUpdated As Boolean
    Friend Slist As Boolean
    Friend Olist As Boolean
    ''' <summary>
    ''' DragSource and DragDest hold references to ListView controls rather than copies, and stay
    ''' Nothing until assigned.
    ''' </summary>
    Friend DragSource As ListView
    Friend DragDest As ListView
    ''' <summary>
    ''' Holds the ListView's selected-items collection, which follows the list's current selection
    ''' rather than a fixed copy.
    ''' </summary>
    Friend LstV_sel As ListView.SelectedListViewItemCollection



End Class
