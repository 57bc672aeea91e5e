' Holds the shared drawing and settings helpers used by forms and print routines. The header strip
' colour reader applies colours from a support text file to controls whose names start with
' HdrStrip_. The print helpers draw rounded bars, gradient bars, medal strips, alternating
' background strips and page-continuation notes onto a PrintPageEventArgs graphics surface,
' picking colours from small numeric codes. The toggle helpers follow a fixed order: GetxFlags or
' GetX reads the setting, one character or key is flipped, then PutxFlags or PutX writes it back
' and SaveCtxFile persists it. The report-title helpers add and strip the "RptNN - " prefix and
' the ● multi-page note.
Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing

Partial Module Module_Functions


    Function SetTheHeaderStripColours(ThisForm As Form) As Boolean

        Try

            ' The file must hold at least 18 characters. They form six three-digit fields read
            ' with 1-based Mid. For example, "064128255000000000" gives foreground (64,128,255)
            ' and background black. Val turns blank or non-numeric text into 0, so only an
            ' explicit minus sign reaches CheckTheColour's correction. Any exception, such as a
            ' missing file or a field above 255 rejected by FromArgb, goes to the empty Catch. In
            ' that case the remaining controls keep their colours.
            Dim HdrFmt = File.ReadAllText(DirSupp & "/acrodata" & ".txt")
            ' heading strip Foreground colour = characters 1-9 (red, green, blue)
            Dim Fr As Integer = Val(Mid(HdrFmt, 1, 3)) : CheckTheColour(Fr)
            Dim Fg As Integer = Val(Mid(HdrFmt, 4, 3)) : CheckTheColour(Fg)
            Dim Fb As Integer = Val(Mid(HdrFmt, 7, 3)) : CheckTheColour(Fb)
            ' heading strip Background colour = characters 10-18 (red, green, blue)
            Dim Br As Integer = Val(Mid(HdrFmt, 10, 3)) : CheckTheColour(Br)
            Dim Bg As Integer = Val(Mid(HdrFmt, 13, 3)) : CheckTheColour(Bg)
            Dim Bb As Integer = Val(Mid(HdrFmt, 16, 3)) : CheckTheColour(Bb)

            Dim MyName As String

            ' Each item/control on the form that begins with 'HdrStrip_' 
            '  inherits the specified colours, for both foreground (ForeColor) colour
            '  and background (BackColor) colours
            ' The same applies to controls contained within Panels, up to two panel levels deep.
            ' Firstly, form controls, that are not in panels
            For Each ctrl As Object In ThisForm.Controls
                ' Controls are typed as Object, so Name, ForeColor and BackColor are resolved by
                ' late binding at run time.
                MyName = ctrl.name

                If MyName.StartsWith("HdrStrip_") Then
                    ctrl.ForeColor = System.Drawing.Color.FromArgb(Fr, Fg, Fb)
                    ctrl.BackColor = System.Drawing.Color.FromArgb(Br, Bg, Bb)

                ElseIf MyName.StartsWith("Pan") Then

                    ' Any control whose name starts with "Pan" is cast to Panel. A non-Panel with
                    ' such a name makes CType throw, which ends the whole pass through the empty
                    ' Catch.
                    Dim PanControl = CType(ctrl, Panel)
                    PanControl.Name = MyName

                    For Each ctrl2 As Object In PanControl.Controls
                        Dim MyName2 As String = ctrl2.Name
                        If MyName2.StartsWith("HdrStrip_") Then
                            ctrl2.ForeColor = System.Drawing.Color.FromArgb(Fr, Fg, Fb)
                            ctrl2.BackColor = System.Drawing.Color.FromArgb(Br, Bg, Bb)

                        ElseIf MyName2.StartsWith("Pan") Then
                            Dim PanControl2 = CType(ctrl2, Panel)
                            PanControl2.Name = MyName2

                            ' This is the deepest level searched. Panels nested inside a
                            ' second-level panel are not descended into.
                            For Each ctrl3 As Object In PanControl2.Controls
                                Dim MyName3 As String = ctrl3.Name
                                If MyName3.StartsWith("HdrStrip_") Then
                                    ctrl3.ForeColor = System.Drawing.Color.FromArgb(Fr, Fg, Fb)
                                    ctrl3.BackColor = System.Drawing.Color.FromArgb(Br, Bg, Bb)
                                End If
                            Next

                        End If

                    Next

                End If
            Next

        Catch ex As Exception

        End Try

    End Function
    ''' <summary>
    ''' Only negative values are replaced, with mid-grey 128. Other values come back unchanged, and
    ''' the Boolean result is never set.
    ''' </summary>
    Function CheckTheColour(ByRef clr As Integer) As Boolean
        If clr < 0 Then clr = 128
    End Function

    ''' <summary>
    ''' Alternates between calls through the shared PrintBGthisline flag. The first call after the
    ''' flag is False only sets it, the next call fills the rectangle with BGstrip, and so on.
    ''' Callers must therefore call once per printed line, in order, for the stripes to alternate.
    ''' When PrintBG is off, the flag is not touched.
    ''' </summary>
    Function BackgroundStrips(ByVal e As PrintPageEventArgs, pleft As Integer, ptop As Integer, pwide As Integer, phigh As Integer) As Boolean
        If PrintBG = False Then Exit Function

        If PrintBGthisline = True Then
            e.Graphics.FillRectangle(BGstrip, pleft, ptop, pwide, phigh)
            PrintBGthisline = False
        Else
            PrintBGthisline = True
        End If

    End Function

    Function Highlighter_Setting() As Boolean
        GetxFlags()
        ' Any character other than "N", including a blank, counts as on, so the toggle turns it
        ' off. The PrintBG global is updated at the same time so printing follows the new setting
        ' without re-reading Flags.
        If Mid(Flags, 71, 1) <> "N" Then
            Mid(Flags, 71, 1) = "N" : PrintBG = False
        Else
            Mid(Flags, 71, 1) = "Y" : PrintBG = True
        End If
        PutxFlags() : SaveCtxFile()
    End Function

    ''' <summary>
    ''' Draws a pill-shaped bar: a rectangle whose two ends are capped by circles. Horizontal bars
    ''' use RectHgt as the circle diameter, and vertical bars use HorizWide. Fill paints the shape
    ''' with the brush, and Outline strokes only the outer half of each circle plus the two long
    ''' edges. MidBar adds a 4-unit-thick band across the bar. An unknown Colour code, such as 9,
    ''' shows a message and returns without drawing.
    ''' </summary>
    Function DrawBar(ByVal e As PrintPageEventArgs,
                     ByVal RectLft As Integer, ByVal RectTop As Integer, ByVal HorizWide As Integer,
                     ByVal RectHgt As Integer, ByVal Colour As Integer,
                     ByVal MidBar As Boolean, ByVal VertHgt As Integer,
                     ByVal Vertical As Boolean,
                     ByVal Fill As Boolean, ByVal Outline As Boolean) As Boolean

        Dim BarBckg As Brush = Brushes.White
        Dim BarPen As Pen = New Pen(Brushes.White)

        Select Case Colour
            Case 1 : BarBckg = Brushes.RoyalBlue : BarPen.Brush = Brushes.Blue
            Case 2 : BarBckg = Brushes.Red : BarPen.Brush = Brushes.Red
            Case 3 : BarBckg = Brushes.Green : BarPen.Brush = Brushes.Green
            Case 4 : BarBckg = Brushes.Gray : BarPen.Brush = Brushes.Gray
            Case 5 : BarBckg = Brushes.Fuchsia : BarPen.Brush = Brushes.Fuchsia
            Case 6 : BarBckg = Brushes.Orange : BarPen.Brush = Brushes.Orange
            Case 7 : BarBckg = Brushes.Black : BarPen.Brush = Brushes.Black
            Case 8 : BarBckg = Brushes.Yellow : BarPen.Brush = Brushes.Gray
            ' Codes 10 to 12 use custom fill and darker edge colours. The same edge colours are
            ' used for these codes by DrawRoundedRectangle and DrawMedalStrip.
            Case 10 : BarBckg = New SolidBrush(Color.FromArgb(255, 244, 67)) : BarPen.Color = Color.FromArgb(197, 187, 20)
            Case 11 : BarBckg = New SolidBrush(Color.FromArgb(232, 232, 232)) : BarPen.Color = Color.FromArgb(192, 192, 192)
            Case 12 : BarBckg = New SolidBrush(Color.FromArgb(255, 189, 139)) : BarPen.Color = Color.FromArgb(227, 171, 129)
            Case Else
                Msg_Text = "Hmmm ..." : Msg_Text &= "¦Drawbar colour missing¦" : Msg_BtnTxt = "O" : Msg_BtnDlg = "Y" : Msg_Type = "I" : ShowMessage(Nothing)
                Exit Function
        End Select

        ' Calculates the positions of the two circles that are the ends of the bar
        Dim circleLeft As Rectangle
        Dim circleRight As Rectangle
        If Vertical = True Then
            ' HorizWide / 2 is a Double, rounded to an even Integer when passed to Rectangle. For
            ' example, a width of 7 gives 3.5, which becomes 4, so the top circle starts 4 above
            ' RectTop and its centre sits near the bar's top edge.
            circleLeft = New Rectangle(RectLft, RectTop - (HorizWide / 2), HorizWide, HorizWide)
            circleRight = New Rectangle(RectLft, RectTop + RectHgt - (HorizWide / 2), HorizWide, HorizWide)

        Else
            ' Horizontal end circles are shifted 3 units left of each end of the rectangle.
            circleLeft = New Rectangle(RectLft - 3, RectTop, RectHgt, RectHgt)
            circleRight = New Rectangle(RectLft + HorizWide - 3, RectTop, RectHgt, RectHgt)

        End If

        e.Graphics.SmoothingMode = SmoothingMode.AntiAlias

        If Fill = True Then
            ' fill in the box and end circles
            e.Graphics.FillRectangle(BarBckg, RectLft, RectTop, HorizWide, RectHgt)
            e.Graphics.FillEllipse(BarBckg, circleLeft)
            e.Graphics.FillEllipse(BarBckg, circleRight)

            If MidBar = True Then
                If VertHgt = 0 Then
                    ' VertHgt is ByVal, so this default only lasts for this call. Once set here,
                    ' the Outline branch below sees it as non-zero and reuses it. For example,
                    ' RectTop 100 and RectHgt 10 give 106, and the band covers 104 to 108.
                    VertHgt = RectTop + (RectHgt / 2) + 1
                End If

                Dim RLeft As Integer = RectLft - 3
                Dim RWide As Integer = HorizWide + 6
                Dim RHigh As Integer = 4 ' up / down thickness
                e.Graphics.FillRectangle(BarBckg, RLeft, VertHgt - 2, RWide, RHigh)
            End If

        End If

        If Outline = True Then

            ' draw the box edge lines and the circles
            If Vertical = True Then
                e.Graphics.DrawLine(BarPen, RectLft, RectTop, RectLft, RectTop + RectHgt)
                e.Graphics.DrawLine(BarPen, RectLft + HorizWide, RectTop, RectLft + HorizWide, RectTop + RectHgt)
                ' In GDI+ angles run clockwise from the positive x axis with y pointing down.
                ' Starting at 180 with a 180-degree sweep therefore traces the top half of the
                ' upper circle, and starting at 0 traces the bottom half of the lower one.
                e.Graphics.DrawArc(BarPen, circleLeft, 180, 180)
                e.Graphics.DrawArc(BarPen, circleRight, 0, 180)

            Else
                e.Graphics.DrawLine(BarPen, RectLft, RectTop, RectLft + HorizWide, RectTop)
                e.Graphics.DrawLine(BarPen, RectLft, RectTop + RectHgt, RectLft + HorizWide, RectTop + RectHgt)
                ' Starting at 90 and sweeping 180 traces the left half of the left circle, and
                ' starting at 270 traces the right half of the right circle. These are the
                ' outward-facing ends.
                e.Graphics.DrawArc(BarPen, circleLeft, 90, 180)
                e.Graphics.DrawArc(BarPen, circleRight, 270, 180)

            End If

            If MidBar = True Then
                ' middle fill
                If VertHgt = 0 Then
                    VertHgt = RectTop + (RectHgt / 2) + 1
                End If

                Dim RLeft As Integer = RectLft - 3
                Dim RWide As Integer = HorizWide + 6
                Dim RHigh As Integer = 4 ' up / down thickness
                e.Graphics.DrawRectangle(BarPen, RLeft, VertHgt - 2, RWide, RHigh)
            End If

        End If

        ' Returns whatever the shared OK currently holds, because this function does not set it.
        Return OK

    End Function

    ''' <summary>
    ''' Draws a 6-unit-high bar shaded from light green on the left to orange-red on the right, with
    ''' solid end circles in those same two colours. For example, RectLft 50, LineWide 100 and
    ''' RectHgt 6 give a left circle at x 44 to 50, a bar from 47 to 147, and a right circle from
    ''' 144 to 150. When LineWide is 0 or less, only the left circle is drawn.
    ''' </summary>
    Function DrawGradientBar(ByVal e As PrintPageEventArgs,
                             ByVal RectLft As Integer, ByVal RectTop As Integer, ByVal LineWide As Integer,
                             ByVal RectHgt As Integer) As Boolean

        Dim CircleBrush_Lft As Brush = Brushes.White
        CircleBrush_Lft = New SolidBrush(Color.FromArgb(148, 255, 148))

        Dim CircleBrush_Rgt As Brush = Brushes.White
        CircleBrush_Rgt = New SolidBrush(Color.FromArgb(255, 68, 0))

        ' The gradient runs from the bar's left edge to its right end and 6 units down, so the
        ' shading follows the same span as the filled rectangle.
        Dim lgbr As New LinearGradientBrush(New Point(RectLft - 3, RectTop),
                                   New Point(RectLft + LineWide, RectTop + 6),
                                   Color.FromArgb(148, 255, 148),
                                   Color.FromArgb(255, 68, 0))

        ' Calculates the positions of the two circles that are the ends of the bar
        Dim circleL As Rectangle
        Dim circleR As Rectangle

        circleL = New Rectangle(RectLft - 6, RectTop, RectHgt, RectHgt)
        e.Graphics.FillEllipse(CircleBrush_Lft, circleL)

        If LineWide > 0 Then

            circleR = New Rectangle(RectLft + LineWide - 6, RectTop, RectHgt, RectHgt)
            e.Graphics.FillEllipse(CircleBrush_Rgt, circleR)
            e.Graphics.FillRectangle(lgbr, RectLft - 3, RectTop, LineWide, 6)

        End If
        Return OK
    End Function

    ''' <summary>
    ''' Outlines a rectangle with corner radius Crad. Each straight edge is shortened by Crad at
    ''' both ends, and a quarter arc fills each gap inside a 2*Crad square at the corner. For
    ''' example, RctL 0, RctW 100 and Crad 3 give a top edge from 3 to 97 and a top-right arc box
    ''' starting at 94. The pen is 0.5 wide. An unknown LinClr shows a message and draws nothing.
    ''' </summary>
    Function DrawRoundedRectangle(ByVal e As PrintPageEventArgs,
                                  ByVal RctL As Integer, ByVal RctT As Integer,
                                  ByVal RctW As Integer, ByVal RctH As Integer,
                                  ByVal LinClr As Integer, ByVal Crad As Integer) As Boolean

        Dim tPen As Pen = New Pen(Color.White)
        tPen.Width = 0.5
        e.Graphics.SmoothingMode = SmoothingMode.AntiAlias

        Select Case LinClr

            Case 1 : tPen.Color = Color.Gray
            Case 2 : tPen.Color = Color.DarkRed
            Case 3 : tPen.Color = Color.Blue
            Case 4 : tPen.Color = Color.DarkGreen
            Case 5 : tPen.Color = Color.Black
            Case 6 : tPen.Color = Color.Fuchsia
            Case 7 : tPen.Color = Color.Orange
            Case 10 : tPen.Color = Color.FromArgb(197, 187, 20)
            Case 11 : tPen.Color = Color.FromArgb(192, 192, 192)
            Case 12 : tPen.Color = Color.FromArgb(227, 171, 129)
            Case Else
                Msg_Text = "Hmmm ..." : Msg_Text &= "¦DrawRoundedRectangle colour missing" : Msg_BtnTxt = "O" : Msg_BtnDlg = "Y" : Msg_Type = "I" : ShowMessage(Nothing)
                Exit Function
        End Select

        ' draw the lines
        e.Graphics.DrawLine(tPen, RctL + Crad, RctT, RctL + RctW - Crad, RctT)
        e.Graphics.DrawLine(tPen, RctL + RctW, RctT + Crad, RctL + RctW, RctT + RctH - Crad)
        e.Graphics.DrawLine(tPen, RctL + Crad, RctT + RctH, RctL + RctW - Crad, RctT + RctH)
        e.Graphics.DrawLine(tPen, RctL, RctT + RctH - Crad, RctL, RctT + Crad)

        ' positions of rectangles
        ' the  top left
        Dim topLeftArc As Rectangle = New Rectangle(RctL, RctT, Crad * 2, 2 * Crad)
        ' top right
        Dim topRightArc As Rectangle = New Rectangle(RctL + RctW - 2 * Crad, RctT, 2 * Crad, 2 * Crad)
        ' bottom right
        Dim bottomRightArc As Rectangle = New Rectangle(RctL + RctW - 2 * Crad, RctT + RctH - 2 * Crad, 2 * Crad, 2 * Crad)
        ' bottom left
        Dim bottomLeftArc As Rectangle = New Rectangle(RctL, RctT + RctH - 2 * Crad, 2 * Crad, 2 * Crad)

        ' draw arcs
        e.Graphics.DrawArc(tPen, topLeftArc, 180, 90)
        e.Graphics.DrawArc(tPen, topRightArc, 270, 90)
        e.Graphics.DrawArc(tPen, bottomRightArc, 0, 90)
        e.Graphics.DrawArc(tPen, bottomLeftArc, 90, 90)

    End Function

    ''' <summary>
    ''' Builds a rounded, filled label body 19 units high from Mtop-2, inset 4 units from each side
    ''' of Mwid. Narrow 4-wide slivers on each side and quarter pies of radius 3 at the corners fill
    ''' out the rounded shape. It then outlines the body with DrawRoundedRectangle using the same
    ''' colour code and a radius of 3, and finally draws a 21-unit disc. Only codes 10 to 12 are
    ''' accepted.
    ''' </summary>
    Function DrawMedalStrip(ByVal e As PrintPageEventArgs, ByVal Mclr As Integer,
                            ByVal Mlft As Integer, ByVal Mtop As Integer,
                            ByVal Mwid As Integer, ByVal Teams As Boolean) As Boolean

        Dim medalRect As Rectangle
        Dim medalBrush As Brush = New SolidBrush(Color.FromArgb(255, 255, 255))
        Dim medalPen As Pen = New Pen(Brushes.White)

        Select Case Mclr

            Case 10 : medalBrush = New SolidBrush(Color.FromArgb(255, 255, 124)) : medalPen.Color = Color.FromArgb(197, 187, 20)
            Case 11 : medalBrush = New SolidBrush(Color.FromArgb(243, 243, 243)) : medalPen.Color = Color.FromArgb(192, 192, 192)
            Case 12 : medalBrush = New SolidBrush(Color.FromArgb(255, 216, 187)) : medalPen.Color = Color.FromArgb(227, 171, 129)
            Case Else
                Msg_Text = "Hmmm ..." : Msg_Text &= "¦DrawMedalStrip colour missing" : Msg_BtnTxt = "O" : Msg_BtnDlg = "Y" : Msg_Type = "I" : ShowMessage(Nothing)
                Exit Function
        End Select
        medalRect = New Rectangle(Mlft + 4, Mtop - 2, Mwid - 8, 19)
        e.Graphics.FillRectangle(medalBrush, medalRect)
        medalRect = New Rectangle(Mlft + 1, Mtop + 1, 4, 13)
        e.Graphics.FillRectangle(medalBrush, medalRect)
        medalRect = New Rectangle(Mlft + Mwid - 5, Mtop + 1, 4, 13)
        e.Graphics.FillRectangle(medalBrush, medalRect)

        medalRect = New Rectangle(Mlft + 1, Mtop - 2, 6, 6)
        e.Graphics.FillPie(medalBrush, medalRect, 180, 90)

        medalRect = New Rectangle(Mlft + Mwid - 7, Mtop - 2, 6, 6)
        e.Graphics.FillPie(medalBrush, medalRect, 270, 90)

        medalRect = New Rectangle(Mlft + Mwid - 7, Mtop + 11, 6, 6)
        e.Graphics.FillPie(medalBrush, medalRect, 0, 90)

        medalRect = New Rectangle(Mlft + 1, Mtop + 11, 6, 6)
        e.Graphics.FillPie(medalBrush, medalRect, 90, 90)
        DrawRoundedRectangle(e, Mlft + 1, Mtop - 2, Mwid - 2, 19, Mclr, 3)

        ' The disc sits 4 units in from the left for team rows and 10 units in otherwise.
        If Teams = True Then
            medalRect = New Rectangle(Mlft + 4, Mtop - 3, 21, 21)
        Else
            medalRect = New Rectangle(Mlft + 10, Mtop - 3, 21, 21)
        End If
        e.Graphics.FillEllipse(medalBrush, medalRect)
        e.Graphics.DrawArc(medalPen, medalRect, 0, 360)
        Return False

    End Function

    Function SetSeed(ByRef seed As Integer) As Boolean
        Dim Orig As DateTime = New DateTime(2011, 1, 1, 0, 0, 0)
        Dim Current As DateTime = Now()
        Dim Difference As TimeSpan = New TimeSpan
        ' determine the time elapsed since Original time ...
        Difference = Current.Subtract(Orig)
        ' TimeSpan.ToString ends with seven fractional-second digits, so the last four characters
        ' usually give a value from 0 to 9999 that changes quickly. When the fraction is exactly
        ' zero, the text ends in "m:ss" and Val reads only the leading digit.
        seed = Val(Right(Difference.ToString, 4))

    End Function

    Function NatFlag_OnOrOff() As Boolean
        ' Same for all module levels
        GetxFlags()
        ' Unlike the highlighter and membership toggles, this one treats only "Y" as on. A blank
        ' or any other character becomes "Y".
        If Mid(Flags, 72, 1) = "Y" Then
            Mid(Flags, 72, 1) = "N"
        Else
            Mid(Flags, 72, 1) = "Y"
        End If
        PutxFlags() : SaveCtxFile()
    End Function

    Function Photo_OnOrOff() As Boolean
        GetxFlags()
        If Mid(Flags, 27, 1) = "Y" Then
            Mid(Flags, 27, 1) = "N"
        Else
            Mid(Flags, 27, 1) = "Y"
        End If
        PutxFlags() : SaveCtxFile()
    End Function

    Function MembershipChapter() As Boolean
        GetxFlags()
        ' Like the highlighter toggle, any character other than "N" counts as on and is switched
        ' to "N".
        If Mid(Flags, 68, 1) <> "N" Then
            Mid(Flags, 68, 1) = "N"
        Else
            Mid(Flags, 68, 1) = "Y"
        End If
        PutxFlags() : SaveCtxFile()
    End Function

    Function FixCAVGinFPS(ByRef tm1 As String) As Boolean
        ' The match is exact and case-sensitive, and any other value is left untouched.
        If tm1 = "CAVG" Then tm1 = "AVGE"
        ' When a Team event and Average into FPS + used, take "C" off the front
        ' to match the team member score fields DataScoresOut.CAVG 
    End Function

    Function ImageList_AddFlags(ImageList_NatFlags As ImageList) As Boolean

        ImageList_NatFlags.Images.Clear()

        ' Indexing starts at 1, so image list index n-1 holds the flag for entry n of Flag_Name
        ' and Flag_TLA. A missing PNG makes Image.FromFile throw to the caller, because nothing
        ' catches it here.
        For n As Integer = 1 To UBound(Flag_Name)
            ImageList_NatFlags.Images.Add(
                Image.FromFile(DirAppc & "/flags/" & Flag_Name(n) & Flag_TLA(n) & "16.png"))
        Next
    End Function

    Function ImageList_AddLocks(ImageList_Locks As ImageList) As Boolean
        ' FormatEvents Form
        ImageList_Locks.Images.Clear()
        ' The order of adding sets the image indexes: 0 is the green lock, 1 is the red lock, and
        ' 2 is the transparent spacer.
        ImageList_Locks.Images.Add(Image.FromFile(DirAppc & "/lock_green02.png"))
        ImageList_Locks.Images.Add(Image.FromFile(DirAppc & "/lock_red02.png"))
        ImageList_Locks.Images.Add(Image.FromFile(DirAppc & "/10x10-transparent.gif"))

    End Function

    Function SetLockImage(PicBox As PictureBox) As Boolean
        ' FormatEvents Form
        Dim LockRed As Boolean = True
        ' Locked is compared with True, so a locked sequence shows the lock picture. The shared OK
        ' is left equal to the lock state, then returned after SeqData runs.
        Dim Locked As Boolean = GetSeqLockState()

        If Locked = LockRed Then
            PicBox.Image = Bitmap.FromFile(DirAppc & "/Btn_Lock-v5.png")
            OK = True
        Else
            PicBox.Image = Bitmap.FromFile(DirAppc & "/Btn_Unlock-v5.png")
            OK = False
        End If

        PicBox.Refresh()
        SeqData()
        Return OK

    End Function

    Function FlipSequenceLock() As Boolean
        ' FormatEvents Form
        Dim curval As String = GetX("seq" & SequenceNumber.ToString.PadLeft(2, "0") & "_lock")

        ' Any stored value other than "Y" is treated as unlocked and becomes "Y". The new lock
        ' state is left in the shared OK.
        If curval = "Y" Then
            ' Change to No = Unlock
            curval = "N"
            OK = False
        Else
            ' Change to Yes = Lock
            curval = "Y"
            OK = True
        End If

        PutX("seq" & SequenceNumber.ToString.PadLeft(2, "0") & "_lock", curval)
        SaveCtxFile()

    End Function

    Function GetSeqLockState() As Boolean
        ' FormatEvents Form
        If SequenceNumber = 0 Then Return False
        If GetX("seq" & SequenceNumber.ToString.PadLeft(2, "0") & "_lock") = "Y" Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Writes the forward reference at the top margin offset by Yadd, and then the print time-stamp
    ''' 3 units below the same line.
    ''' </summary>
    Function PageContinued_On(ByVal e As PrintPageEventArgs) As Boolean
        ' Message reminding the reader that there is further data
        e.Graphics.DrawString("Continued on page " & (PageCount + 1).ToString,
                              FntArial_06I, Brushes.Black, PmrgL, PmrgT + Yadd)
        PagePrintedAtOn(e)
    End Function
    Function PageContinued_From(ByVal e As PrintPageEventArgs) As Boolean
        ' Placed at the top margin without Yadd, so the note sits at the very top of the page.
        e.Graphics.DrawString("Continued from page " & (PageCount - 1).ToString,
                              FntArial_06I, Brushes.Black, PmrgL, PmrgT)
    End Function

    Function PagePrintedAtOn(ByVal e As PrintPageEventArgs) As Boolean
        ' Time and date of print
        Call MakeConVerTimeDate()

        ' The x position is 95 units left of the page centre. For example, Pwidth 850 gives x =
        ' 330.
        e.Graphics.DrawString(FootLine(3),
                                  FntArial_06I, Brushes.DarkGray, (Pwidth / 2) - 95, PmrgT + Yadd + 3)
        ' X-coord, Y-coord
    End Function

    Function ShowHelpPage(ByVal PageName As String) As Boolean

        Try
            Dim HelpProcess As New ProcessStartInfo(DirAppc & "/DRARATIA Help5.exe")
            ' The page name is passed as a single argument. For example, "Report Setup" becomes
            ' "Report@Setup", and the helper executable receives it as one token.
            HelpProcess.Arguments = PageName.Replace(" ", "@") ' replace all the spaces in the page name with @'s
            HelpProcess.UseShellExecute = False

            ' Any launch error, such as a missing executable, is dropped by the empty Catch, so
            ' the caller gets no sign of failure.
            Process.Start(HelpProcess)

        Catch ex As Exception

        End Try

    End Function

    Function ScoreFactSetup(ByRef PfactColor As Brush, ByRef ScoreFont As Font, ByRef SF_ThisRpt As Boolean, Psf As String)
        ' Starts from black regular type. Any Psf other than "1" switches to dark red italic and
        ' sets SF_ThisRpt. The flag is never cleared here, so once any row sets it, it stays True
        ' for the report.
        PfactColor = Brushes.Black : ScoreFont = FntArial_09R

        Select Case Psf
            Case "1"
            Case Else
                ScoreFont = FntArial_09I : PfactColor = Brushes.DarkRed : SF_ThisRpt = True
        End Select

    End Function

    Function RemoveReportMultiNote(ByRef TitleText As String)

        ' Remove multi-page report note from report title
        Dim xlen As Integer = InStr(TitleText, "●")

        Select Case xlen
            Case Is > 0 : TitleText = Trim(Left(TitleText, xlen - 1))
            Case Else   ' leave title as it is
        End Select

        ' The title is both updated through ByRef and returned. With no declared type, the result
        ' is an Object.
        Return TitleText

    End Function

    Function ReportNmbr_Add(Title As String, RepNo As Integer) As String
        ' For example, RepNo 5 and "Entries" give "Rpt05 - Entries". The two-digit pad keeps the
        ' prefix length that ReportTitle_Clean expects.
        Title = "Rpt" & RepNo.ToString.PadLeft(2, "0") & " - " & Title
        Return Title
    End Function

    Function ReportTitle_Clean(ByRef ComboTxt As String) As String
        ' remove various unwanted elements from report title
        Do
            ' Remove automated number prefix
            OK = False
            If ComboTxt.StartsWith("Rpt") Then
                ' Removing 7 characters drops "Rpt05 -", and Trim removes the space that follows.
                ' The loop repeats so that stacked prefixes are all stripped.
                ComboTxt = Trim(ComboTxt.Remove(0, 7))
                OK = True
            End If
        Loop While OK = True

        ' Remove multi-page report note from report title
        Dim xlen As Integer = InStr(ComboTxt, "●")

        Select Case xlen
            Case Is > 0 : ComboTxt = Trim(Left(ComboTxt, xlen - 1))
            Case Else   ' leave title as it is
        End Select

        Return ComboTxt

    End Function

    Function ReportsComboSetRepNum(ByRef MyCombo As ComboBox, ByRef RepNum As String) As Integer
        Dim DataX As Integer
        For DataX = 0 To MyCombo.Items.Count - 1
            ' Only the first 5 characters, such as "Rpt07", are searched for RepNum, and the first
            ' matching item wins.
            If Left((MyCombo.Items.Item(DataX)).ToString, 5).Contains(RepNum) Then Exit For
        Next DataX
        ' If no item matches, the loop ends with DataX equal to Count, so 0 is returned. That is
        ' the same result as a match on the first item.
        If DataX <= MyCombo.Items.Count - 1 Then Return DataX Else Return 0
    End Function


End Module
