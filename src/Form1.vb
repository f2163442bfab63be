''' <summary>
''' Opens an image file into a picture box, rewrites its pixels in place with one of several colour
''' filters chosen from the menu, and saves the result as JPEG. Each filter handler takes the
''' picture box's current image as a bitmap and walks it column by column (x outer, y inner),
''' reading each pixel with GetPixel and writing with SetPixel. A progress bar counts finished
''' columns, and most filters redraw the picture after each column so the change appears in stages.
''' Because every filter changes the same bitmap, running filters one after another stacks their
''' effects, and saving writes whatever the filters left.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Holds the same bitmap object as the picture box's Image, so SetPixel through it changes the
    ''' displayed picture directly.
    ''' </summary>
    Dim haritam As Bitmap
    Private Sub ÇalıştırToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ÇalıştırToolStripMenuItem.Click
        haritam = PictureBox1.Image
        Dim x, y As Integer
        x = 0
        y = 0
        ProgressBar1.Value = 0
        ' One progress step per column, so the bar reaches Maximum exactly when the last column is
        ' done.
        ProgressBar1.Maximum = haritam.Width
        While x < haritam.Width
            While y < haritam.Height
                haritam.GetPixel(x, y)
                ' Branches are tried in order and the first match wins, using strict comparisons.
                ' For example, (200,100,50) becomes Red; (100,200,200) fails the three
                ' single-channel tests and becomes Cyan; (200,50,200) becomes Magenta; (0,0,0)
                ' becomes Black. A pixel matching no branch, such as grey (128,128,128), keeps its
                ' colour.
                If haritam.GetPixel(x, y).R > haritam.GetPixel(x, y).G And haritam.GetPixel(x, y).R > haritam.GetPixel(x, y).B Then
                    haritam.SetPixel(x, y, Color.Red)
                ElseIf haritam.GetPixel(x, y).G > haritam.GetPixel(x, y).R And haritam.GetPixel(x, y).G > haritam.GetPixel(x, y).B Then
                    haritam.SetPixel(x, y, Color.Green)
                ElseIf haritam.GetPixel(x, y).B > haritam.GetPixel(x, y).G And haritam.GetPixel(x, y).B > haritam.GetPixel(x, y).R Then
                    haritam.SetPixel(x, y, Color.Blue)
                ElseIf haritam.GetPixel(x, y).B = haritam.GetPixel(x, y).G And haritam.GetPixel(x, y).B > haritam.GetPixel(x, y).R Then
                    haritam.SetPixel(x, y, Color.Cyan)
                ElseIf haritam.GetPixel(x, y).R = haritam.GetPixel(x, y).G And haritam.GetPixel(x, y).R > haritam.GetPixel(x, y).B Then
                    haritam.SetPixel(x, y, Color.Yellow)
                ElseIf haritam.GetPixel(x, y).R > haritam.GetPixel(x, y).G And haritam.GetPixel(x, y).R = haritam.GetPixel(x, y).B Then
                    haritam.SetPixel(x, y, Color.Magenta)
                ElseIf haritam.GetPixel(x, y).R = 0 And haritam.GetPixel(x, y).B = 0 And haritam.GetPixel(x, y).G = 0 Then
                    haritam.SetPixel(x, y, Color.Black)
                ElseIf haritam.GetPixel(x, y).R = 255 And haritam.GetPixel(x, y).B = 255 And haritam.GetPixel(x, y).G = 255 Then
                    haritam.SetPixel(x, y, Color.White)
                End If
                y = y + 1
            End While
            x = x + 1
            ProgressBar1.Value = ProgressBar1.Value + 1
            ' y is reset here because the inner loop leaves it at Height; without the reset, every
            ' column after the first would be skipped.
            y = 0
            ' Redrawing after each column shows the partly filtered picture while the loop runs.
            PictureBox1.Refresh()

        End While

    End Sub

    Private Sub AçToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AçToolStripMenuItem.Click
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            ' Setting ImageLocation makes the picture box load the file; the filter handlers then
            ' read that image through PictureBox1.Image.
            PictureBox1.ImageLocation = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub TemizleToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TemizleToolStripMenuItem.Click
        Dim bmp As Bitmap = PictureBox1.Image
        Dim x, y As Integer
        x = 0
        y = 0
        ProgressBar1.Value = 0
        ProgressBar1.Maximum = bmp.Width
        While x < bmp.Width
            While y < bmp.Height
                ' Every pixel is overwritten with white, and the picture is redrawn only once,
                ' after the loops finish.
                bmp.SetPixel(x, y, Color.White)
                y = y + 1
            End While
            x = x + 1
            ProgressBar1.Value = ProgressBar1.Value + 1
            y = 0
        End While
        PictureBox1.Refresh()
    End Sub

    Private Sub MaviToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MaviToolStripMenuItem.Click
        Dim x, y As Integer
        x = 0
        y = 0
        haritam = PictureBox1.Image
        ProgressBar1.Value = 0
        While x < haritam.Width
            While y < haritam.Height
                haritam.GetPixel(x, y)
                ' Only pixels whose blue is strictly larger than both other channels change; ties
                ' and all other pixels keep their colour.
                If haritam.GetPixel(x, y).B > haritam.GetPixel(x, y).G And haritam.GetPixel(x, y).B > haritam.GetPixel(x, y).R Then
                    haritam.SetPixel(x, y, Color.Blue)
                End If
                y = y + 1
            End While
            x = x + 1
            y = 0
            ' Maximum is assigned before each increment, so Value never goes past it.
            ProgressBar1.Maximum = haritam.Width
            ProgressBar1.Value = ProgressBar1.Value + 1
            PictureBox1.Refresh()

        End While
    End Sub

    Private Sub YeşilToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles YeşilToolStripMenuItem.Click
        Dim x, y As Integer
        x = 0
        y = 0
        haritam = PictureBox1.Image
        ProgressBar1.Value = 0
        While x < haritam.Width
            While y < haritam.Height
                haritam.GetPixel(x, y)
                ' Same rule as the blue filter, applied to the green channel, with ties left
                ' unchanged.
                If haritam.GetPixel(x, y).G > haritam.GetPixel(x, y).B And haritam.GetPixel(x, y).G > haritam.GetPixel(x, y).R Then
                    haritam.SetPixel(x, y, Color.Green)
                End If
                y = y + 1
            End While
            x = x + 1
            y = 0
            ProgressBar1.Maximum = haritam.Width
            ProgressBar1.Value = ProgressBar1.Value + 1
            PictureBox1.Refresh()

        End While
    End Sub

    Private Sub KırmızıToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KırmızıToolStripMenuItem.Click
        haritam = PictureBox1.Image
        Dim x, y As Integer
        x = 0
        y = 0
        ProgressBar1.Value = 0
        ProgressBar1.Maximum = haritam.Width
        While x < haritam.Width
            While y < haritam.Height
                haritam.GetPixel(x, y)
                ' Pixels where red is strictly the largest channel turn pure red, and the bar is
                ' reset to 0 once the loop ends.
                If haritam.GetPixel(x, y).R > haritam.GetPixel(x, y).G And haritam.GetPixel(x, y).R > haritam.GetPixel(x, y).B Then
                    haritam.SetPixel(x, y, Color.Red)
                End If
                y = y + 1
            End While
            x = x + 1
            y = 0
            ProgressBar1.Value = ProgressBar1.Value + 1
            PictureBox1.Refresh()

        End While
        ProgressBar1.Value = 0
    End Sub

    Private Sub BeşiktaşToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BeşiktaşToolStripMenuItem.Click
        haritam = PictureBox1.Image
        Dim x, y As Integer
        Dim average As Double
        x = 0
        y = 0
        average = 0
        ProgressBar1.Value = 0
        ProgressBar1.Maximum = haritam.Width
        While x < haritam.Width
            While y < haritam.Height
                haritam.GetPixel(x, y)
                ' The mean of the three channels is compared with 127.5, the midpoint of 0–255.
                ' For example, (130,120,140) averages 130 and becomes White, while (100,120,140)
                ' averages 120 and becomes Black, so the picture ends up with only two colours.
                average = (Convert.ToDouble(haritam.GetPixel(x, y).R) + Convert.ToDouble(haritam.GetPixel(x, y).G) + Convert.ToDouble(haritam.GetPixel(x, y).B)) / 3
                If average > 127.5 Then
                    haritam.SetPixel(x, y, Color.White)
                Else
                    haritam.SetPixel(x, y, Color.Black)
                End If
                y = y + 1
            End While
            x = x + 1
            y = 0
            ProgressBar1.Value = ProgressBar1.Value + 1
            PictureBox1.Refresh()

        End While
        ProgressBar1.Value = 0
    End Sub

    Private Sub KaydetToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KaydetToolStripMenuItem.Click
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            ' ".jpg" is always added to the chosen name: choosing "foto" writes "foto.jpg".
            PictureBox1.Image.Save(SaveFileDialog1.FileName & ".jpg", Imaging.ImageFormat.Jpeg)
        End If

    End Sub

    Private Sub GriToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GriToolStripMenuItem.Click
        haritam = PictureBox1.Image
        Dim x, y As Integer
        Dim average As Double
        x = 0
        y = 0
        average = 0
        ProgressBar1.Value = 0
        ProgressBar1.Maximum = haritam.Width
        While x < haritam.Width
            While y < haritam.Height
                haritam.GetPixel(x, y)
                average = (Convert.ToDouble(haritam.GetPixel(x, y).R) + Convert.ToDouble(haritam.GetPixel(x, y).G) + Convert.ToDouble(haritam.GetPixel(x, y).B)) / 3
                ' Convert.ToInt32 rounds to the nearest whole number, with ties going to the even
                ' value. For example, (10,11,11) averages 10.667 and gives grey level 11, which is
                ' then written to all three channels.
                average = Convert.ToInt32(average)
                haritam.SetPixel(x, y, Color.FromArgb(average, average, average))
                y = y + 1
            End While
            x = x + 1
            y = 0
            ProgressBar1.Value = ProgressBar1.Value + 1
            PictureBox1.Refresh()
        End While
        ProgressBar1.Value = 0
    End Sub
End Class
