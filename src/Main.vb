''' <summary>
''' A Windows Forms window that stamps a line of text onto a picture. The user loads a jpg, png or
''' bmp, sets the colour with four track bars and picks a font and an X/Y offset. Apply then draws
''' the text onto the shown image, Save writes it out as PNG, and Restore reloads the remembered
''' file. The four colour fields and PosX/PosY are shared state: the change handlers keep them in
''' step with their controls, and Apply reads them. Every swap of the shown picture goes through
''' ReplaceImage. An image must be loaded before Apply, Save or Restore can succeed, because they
''' read ImageBox.Image or FilePath.
''' </summary>
Public Class Main

    ''' <summary>
    ''' Replaced by the font dialog's choice and used by every later Apply.
    ''' </summary>
    Dim WmFont As Font = New Font("Verdana", 12)
    ''' <summary>
    ''' Set only after a load succeeds, so a failed load keeps the previous path. Before any load it
    ''' is Nothing, and Restore ends in its error box.
    ''' </summary>
    Dim FilePath As String
    ''' <summary>
    ''' Alpha 255 with red, green and blue at 0 makes the default watermark solid black.
    ''' </summary>
    Dim MainAlpha As Integer = 255
    Dim MainRed As Integer = 0
    Dim MainGreen As Integer = 0
    Dim MainBlue As Integer = 0
    Dim PosX As Integer = 0
    Dim PosY As Integer = 0

    Private Sub Main_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        MenuStrip1.Renderer = New MyRenderer

        ContentPanel.BackColor = Color.FromArgb(255, 224, 224, 224)
        ' Alpha 150 lets the panel's grey show partly through the picture box's background.
        ImageBox.BackColor = Color.FromArgb(150, 250, 250, 250)

        AlphaTrack.Value = MainAlpha
        RedTrack.Value = MainRed
        GreenTrack.Value = MainGreen
        BlueTrack.Value = MainBlue
        ' The preview is built from the same four fields as the brush in Apply, so it shows the
        ' colour the text will get.
        ColorPreview.BackColor = Color.FromArgb(MainAlpha, MainRed, MainGreen, MainBlue)

        PositionX.Text = Convert.ToString(PosX)
        PositionY.Text = Convert.ToString(PosY)
    End Sub


    ' [ File >> Load Image ]
    Private Sub LoadImageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadImageToolStripMenuItem.Click
        Try
            Dim LoadDialog As OpenFileDialog = New OpenFileDialog
            LoadDialog.Title = "Load Image"
            LoadDialog.Filter = "Image Files (*.jpg)|*.jpg|Image Files (*.png)|*.png|Image Files (*.bmp)|*.bmp"
            If LoadDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Image.FromFile throws on an unreadable or wrong-format file, which lands in the
                ' catch below before FilePath changes.
                ReplaceImage(Image.FromFile(LoadDialog.FileName))
                FilePath = LoadDialog.FileName
            End If
        Catch ex As Exception
            MsgBox("Error loading image. Make sure the file is not corrupt or wrong image type selected.", MsgBoxStyle.Critical, "Error")
        End Try
    End Sub


    ' [ File >> Save Image ]
    Private Sub SaveImageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveImageToolStripMenuItem.Click
        Try
            Dim SaveDialog As SaveFileDialog = New SaveFileDialog
            SaveDialog.Title = "Save Image"
            SaveDialog.Filter = "PNG Image File (*.png)|*.png"
            If SaveDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The format is forced to PNG whatever extension is typed. With no image loaded
                ' ImageBox.Image is Nothing, so this throws into the error box.
                ImageBox.Image.Save(SaveDialog.FileName, System.Drawing.Imaging.ImageFormat.Png)
            End If
        Catch ex As Exception
            MsgBox("Error saving image. Make sure file name does not exist.", MsgBoxStyle.Critical, "Error")
        End Try
    End Sub


    ''' <summary>
    ''' Each of the four track-bar handlers updates one channel and then rebuilds the preview from
    ''' all four fields.
    ''' </summary>
    Private Sub BlueTrack_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BlueTrack.ValueChanged
        MainBlue = BlueTrack.Value
        ColorPreview.BackColor = Color.FromArgb(MainAlpha, MainRed, MainGreen, MainBlue)
    End Sub

    Private Sub GreenTrack_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GreenTrack.ValueChanged
        MainGreen = GreenTrack.Value
        ColorPreview.BackColor = Color.FromArgb(MainAlpha, MainRed, MainGreen, MainBlue)
    End Sub

    Private Sub RedTrack_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedTrack.ValueChanged
        MainRed = RedTrack.Value
        ColorPreview.BackColor = Color.FromArgb(MainAlpha, MainRed, MainGreen, MainBlue)
    End Sub

    Private Sub AlphaTrack_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlphaTrack.ValueChanged
        MainAlpha = AlphaTrack.Value
        ColorPreview.BackColor = Color.FromArgb(MainAlpha, MainRed, MainGreen, MainBlue)
    End Sub


    ' [ Apply Watermark ]
    Private Sub Apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Apply.Click
        Try

            Dim WmBrush As Brush
            Dim WmGraphics As Graphics
            Dim WmImage As Image

            ' For example, alpha 128 with red 255 and green and blue at 0 gives half-transparent
            ' red text.
            WmBrush = New SolidBrush(Color.FromArgb(MainAlpha, MainRed, MainGreen, MainBlue))
            WmImage = ImageBox.Image
            ' Graphics.FromImage draws straight onto the Image held by ImageBox, so each Apply
            ' adds to earlier text until Restore reloads the file. It throws when no image is
            ' loaded, which ends in the generic error box. It can't draw on an indexed pixel
            ' format, so such a picture is first copied to a 32-bit Bitmap that replaces it.
            If (WmImage.PixelFormat And System.Drawing.Imaging.PixelFormat.Indexed) <> 0 Then WmImage = New Bitmap(WmImage)
            WmGraphics = System.Drawing.Graphics.FromImage(WmImage)

            ' PosX and PosY give the upper-left corner of the text in the image's own coordinates,
            ' not in the zoomed view of the box.
            WmGraphics.DrawString(WatermarkText.Text, WmFont, WmBrush, New Point(PosX, PosY))
            WmGraphics.Dispose()
            WmBrush.Dispose()
            ' When no copy was made, WmImage is the shown image itself, so ReplaceImage keeps it.
            ' When a copy was made, the indexed original is disposed.
            ReplaceImage(WmImage)

        Catch ex As Exception
            MsgBox("Error.", MsgBoxStyle.Critical, "Error")
        End Try
    End Sub


    ' [ Restore Image ]
    Private Sub Restore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Restore.Click
        Try
            ' Reading the file again throws away every watermark drawn since it was loaded.
            ReplaceImage(Image.FromFile(FilePath))
        Catch ex As Exception
            MsgBox("Error resting image. Failed to load '" & FilePath & "'. Restart program", MsgBoxStyle.Critical, "Error")
        End Try
    End Sub


    ' Shows the new picture and disposes the one it replaces.
    Private Sub ReplaceImage(ByVal NewImage As Image)
        Dim OldImage As Image = ImageBox.Image
        ImageBox.Image = NewImage
        If OldImage IsNot Nothing AndAlso OldImage IsNot NewImage Then OldImage.Dispose()
    End Sub


    ' [ Load Font ]
    Private Sub MoreFonts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoreFonts.Click
        Try
            Dim DFont As New System.Windows.Forms.FontDialog
            If DFont.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Only later Apply clicks use the new font. Text already drawn keeps the font it
                ' was drawn with.
                WmFont = DFont.Font
            End If
        Catch ex As Exception
            MsgBox("There was an error loading the font. Please Restart", MsgBoxStyle.Critical, "Error")
        End Try
    End Sub


    ' [ About ]
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        About.Show()
    End Sub


    ' Position Y Txt Box
    Private Sub PositionY_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PositionY.TextChanged
        Try
            ' Negative values are accepted and push the text past the top edge. Text that fails to
            ' parse resets the box to "0", which raises TextChanged again and then parses cleanly.
            PosY = Convert.ToInt32(PositionY.Text)
        Catch ex As Exception
            PositionY.Text = "0"
            PosY = 0
        End Try
    End Sub


    ' Position X Txt Box
    Private Sub PositionX_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PositionX.TextChanged
        Try
            ' Same parsing and reset rule as the Y box, for the horizontal offset.
            PosX = Convert.ToInt32(PositionX.Text)
        Catch ex As Exception
            PositionX.Text = "0"
            PosX = 0
        End Try
    End Sub

End Class
