Public Class Frm_WebIndexLogoSize

    Friend IndexLogoSize, ScrnWide, ScrnHigh, Zoom As Integer
    Friend IsUpdated As Boolean
    Friend IndexLogoImage As Image = Nothing
    Private LogoFileName As String = ""

    Private Sub Frm_WebIndexLogoSize_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Make sure that we don't send the form to complete oblivion.
        Me.MaximumSize = New Size(0.95 * LCD.Width, 0.95 * LCD.Height)
        LogoFileName = CopyString
        IndexLogoImage = Image.FromFile(CopyString)
        Pbox_Logo.Image = IndexLogoImage     ' Set the first image

        GetxFlags()    ' Get the XFlags
        Dim XFlagChar = Mid(Flags, 78, 1)       ' Get the char that holds the Index page image size
        ' Each 5% step is stored as one character counted up from 64, so "T" (84) gives (84 - 64)
        ' * 5 = 100%.
        Zoom = (Asc(XFlagChar) - 64) * 5     ' Work out the zoom factor. If zero, then there either isn't one, or it's less than 5%
        ' This also keeps the value inside the slider's 5 to 200 range, since setting Value
        ' outside that range throws.
        If Zoom < 5 Or Zoom > 200 Then Zoom = 100
        Tbar_Zoom.Value = Zoom      ' Show it on the slider
        ' Called directly because setting Value to the value it already holds, such as the default
        ' 100, raises no ValueChanged.
        Tbar_Zoom_ValueChanged(sender, e)
        IsUpdated = False

    End Sub

    Private Sub Tbar_Zoom_ValueChanged(sender As Object, e As EventArgs) Handles Tbar_Zoom.ValueChanged

        Zoom = Tbar_Zoom.Value
        If IndexLogoImage IsNot Nothing Then
            ' Get the size of the image, and calculate the zoom
            Lab_Zoom.Text = Zoom & "%"
            Lab_BrowserSize.Text = "Logo image size in browser: "
            Lab_FileName.Text = LogoFileName
            Lab_OriginalSize.Text = "Original image size: " & IndexLogoImage.Width & " by " & IndexLogoImage.Height & " pixels"
            Lab_BrowserSize.Text = "Image size in browser: " & Int(0.5 + IndexLogoImage.Width * Zoom / 100) & " by " & Int(0.5 + IndexLogoImage.Height * Zoom / 100) & " pixels"
            ' ImageHigh holds the scaled width and ImageWide the scaled height, in the order
            ' GetThumbnailImage takes them.
            Dim ImageHigh As Integer = CInt(IndexLogoImage.Width * Zoom / 100) ' The proposed new size
            Dim ImageWide As Integer = CInt(IndexLogoImage.Height * Zoom / 100)
            Dim NewWidth, NewHigh As Integer : NewWidth = 0 : NewHigh = 0
            Dim OldImage As Image = Pbox_Logo.Image
            Pbox_Logo.Image = IndexLogoImage.GetThumbnailImage(ImageHigh, ImageWide, Nothing, IntPtr.Zero)                    ' Okey dokey, let's do it.
            If OldImage IsNot Nothing AndAlso OldImage IsNot IndexLogoImage Then OldImage.Dispose()
            If ImageHigh <> Pbox_Logo.Width Then
                ' We need to resize the width
                NewWidth = CInt(ImageHigh)    ' If the width has changed.
                NewHigh = CInt((NewWidth * ImageWide) / ImageHigh)
            End If
            ' The preview box never shrinks below its designed size of 300 by 200 pixels.
            If NewWidth > 300 Then        ' Set the picture box width
                Pbox_Logo.Width = NewWidth * 1
            Else
                NewWidth = 300
                Pbox_Logo.Width = CInt(300)  ' That's the smallest width size we want
            End If
            Me.Width = NewWidth + 2 * 13        ' Set the form size
            If NewHigh > 200 Then
                Pbox_Logo.Height = CInt(NewHigh * 1)    ' Set the Height
            Else
                NewHigh = 200
                Pbox_Logo.Height = CInt(200) ' The minimum height.
            End If
            Me.Height = NewHigh + 117 + 100 ' The buttons at the base of the form
            ' The panel stays 87 pixels below the box height, matching the designer layout (200 +
            ' 87 = 287).
            Pan_BaseStuff.Location = New Point(11, NewHigh + 87)        ' Set the Base Stuff panel lower.
            CopyString = "Change made"
            IsUpdated = True
        End If
    End Sub

    Private Sub SetFormLimits(sender As Object, e As EventArgs) Handles Me.SizeChanged
        ' Keep the form on screen
        If (Location.X + Width) > LCD.Width Then Width = CInt(LCD.Width - Location.X - 5)
        If (Location.Y + Height) > (LCD.Height) Then Height = CInt((LCD.Height) - Location.Y - 5)
    End Sub

    Private Sub SaveClose_Click(sender As Object, e As EventArgs) Handles Btn_SaveClose.Click
        GetxFlags()
        ' Character 78 of the XFlags holds the Index page logo zoom
        Mid(Flags, 78, 1) = Chr(64 + Zoom / 5)   ' Create a char from the number we want, and insert it into the Xflags line
        PutxFlags()         ' Put it back
        Tnum = Zoom
        ' Cleared before Close so that the FormClosing handler does not run the save a second
        ' time.
        IsUpdated = False
        Me.Close()
    End Sub

    Private Sub Frm_WebIndexLogoSize_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closing the form without the button still saves a changed zoom.
        If IsUpdated Then SaveClose_Click(sender, e)
        If IndexLogoImage IsNot Nothing Then
            IndexLogoImage.Dispose()
            IndexLogoImage = Nothing
        End If
    End Sub
End Class
