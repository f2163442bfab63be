''' <summary>
''' Each test clicks a menu item of a new Form1 on a small picture and reads the pixels back.
''' </summary>
Public Class Form1Tests
    ' Puts the pixels into PictureBox1 as one row, clicks the named item and returns the row.
    Private Shared Function Run(form As Form1, item As String, ParamArray pixels As Color()) As Integer()
        Dim bmp As New Bitmap(pixels.Length, 1)
        For x = 0 To pixels.Length - 1
            bmp.SetPixel(x, 0, pixels(x))
        Next
        form.PictureBox1.Image = bmp
        ' Finds the menu item by name as a non-public instance property, so an unknown name yields
        ' Nothing and the cast and click fail with a NullReferenceException; PerformClick raises
        ' the item's Click event before Run goes on to read the pixels.
        CType(GetType(Form1).GetProperty(item, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(form), ToolStripMenuItem).PerformClick()
        ' The row is read from bmp itself, not from PictureBox1.Image, so only changes made in
        ' place on this same Bitmap show up; if the click swapped in a new image, the original
        ' pixels would come back.
        Return Enumerable.Range(0, pixels.Length).Select(Function(x) bmp.GetPixel(x, 0).ToArgb()).ToArray()
    End Function

    ''' <summary>
    ''' Expected colours become ARGB integers because Color equality also compares names, so
    ''' Color.Red would not equal Color.FromArgb(255, 0, 0).
    ''' </summary>
    Private Shared Function Argb(ParamArray colors As Color()) As Integer()
        Return colors.Select(Function(c) c.ToArgb()).ToArray()
    End Function

    ' Presses the default or the cancel button of the file dialog that the next click opens.
    Private Shared Sub AnswerNextDialog(accept As Boolean)
        ' A Windows Forms timer ticks on the UI thread's message loop, and a modal dialog keeps
        ' that loop running while the click that opened it waits.
        Dim timer As New Timer With {.Interval = 300}
        AddHandler timer.Tick, Sub()
                                   For Each open As Form In Application.OpenForms
                                       ' The first open form with an AcceptButton counts as the
                                       ' dialog. The timer stops before the press so it answers
                                       ' only once.
                                       If open.AcceptButton IsNot Nothing Then
                                           timer.Stop()
                                           Call If(accept, open.AcceptButton, open.CancelButton).PerformClick()
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
    End Sub

    <Fact>
    Public Sub StartShowsThePlaceholderPicture()
        Using form As New Form1()
            Assert.Equal("Telretix Processing", form.Text)
            ' The placeholder picture's top-left pixel must be white.
            Assert.Equal(Color.White.ToArgb(), CType(form.PictureBox1.Image, Bitmap).GetPixel(0, 0).ToArgb())
        End Using
    End Sub

    <Fact>
    Public Sub AçLoadsTheChosenFile()
        ' A unique temp file name keeps test runs from sharing a file.
        Dim path = System.IO.Path.Combine(System.IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".png")
        Using bmp As New Bitmap(2, 1), form As New Form1()
            bmp.SetPixel(1, 0, Color.FromArgb(10, 20, 30))
            bmp.Save(path, Imaging.ImageFormat.Png)
            form.OpenFileDialog1.FileName = path
            ' This reference is kept so the test can check that cancelling leaves the same image
            ' object in place.
            Dim placeholder = form.PictureBox1.Image
            AnswerNextDialog(False)
            form.AçToolStripMenuItem.PerformClick()
            Assert.Null(form.PictureBox1.ImageLocation)
            Assert.Same(placeholder, form.PictureBox1.Image)
            AnswerNextDialog(True)
            form.AçToolStripMenuItem.PerformClick()
            ' Messages are pumped until the loaded two-pixel file replaces the placeholder or 10
            ' seconds pass; after a timeout the pixel check below fails.
            Dim waited = Stopwatch.StartNew()
            While form.PictureBox1.Image.Width <> 2 AndAlso waited.ElapsedMilliseconds < 10000
                Application.DoEvents()
            End While
            Assert.Equal(Color.FromArgb(10, 20, 30).ToArgb(), CType(form.PictureBox1.Image, Bitmap).GetPixel(1, 0).ToArgb())
        End Using
    End Sub

    <Fact>
    Public Sub KaydetWritesThePictureWithJpgAppended()
        ' The path has no extension, because the test expects ".jpg" to be added to it.
        Dim path = System.IO.Path.Combine(System.IO.Path.GetTempPath(), Guid.NewGuid().ToString())
        Using form As New Form1()
            form.SaveFileDialog1.FileName = path
            AnswerNextDialog(False)
            Run(form, "KaydetToolStripMenuItem", Color.FromArgb(10, 20, 30))
            ' Cancelling the dialog must not write a file.
            Assert.False(System.IO.File.Exists(path & ".jpg"))
            AnswerNextDialog(True)
            Run(form, "KaydetToolStripMenuItem", Color.FromArgb(10, 20, 30))
            Using saved As New Bitmap(path & ".jpg")
                Assert.Equal(Color.FromArgb(10, 20, 30).ToArgb(), saved.GetPixel(0, 0).ToArgb())
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ÇalıştırTurnsAStrictMaximumIntoItsPureColour()
        Using form As New Form1()
            ' (200, 50, 50) has red strictly largest and becomes pure red. Color.Green is (0, 128,
            ' 0), not full green.
            Assert.Equal(Argb(Color.Red, Color.Green, Color.Blue),
                         Run(form, "ÇalıştırToolStripMenuItem", Color.FromArgb(200, 50, 50), Color.FromArgb(50, 200, 50), Color.FromArgb(50, 50, 200)))
        End Using
    End Sub

    <Fact>
    Public Sub ÇalıştırTurnsTiesAboveTheThirdIntoCyanYellowMagentaAndKeepsBlackWhiteAndGrey()
        Using form As New Form1()
            ' A tie of the two largest channels gives their mix, so (50, 200, 200) gives cyan.
            ' Black, white and (100, 100, 100) have no single largest channel and stay unchanged.
            Assert.Equal(Argb(Color.Cyan, Color.Yellow, Color.Magenta, Color.Black, Color.White, Color.FromArgb(100, 100, 100)),
                         Run(form, "ÇalıştırToolStripMenuItem", Color.FromArgb(50, 200, 200), Color.FromArgb(200, 200, 50),
                             Color.FromArgb(200, 100, 200), Color.FromArgb(0, 0, 0), Color.FromArgb(255, 255, 255), Color.FromArgb(100, 100, 100)))
        End Using
    End Sub

    <Fact>
    Public Sub TemizleWhitensEveryPixel()
        Using form As New Form1()
            Assert.Equal(Argb(Color.White, Color.White), Run(form, "TemizleToolStripMenuItem", Color.Black, Color.FromArgb(10, 200, 30)))
        End Using
    End Sub

    <Theory>
    <InlineData("MaviToolStripMenuItem", 2, 0, 0, 255)>
    <InlineData("YeşilToolStripMenuItem", 1, 0, 128, 0)>
    <InlineData("KırmızıToolStripMenuItem", 0, 255, 0, 0)>
    Public Sub ColourFilterChangesOnlyAPixelWhoseOwnChannelIsStrictlyLargest(item As String, strict As Integer, r As Integer, g As Integer, b As Integer)
        ' A strict maximum in red, green and blue, then each two-way tie above the third channel.
        Dim row = {Color.FromArgb(200, 50, 50), Color.FromArgb(50, 200, 50), Color.FromArgb(50, 50, 200),
                   Color.FromArgb(50, 200, 200), Color.FromArgb(200, 200, 50), Color.FromArgb(200, 50, 200)}
        ' Every pixel starts as its input colour, and only the one at index strict is replaced.
        ' For example, the green item changes (50, 200, 50) to (0, 128, 0) and leaves the ties
        ' alone.
        Dim expected = Argb(row)
        expected(strict) = Color.FromArgb(r, g, b).ToArgb()
        Using form As New Form1()
            Assert.Equal(expected, Run(form, item, row))
        End Using
    End Sub

    <Fact>
    Public Sub BeşiktaşTurnsAMeanAbove127Point5WhiteAndAnyOtherBlack()
        Using form As New Form1()
            ' The mean of (128, 128, 127) is 127.67, which is above 127.5, so it gives white. The
            ' mean of (127, 127, 128) is 127.33, which gives black.
            Assert.Equal(Argb(Color.White, Color.Black),
                         Run(form, "BeşiktaşToolStripMenuItem", Color.FromArgb(128, 128, 127), Color.FromArgb(127, 127, 128)))
        End Using
    End Sub

    <Fact>
    Public Sub GriPutsTheRoundedMeanInAllChannels()
        Using form As New Form1()
            ' 10 + 20 + 31 = 61, and 61 / 3 = 20.33 rounds to 20. 10 + 20 + 32 = 62, and 62 / 3 =
            ' 20.67 rounds to 21.
            Assert.Equal(Argb(Color.FromArgb(20, 20, 20), Color.FromArgb(21, 21, 21)),
                         Run(form, "GriToolStripMenuItem", Color.FromArgb(10, 20, 31), Color.FromArgb(10, 20, 32)))
        End Using
    End Sub

    <Theory>
    <InlineData("ÇalıştırToolStripMenuItem", 3)>
    <InlineData("TemizleToolStripMenuItem", 3)>
    <InlineData("MaviToolStripMenuItem", 3)>
    <InlineData("YeşilToolStripMenuItem", 3)>
    <InlineData("KırmızıToolStripMenuItem", 0)>
    <InlineData("BeşiktaşToolStripMenuItem", 0)>
    <InlineData("GriToolStripMenuItem", 0)>
    Public Sub ProgressBarEndsAtTheWidthOrBackAtZero(item As String, value As Integer)
        Using form As New Form1()
            ' Three pixels make the picture 3 wide. Items listed with 3 leave the bar at that
            ' width, and the others leave it at 0.
            Run(form, item, Color.Red, Color.Green, Color.Blue)
            Assert.Equal(value, form.ProgressBar1.Value)
        End Using
    End Sub
End Class
