' Declares the controls and shared state of a Windows Forms window that lists local and remote
' files and works with the Limilabs FTP client. Controls declared WithEvents can be bound to
' handlers through Handles clauses in the class's other parts. The Friend fields carry selection,
' drag, transfer and sort state between those parts and the rest of the assembly.
Imports System.ComponentModel
Imports System.IO
Imports Limilabs.FTP.Client

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_WebFilesExplorer
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Menu items for the remote listing's sort choices by type, date and size.
    ''' </summary>
    Friend WithEvents Menu_RemoteSortType As ToolStripMenuItem
    Friend WithEvents Menu_RemoteSortDate As ToolStripMenuItem
    Friend WithEvents Menu_RemoteSortSize As ToolStripMenuItem
    Friend WithEvents Mnu_Help As ToolStripMenuItem
    ''' <summary>
    ''' Context menu for the local list, with items to check, uncheck, upload, display or delete
    ''' checked files.
    ''' </summary>
    Friend WithEvents Ctx_LocalFiles As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents Ctx_UploadCheckedLocal As ToolStripMenuItem
    Friend WithEvents Ctx_DisplayCheckedLocal As ToolStripMenuItem
    Friend WithEvents Ctx_DeleteCheckedLocal As ToolStripMenuItem
    ''' <summary>
    ''' Context menu for the remote list, which works on selected rather than checked files.
    ''' </summary>
    Friend WithEvents Ctx_RemoteFiles As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem3 As ToolStripMenuItem
    Friend WithEvents Ctx_DownloadSelectedRemote As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As ToolStripSeparator
    Friend WithEvents Ctx_DisplaySelectedRemote As ToolStripMenuItem
    Friend WithEvents Ctx_DeleteSelectedRemote As ToolStripMenuItem
    ''' <summary>
    ''' Four timers; a Timer starts disabled unless enabled, so each does nothing until code starts
    ''' it.
    ''' </summary>
    Friend WithEvents Timer_DropList As Timer
    Friend WithEvents Timer_DropDelay As Timer
    Friend WithEvents Timer_MouseDown As Timer
    Friend WithEvents Timer_DragStart As Timer
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label5 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Btn_Go As Button
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Rad_NewFiles As RadioButton
    Friend WithEvents Rad_AllFiles As RadioButton
    Friend WithEvents Label6 As Label
    Friend WithEvents Ctx_CheckLocalFiles As ToolStripMenuItem
    Friend WithEvents Ctx_UncheckAll As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As ToolStripSeparator
    Friend WithEvents Ctx_SelectRemoteFiles As ToolStripMenuItem
    Friend WithEvents Ctx_UnSelectRemoteFiles As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As ToolStripSeparator

    ''' <summary>
    ''' Two-dimensional arrays declared without bounds stay Nothing until a ReDim sizes them.
    ''' </summary>
    Friend DisplayList(,) As String
    Friend FileStatus(,) As String
    ''' <summary>
    ''' A SelectedListViewItemCollection follows its ListView's current selection rather than
    ''' holding a snapshot.
    ''' </summary>
    Friend LstV_sel As ListView.SelectedListViewItemCollection
    Friend FTPdataFileCopy As String
    Friend SourcePlace As String
    Friend Trigger As String ' conveys trigger status to ftp engine / UX lockout during FTP
    Friend Tinfo As String ' holds FTP tranfer progress info for display
    Friend DragIndex As Integer
    ''' <summary>
    ''' Private, unlike the other fields, so only this class can reach the FTP client.
    ''' </summary>
    Private MyFtp As Limilabs.FTP.Client.Ftp
    Friend MyList As List(Of Limilabs.FTP.Client.FtpItem)
    ''' <summary>
    ''' Drag source and target lists stay Nothing until assigned.
    ''' </summary>
    Friend DragSource As ListView
    Friend DragDest As ListView
    Friend Tcount As Integer
    Friend Avoid As Boolean
    Friend AutoWasTrue As Boolean  ' preserves Auto dial status through file operations 
    Friend IsUpdated As Boolean  ' tracks Server File updates required
    ''' <summary>
    ''' Eight flags, one for each Int/Ext prefix with name, type, date or size; each starts False.
    ''' </summary>
    Friend FileIntName_SortUp As Boolean
    Friend FileIntType_SortUp As Boolean
    Friend FileIntDate_SortUp As Boolean
    Friend FileIntSize_SortUp As Boolean
    Friend FileExtName_SortUp As Boolean
    Friend FileExtType_SortUp As Boolean
    Friend FileExtDate_SortUp As Boolean
    Friend FileExtSize_SortUp As Boolean
    Friend UploadWasCheckedFiles As Boolean  ' identifies file operation
End Class
