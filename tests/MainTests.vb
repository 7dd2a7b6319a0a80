' Windows Forms under Mono crashes when two tests build forms on two threads at once.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Drives the main form as a user does: its menu items, buttons, text boxes and track bars.
Public Class MainTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets its own random folder under the temp path, because the constructor runs once
    ''' per test; Dispose deletes it with every picture the test wrote.
    ''' </summary>
    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly Window As Main

    Public Sub New()
        Directory.CreateDirectory(Folder)
        ' The form that the program's start makes its main form.
        Dim app = Activator.CreateInstance(GetType(Main).Assembly.GetType("Watermark_proX.My.MyApplication"), True)
        ' Runs the non-public OnCreateMainForm on the application object through reflection, so
        ' the main form is built just as at program start; MainForm can only be read after this
        ' call.
        app.GetType().GetMethod("OnCreateMainForm", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(app, Nothing)
        Window = app.GetType().GetProperty("MainForm", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(app)
        ' Showing the form puts it in Application.OpenForms, which Dispose closes and
        ' ClickAndAnswer searches for dialogs.
        Window.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToArray takes a copy first, because closing a form removes it from OpenForms while the
        ' loop is still walking it.
        For Each open In Application.OpenForms.Cast(Of Form)().ToArray()
            open.Close()
        Next
        Directory.Delete(Folder, True)
    End Sub

    <Fact>
    Public Sub StartShowsOpaqueBlackPreviewZeroPositionAndButtonArt()
        ' Compares ToArgb values, because Color equality also compares the name, and a named
        ' Color.Black differs from an unnamed colour with the same channels.
        Assert.Equal(Color.Black.ToArgb(), Find(Of PictureBox)("ColorPreview").BackColor.ToArgb())
        Assert.Equal("0", Find(Of TextBox)("PositionX").Text)
        Assert.Equal("0", Find(Of TextBox)("PositionY").Text)
        For Each name In {"Apply", "Restore", "MoreFonts"}
            Assert.NotNull(Find(Of Button)(name).BackgroundImage)
        Next
    End Sub

    <Fact>
    Public Sub LoadImageShowsPictureAtItsSizeAndRejectsNoPicture()
        ' Only the title "Load Image" comes back, which shows that the Open dialog was the one
        ' dialog and no error box followed.
        Assert.Equal({"Load Image"}, LoadImage(Picture(30, 20)))
        Dim loaded = Find(Of PictureBox)("ImageBox").Image
        Assert.Equal(New Size(30, 20), loaded.Size)

        Dim notPicture = Path.Combine(Folder, "text.png")
        File.WriteAllText(notPicture, "not a picture")
        ' The file has a .png name but holds text, so a second modal titled "Error" must open;
        ' Answer("OK") closes it.
        Assert.Equal({"Load Image", "Error"}, LoadImage(notPicture))
        ' The failed load must leave the earlier image object in place, not a copy or Nothing.
        Assert.Same(loaded, Find(Of PictureBox)("ImageBox").Image)
    End Sub

    <Fact>
    Public Sub TrackBarsSetPreviewColour()
        Find(Of TrackBar)("AlphaTrack").Value = 128
        Find(Of TrackBar)("RedTrack").Value = 10
        Find(Of TrackBar)("GreenTrack").Value = 20
        Find(Of TrackBar)("BlueTrack").Value = 30
        ' Both sides are unnamed colours, so plain equality here compares only the four channels.
        Assert.Equal(Color.FromArgb(128, 10, 20, 30), Find(Of PictureBox)("ColorPreview").BackColor)
    End Sub

    <Fact>
    Public Sub PositionIsInPicturePixelsAndSnapsBackToZero()
        LoadImage(Picture(600, 80))
        Find(Of TextBox)("PositionX").Text = "500"
        Find(Of TextBox)("PositionY").Text = "40"
        Dim ink = Watermark("W")
        ' The ranges allow a few pixels for the glyph's own margin, so a watermark at X 500 may
        ' begin inking at 500 to 510.
        Assert.InRange(ink.Left, 500, 510)
        Assert.InRange(ink.Top, 40, 50)

        ' Text that is not a number, or is empty, must be reset to "0" by the form.
        Find(Of TextBox)("PositionX").Text = "abc"
        Find(Of TextBox)("PositionY").Text = ""
        Assert.Equal("0", Find(Of TextBox)("PositionX").Text)
        Assert.Equal("0", Find(Of TextBox)("PositionY").Text)
    End Sub

    <Fact>
    Public Sub MoreFontsChosenFontDrawsAndCancelKeepsIt()
        LoadImage(Picture(300, 150))
        ' The height of "H" in the starting font; Restore then clears the picture so the next
        ' measure sees only the new text.
        Dim small = Watermark("H").Height
        Press("Restore")

        Dim size48 As Action(Of Form) =
            Sub(dialog)
                ' Picks the dialog's one list that holds "48", which is the size list, and selects
                ' that size before pressing OK.
                dialog.Controls.OfType(Of ListBox)().Single(Function(list) list.Items.Contains("48")).SelectedItem = "48"
                Answer("OK")(dialog)
            End Sub
        Assert.Equal({"Font"}, ClickAndAnswer(AddressOf Find(Of Button)("MoreFonts").PerformClick, size48))
        Dim large = Watermark("H").Height
        ' At 48 points "H" is expected to be more than twice as tall; the message prints both
        ' heights if the check fails.
        Assert.True(large > 2 * small, $"{large} against {small}")
        Press("Restore")

        Assert.Equal({"Font"}, ClickAndAnswer(AddressOf Find(Of Button)("MoreFonts").PerformClick, Answer("Cancel")))
        ' A cancelled font dialog must keep the 48-point font, so the height stays the same.
        Assert.Equal(large, Watermark("H").Height)
    End Sub

    <Fact>
    Public Sub ApplyDrawsTextInChosenColourAtPositionOnly()
        ' With no picture loaded, Apply must show a single "Error" box instead of drawing.
        Assert.Equal({"Error"}, ClickAndAnswer(AddressOf Find(Of Button)("Apply").PerformClick, Answer("OK")))

        LoadImage(Picture(200, 100))
        Find(Of TrackBar)("RedTrack").Value = 255
        Dim ink = Watermark("W")
        ' The position boxes start at 0, so "W" must ink near the top-left corner, within 30
        ' pixels each way.
        Assert.InRange(ink.Left, 0, 10)
        Assert.InRange(ink.Top, 0, 10)
        Assert.InRange(ink.Right, 1, 30)
        Assert.InRange(ink.Bottom, 1, 30)
        Dim bitmap = CType(Find(Of PictureBox)("ImageBox").Image, Bitmap)
        ' The colour starts as opaque black and red is set to 255, so at least one pixel inside
        ' the ink must be exactly opaque red (255, 255, 0, 0).
        Assert.Contains(Color.Red.ToArgb(), From x In Enumerable.Range(ink.Left, ink.Width), y In Enumerable.Range(ink.Top, ink.Height) Select bitmap.GetPixel(x, y).ToArgb())
    End Sub

    <Fact>
    Public Sub RestoreBringsBackLoadedPicture()
        ' Restore before any load must also show a single "Error" box.
        Assert.Equal({"Error"}, ClickAndAnswer(AddressOf Find(Of Button)("Restore").PerformClick, Answer("OK")))

        LoadImage(Picture(50, 40))
        Assert.NotEqual(Rectangle.Empty, Watermark("W"))
        Press("Restore")
        ' After Restore no pixel may differ from white, so Ink returns Rectangle.Empty.
        Assert.Equal(Rectangle.Empty, Ink(Find(Of PictureBox)("ImageBox").Image))
    End Sub

    <Fact>
    Public Sub SaveImageWritesPngWithWatermark()
        LoadImage(Picture(50, 40))
        Dim written = Watermark("W")
        Dim saved = Path.Combine(Folder, "saved.png")
        ' The Save dialog gets the path typed into its file-name box, and its title must be the
        ' only one returned.
        Assert.Equal({"Save Image"}, ClickAndAnswer(AddressOf MenuItem("SaveImageToolStripMenuItem").PerformClick, Answer("Save", saved)))
        Using image = System.Drawing.Image.FromFile(saved)
            Assert.Equal(Imaging.ImageFormat.Png.Guid, image.RawFormat.Guid)
            ' The file must hold the same ink rectangle as the picture on the form.
            Assert.Equal(written, Ink(image))
        End Using
    End Sub

    <Fact>
    Public Sub AboutOpensWithProductAndVersionAlsoAfterClose()
        ' Runs twice, so the About box must also open again after it has been closed once.
        For Each time In {"first", "after close"}
            MenuItem("AboutToolStripMenuItem").PerformClick()
            Dim about = Application.OpenForms.OfType(Of About)().Single()
            Assert.Equal("Product Name: Watermark proX", about.Controls.Find("Product", True).Single().Text)
            Assert.Equal("Version: " & GetType(Main).Assembly.GetName().Version.ToString(), about.Controls.Find("Ver", True).Single().Text)
            about.Close()
        Next
    End Sub

    Private Function Find(Of T As Control)(name As String) As T
        ' Searches nested controls too; Single throws if no control or more than one control has
        ' the name.
        Return Window.Controls.Find(name, True).Single()
    End Function

    Private Function MenuItem(name As String) As ToolStripItem
        ' Finds the one top-level menu whose drop-down holds the key, then returns that item.
        Return Window.MainMenuStrip.Items.Cast(Of ToolStripMenuItem)().Single(Function(menu) menu.DropDownItems.ContainsKey(name)).DropDownItems(name)
    End Function

    ' Clicks a button of the main form; it is to open no dialog.
    Private Sub Press(button As String)
        ' No titles means no modal opened; one that did would be cancelled and listed.
        Assert.Empty(ClickAndAnswer(AddressOf Find(Of Button)(button).PerformClick))
    End Sub

    ' Writes the text on the picture with Apply Watermark; returns where it landed.
    Private Function Watermark(text As String) As Rectangle
        Find(Of TextBox)("WatermarkText").Text = text
        Press("Apply")
        ' The picture is white, so the only non-white pixels are those of the watermark.
        Return Ink(Find(Of PictureBox)("ImageBox").Image)
    End Function

    Private Function LoadImage(file As String) As String()
        ' The OK answer is there for an error box; if none opens, the spare answer goes unused.
        Return ClickAndAnswer(AddressOf MenuItem("LoadImageToolStripMenuItem").PerformClick, Answer("Open", file), Answer("OK"))
    End Function

    ' A white picture, saved as a PNG file in the test's folder.
    Private Function Picture(width As Integer, height As Integer) As String
        Dim file = Path.Combine(Folder, Path.GetRandomFileName() & ".png")
        Using bitmap As New Bitmap(width, height), canvas = Graphics.FromImage(bitmap)
            canvas.Clear(Color.White)
            bitmap.Save(file, Imaging.ImageFormat.Png)
        End Using
        Return file
    End Function

    ' The smallest rectangle that holds every pixel of the picture that is not white.
    Private Shared Function Ink(picture As Image) As Rectangle
        Dim bitmap = CType(picture, Bitmap)
        Dim found = Rectangle.Empty
        For y = 0 To bitmap.Height - 1
            For x = 0 To bitmap.Width - 1
                If bitmap.GetPixel(x, y).ToArgb() <> Color.White.ToArgb() Then
                    ' The IsEmpty check stops a union with Empty from taking in the origin. For
                    ' non-white pixels at (2,3) and (5,4), the result is (2,3) with a width of 4
                    ' and a height of 2.
                    found = If(found.IsEmpty, New Rectangle(x, y, 1, 1), Rectangle.Union(found, New Rectangle(x, y, 1, 1)))
                End If
            Next
        Next
        Return found
    End Function

    ' Clicks, and answers each modal dialog that the click opens in turn from a timer, as a user
    ' would; returns their titles. A dialog beyond the answers is cancelled at once, and one left
    ' open for ten seconds too, so that a test fails instead of hanging.
    Private Shared Function ClickAndAnswer(click As Action, ParamArray answers() As Action(Of Form)) As String()
        Dim answered As New List(Of Form), titles As New List(Of String), failure As Exception = Nothing, ticks = 0
        ' A Forms timer ticks on the UI thread, so it keeps running inside each dialog's modal
        ' loop while click is blocked there.
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick,
                Sub()
                    ticks += 1
                    ' The last modal form in OpenForms is taken as the newest dialog.
                    Dim dialog = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(open) open.Modal)
                    If dialog Is Nothing Then Return
                    If answered.Contains(dialog) Then
                        ' ticks counts from the start of the click, not from the moment this
                        ' dialog opened.
                        If ticks > 100 Then dialog.DialogResult = DialogResult.Cancel
                        Return
                    End If
                    answered.Add(dialog)
                    titles.Add(dialog.Text)
                    If answered.Count > answers.Length Then
                        dialog.DialogResult = DialogResult.Cancel
                        Return
                    End If
                    Try
                        answers(answered.Count - 1)(dialog)
                    Catch ex As Exception
                        ' The exception is kept instead of thrown, because it would otherwise
                        ' escape into the dialog's message loop; it is thrown again after click
                        ' returns.
                        failure = ex
                    End Try
                End Sub
            timer.Start()
            click()
        End Using
        If failure IsNot Nothing Then Throw failure
        Return titles.ToArray()
    End Function

    ' Types the file name where one is given, then presses the button.
    Private Shared Function Answer(button As String, Optional fileName As String = Nothing) As Action(Of Form)
        Return Sub(dialog)
                   If fileName IsNot Nothing Then
                       ' The exact-type check leaves out controls derived from ComboBox, so the
                       ' one plain editable combo box, the file-name box, gets the text.
                       dialog.Controls.OfType(Of ComboBox)().Single(Function(box) box.GetType() Is GetType(ComboBox) AndAlso box.DropDownStyle = ComboBoxStyle.DropDown).Text = fileName
                   End If
                   dialog.Controls.OfType(Of Button)().Single(Function(b) b.Text = button).PerformClick()
               End Sub
    End Function

End Class
