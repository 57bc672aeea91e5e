' Frames a region of the screen with a dashed rectangle that the user can move and resize, then
' copies that region into a bitmap centred on a white background twice its size. On load it reads
' brightness, contrast and four scaling factors from an XML file in the support folder. It then
' restores the last saved frame, or centres a default one, and starts a timer whose first tick
' draws the frame. Dragging the header panel moves the frame, and the eight edge panels resize it;
' each mouse-down records a starting state that later mouse moves offset. Closing the form always
' saves the frame through PutX and SaveCtxFile.
Imports System.IO

Public Class Frm_SequenceImageGrab

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' DotRef holds the name of the edge panel last pressed; timg is the key prefix for the saved
    ''' frame values.
    ''' </summary>
    Friend DotRef, timg, tx As String
    Friend IsCross, IsHand As Boolean
    Friend HandOpen, HandShut As Cursor
    ''' <summary>
    ''' MdwnX/MdwnY are the screen cursor position at mouse-down; MtrvX/MtrvY are how far the cursor
    ''' has moved since then.
    ''' </summary>
    Friend MdwnX, MdwnY, MtrvX, MtrvY As Integer
    ''' <summary>
    ''' Rwide and Rhigh are the inner frame size in form pixels; RminW and RminH are the smallest
    ''' size a resize may reach.
    ''' </summary>
    Friend RminW, RminH, Rwide, Rhigh As Integer
    ''' <summary>
    ''' HlocX/HlocY are the frame's top-left corner, from which DrawSolution places the form;
    ''' HoldX/HoldY are the form location at mouse-down.
    ''' </summary>
    Friend HlocX, HlocY, HoldX, HoldY As Integer
    Friend RoldW, RoldH As Integer
    Friend ConFactor, BrtFactor As Integer
    Friend TopFactor, LftFactor As Double
    Friend WidFactor, HgtFactor As Double

    Private Sub Frm_SeqImgGrab_Start(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '---------------------------------------------------------------------------------Initialise size of crop------
        Dim sp, s, cc As String
        Dim sa As Integer = Screen.AllScreens.Length

        ' On first run the default file is copied from the application folder, so the read below
        ' finds a file.
        If Not My.Computer.FileSystem.FileExists(DirSupp & "/imgfactors.xml") _
            Then My.Computer.FileSystem.CopyFile(DirAppc & "/imgfactors.xml", DirSupp & "/imgfactors.xml")

        s = File.ReadAllText(DirSupp & "/imgfactors.xml")
        Dim k As Integer = 1
        Dim n, m, w, h As Integer
        '---------------------------------------------------------------------------------Initialise value of constants-------
        w = My.Computer.Screen.Bounds.Width
        h = My.Computer.Screen.Bounds.Height
        sp = "Your screen size is: " & w & " px by " & h & " px"
        n = InStr(s, "<brightness>")
        m = InStr(s, "</brightness>")
        ' Mid is 1-based and InStr returns the position of "<". For "<brightness>5</brightness>"
        ' at n=1, m=14, so Mid(s, 13, 1) gives "5".
        BrtFactor = Mid(s, n + 12, m - n - 12) ' the number now occupies 12 to m-n-12 positions
        n = InStr(s, "<contrast>")
        m = InStr(s, "</contrast>")
        ConFactor = Mid(s, n + 10, m - n - 10)
        n = InStr(s, "<scale>")
        m = InStr(s, "</scale>")
        n = InStr(s, "<left>")
        m = InStr(s, "</left>")
        ' Each position or size factor's text goes through FixTheDecimal; top, width and height
        ' first have "." replaced by Dc.
        cc = Mid(s, n + 6, m - n - 6) : LftFactor = FixTheDecimal(cc)
        n = InStr(s, "<top>")
        m = InStr(s, "</top>")
        cc = Mid(s, n + 5, m - n - 5).Replace(".", Dc) : TopFactor = FixTheDecimal(cc)
        n = InStr(s, "<width>")
        m = InStr(s, "</width>")
        cc = Mid(s, n + 7, m - n - 7).Replace(".", Dc) : WidFactor = FixTheDecimal(cc)
        n = InStr(s, "<height>")
        m = InStr(s, "</height>")
        cc = Mid(s, n + 8, m - n - 8).Replace(".", Dc) : HgtFactor = FixTheDecimal(cc)

        timg = "imagegrab_"
        Dim tl, tt As String
        tl = GetX(timg & "left") : tt = GetX(timg & "top")
        ' An empty saved left stays empty, because Val("") is 0 and is not below 0, so the default
        ' branch is taken. The top is always raised to 30, but that branch then ignores it.
        If Val(tl) < 0 Then tl = "0"
        If Val(tt) < 30 Then tt = "30"
        If tl > "" Then
            ' The saved frame is in the form's own pixels, as FormIsClosing wrote it, so no factor
            ' is applied to it again.
            HlocX = Val(tl)
            HlocY = Val(tt)
            Rwide = Val(GetX(timg & "wide"))
            Rhigh = Val(GetX(timg & "high"))
        Else
            ' The default is 462 by 648, shortened so that frame plus 50 fits the screen: on a
            ' 600-pixel-high LCD, Rhigh becomes 550. It is then centred, with the offsets scaled
            ' by the factors.
            Rwide = 462 : Rhigh = 648
            If Rhigh + 50 > LCD.Height Then Rhigh = LCD.Height - 50
            HlocX = ((LCD.Width / 2 - Rwide / 2) * LftFactor) ' Offset if at 125% screen
            HlocY = ((LCD.Height / 2 - Rhigh / 2) + 14) * TopFactor
        End If
        RminW = 233 : RminH = 50
        Cursor = Cursors.Default
        IsCross = False : IsHand = False
        MakeHandCursors()
        'Cursors set permanently:
        Pan_DragArea.Cursor = HandOpen
        Pan_Lft.Cursor = Cursors.Cross
        Pan_LftIn.Cursor = Cursors.Cross
        Pan_Rgt.Cursor = Cursors.Cross
        Pan_RgtIn.Cursor = Cursors.Cross
        Pan_Top.Cursor = Cursors.Cross
        Pan_TopIn.Cursor = Cursors.Cross
        Pan_Bot.Cursor = Cursors.Cross
        Pan_BotIn.Cursor = Cursors.Cross
        '----------------------------------------------------------------------------------Start timer to draw solution------
        Timer1.Interval = 50
        Timer1.Start()
        Me.Show() : Me.Focus() : Me.BringToFront() : TopMost = True : My.Application.DoEvents()
        AppActivate(Process.GetCurrentProcess.Id)
    End Sub

    Private Sub DrawSolution(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The form sits 5 pixels left of and 34 above the frame corner, and is 20 wider and 50
        ' taller than the frame, leaving room for the header.
        Location = New Point(HlocX - 5, HlocY - 34)
        Width = Rwide + 20 : Height = Rhigh + 50
        ' Refresh erases the previous dashes. CreateGraphics output is not kept on repaint, so
        ' every position or size change must call this method again.
        Refresh()
        Dim G As Graphics = CreateGraphics
        Dim RedPen As New Pen(Color.Blue, 2)
        RedPen.DashPattern = {5, 2, 1, 2} : RedPen.Width = 2
        Pan_Header.Location = New Point(5, 5) : Pan_Header.Width = Rwide
        Pan_DragArea.Width = Rwide - 133
        G.DrawRectangle(RedPen, 5, 35, Rwide, Rhigh)
        Pan_Exit.Location = New Point(Rwide - 22, 3)

        ' Each resize handle is centred on its own edge of the dashed rectangle.
        Pan_Top.Location = New Point(Rwide / 2, 30)
        Pan_Lft.Location = New Point(0, 35 + Rhigh / 2)
        Pan_Rgt.Location = New Point(Rwide, 35 + Rhigh / 2)
        Pan_Bot.Location = New Point(Rwide / 2, 29 + Rhigh)
    End Sub
    '-----------------------------------------------------------------------------------Entry for form load------
    Private Sub FormIsLoaded(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        DrawSolution(sender, e)
    End Sub

    '-----------------------------------------------------------------------------------Drag Solution with mouse down------
    Private Sub GetFormLocation(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pan_DragArea.MouseDown
        ' The closed hand doubles as the dragging flag that MoveHeader tests.
        Pan_DragArea.Cursor = HandShut
        HoldX = Me.Location.X : HoldY = Me.Location.Y
        MdwnX = System.Windows.Forms.Cursor.Position.X : MdwnY = System.Windows.Forms.Cursor.Position.Y
    End Sub

    '-----------------------------------------------------------------------------------Drag Solution header hand icon------
    Private Sub MoveHeader(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pan_DragArea.MouseMove
        If Pan_DragArea.Cursor = HandOpen Then Exit Sub
        MtrvX = System.Windows.Forms.Cursor.Position.X - MdwnX : MtrvY = System.Windows.Forms.Cursor.Position.Y - MdwnY
        ' Adds the cursor offset to the form location held at mouse-down and converts it back to a
        ' frame corner for DrawSolution.
        HlocX = HoldX + 5 + MtrvX : HlocY = HoldY + 32 + MtrvY
        DrawSolution(sender, e)
    End Sub

    '-----------------------------------------------------------------------------------Release Solution mouse------
    Private Sub UnGrabForm(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pan_DragArea.MouseUp
        Pan_DragArea.Cursor = HandOpen
        ' After a drop, a frame ending within 10 pixels of the screen bottom is shortened, though
        ' never below RminH. With a height of 1080, HlocY 700 and Rhigh 648, Rhigh becomes 370.
        If HlocY + Rhigh > LCD.Height - 10 Then
            Rhigh = LCD.Height - HlocY - 10 : If Rhigh < RminH Then Rhigh = RminH
            DrawSolution(sender, e)
        End If
    End Sub

    '-----------------------------------------------------------------------------------Exit Cross------
    Private Sub ExitGrabRect(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pan_Exit.Click
        Cursor = Cursors.Default : IsCross = False
    End Sub

    '-----------------------------------------------------------------------------------Setup dots------

    Private Sub GetDotLocation(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
 Handles Pan_Top.MouseDown, Pan_TopIn.MouseDown, Pan_Lft.MouseDown, Pan_LftIn.MouseDown, _
 Pan_Rgt.MouseDown, Pan_RgtIn.MouseDown, Pan_Bot.MouseDown, Pan_BotIn.MouseDown

        ' The pressed panel's name identifies the edge. The resize cursor chosen here also acts as
        ' the flag MoveTheDot checks, until UnGrabDot resets it to Default.
        DotRef = sender.name
        Select Case DotRef
            Case "Pan_Top", "Pan_TopIn", "Pan_Bot", "Pan_BotIn" : Cursor = Cursors.SizeNS
            Case Else : Cursor = Cursors.SizeWE
        End Select
        MdwnX = System.Windows.Forms.Cursor.Position.X : MdwnY = System.Windows.Forms.Cursor.Position.Y
        ' The frame size is recorded too, so each move is applied to the state at mouse-down
        ' rather than added up step by step.
        HoldX = Location.X : HoldY = Location.Y : RoldW = Rwide : RoldH = Rhigh
    End Sub

    Private Sub MoveTheDot(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles Pan_Top.MouseMove, Pan_TopIn.MouseMove, Pan_Lft.MouseMove, Pan_LftIn.MouseMove, _
 Pan_Rgt.MouseMove, Pan_RgtIn.MouseMove, Pan_Bot.MouseMove, Pan_BotIn.MouseMove

        ' Moves are ignored unless a resize cursor was set by GetDotLocation.
        If Cursor = Cursors.Default Or Cursor = Cursors.Help Or Cursor = Cursors.Cross Then Exit Sub
        MtrvX = System.Windows.Forms.Cursor.Position.X - MdwnX : MtrvY = System.Windows.Forms.Cursor.Position.Y - MdwnY

        Select Case DotRef
            Case "Pan_Top", "Pan_TopIn"
                ' Dragging the top edge up gives a negative MtrvY, which raises the height and
                ' moves the top: from 648, dragging 20 up gives 668. A move that would go below
                ' the minimum leaves the last valid size.
                If RoldH - MtrvY < RminH Then Exit Sub
                Rhigh = RoldH - MtrvY : HlocY = HoldY + MtrvY + 32 ' 32 is a kludge.
            Case "Pan_Bot", "Pan_BotIn"
                If RoldH + MtrvY < RminH Then Exit Sub
                Rhigh = RoldH + MtrvY
            Case "Pan_Lft", "Pan_LftIn"
                ' The left edge works like the top edge: the width changes by the opposite of the
                ' cursor offset while the corner follows the cursor.
                If RoldW - MtrvX < RminW Then Exit Sub
                Rwide = RoldW - MtrvX
                HlocX = HoldX + MtrvX + 5
            Case "Pan_Rgt", "Pan_RgtIn"
                If RoldW + MtrvX < RminW Then Exit Sub
                Rwide = RoldW + MtrvX
        End Select
        ' DrawSolution ignores its arguments, so placeholder objects are passed.
        DrawSolution(New Object, New EventArgs)
    End Sub

    Private Sub UnGrabDot(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles Pan_Top.MouseUp, Pan_TopIn.MouseUp, Pan_Lft.MouseUp, Pan_LftIn.MouseUp, _
 Pan_Rgt.MouseUp, Pan_RgtIn.MouseUp, Pan_Bot.MouseUp, Pan_BotIn.MouseUp

        Cursor = Cursors.Default : IsCross = False
    End Sub

    '-----------------------------------------------------------------------------------Actions------

    Private Sub Btn_Grab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Grab.Click

        '---Grab the image framed:----------------------------------------------------------------

        Dim g_Top As Integer = (Top + 34) * TopFactor 'In a 125% screen this is 34, in a 100% screen it is 26!
        Dim g_Left As Integer = (Left + 5) * LftFactor : Dim g_Width As Integer = (Width - 18) * WidFactor 'ok
        Dim g_Height As Integer = (Height - 48) * HgtFactor 'ok

        ' The form is hidden so that its frame and panels are not copied along with the screen.
        Visible = False 'Hide thickbox before grabbing image!
        Dim grab_a As New Bitmap(g_Width, g_Height)
        Dim GImage As Graphics = Graphics.FromImage(grab_a)
        GImage.CopyFromScreen(g_Left, g_Top, 0, 0, grab_a.Size)
        '--- Now put it in the centre of a larger white background---------------------------------
        Dim grab_b As New Bitmap(g_Width * 2, g_Height * 2)
        Dim MatText As Graphics = Graphics.FromImage(grab_b)
        Dim WhiteBrush As Brush = Brushes.White
        Dim r As Rectangle
        r.X = 0 : r.Y = 0 : r.Width = grab_b.Width : r.Height = grab_b.Height
        MatText.FillRectangle(WhiteBrush, r)
        Dim spot As Point = New Point(g_Width / 2, g_Height / 2)
        MatText.DrawImageUnscaled(grab_a, spot)

        ' SeqImg carries the result out, and OK set to True marks a completed grab for the caller.
        SeqImg = grab_b
        GImage.Dispose() : MatText.Dispose() : Frm_SequenceImageEditor.WorkStarted = True
        OK = True : Me.Close()
    End Sub

    '-----------------------------------------------------------------------------------Hand Cursors------

    Private Sub MakeHandCursors() 'Ref: 25_05_11_CreateCustomCursorFromAnyBitMap

        Dim A_Bitmap As New Bitmap(16, 16)
        ' The 16 by 16 bitmap is replaced by the image loaded from file; GetHicon makes the icon
        ' handle the cursor is built from.
        A_Bitmap = Bitmap.FromFile(DirAppc & "/hand_open02.png")
        Dim A_Graphic As Graphics = Graphics.FromImage(A_Bitmap)
        Dim QueryIcon As IntPtr = A_Bitmap.GetHicon
        HandOpen = New Cursor(QueryIcon)

        A_Bitmap = Bitmap.FromFile(DirAppc & "/hand_shut02.png")
        Dim TransIcon As IntPtr = A_Bitmap.GetHicon
        HandShut = New Cursor(TransIcon)
    End Sub


    '-----------------------------------------------------------------------------------Act on enter or escape,------

    Private Sub Frm_SequenceImageGrab_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles MyBase.KeyDown

        ' Escape closes without setting OK, so it keeps whatever value it already had.
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    ''' <summary>
    ''' Pan_Exit.Click is also handled by ExitGrabRect; this handler marks the grab as cancelled.
    ''' </summary>
    Private Sub Pan_Exit_Click() Handles Pan_Exit.Click
        OK = False : Me.Close()
    End Sub

    ''' <summary>
    ''' Runs on every close, including after a grab. It converts the form back to frame values, the
    ''' reverse of DrawSolution's offsets: a location of (100,200) stores left "105" and top " 234".
    ''' The padding spaces are dropped by Val when the values are read back on load.
    ''' </summary>
    Private Sub FormIsClosing() Handles Me.FormClosing
        PutX(timg & "left", (Location.X + 5).ToString.PadLeft(4))
        PutX(timg & "top", (Location.Y + 34).ToString.PadLeft(4))
        PutX(timg & "wide", (Width - 20).ToString.PadLeft(4))
        PutX(timg & "high", (Height - 50).ToString.PadLeft(4))
        SaveCtxFile()

    End Sub

End Class
