Imports System.IO
Imports GalveRex

Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' A new form for every test instance; Dispose releases it after the test.
    ''' </summary>
    Private ReadOnly form As New Form1()
    Private ReadOnly jpg As String = TempPath(".jpg")

    Public Sub New()
        Using b As New Bitmap(160, 120)
            ' A fixed seed makes the same random colors on every run, and noisy pixels make the
            ' saved size depend on the JPEG quality, which the save test checks.
            Dim r As New Random(1)
            For x = 0 To 159
                For y = 0 To 119
                    b.SetPixel(x, y, Color.FromArgb(r.Next(256), r.Next(256), r.Next(256)))
                Next
            Next
            b.Save(jpg, Imaging.ImageFormat.Jpeg)
        End Using
        ' Showing the form and pumping messages for 100 ms lets its load code and first timer
        ' ticks run before a test touches it.
        form.Show()
        Wait(100)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    Private Sub Browse()
        ' The click opens a file dialog, and Answer types jpg into it and accepts it.
        Answer(Sub() form.Button1.PerformClick(), jpg)
    End Sub

    <Fact>
    Sub Browse_ShowsThePictureAndItsPath_AndEnablesSave()
        Browse()
        Assert.Equal(New Size(160, 120), form.pic.Image.Size)
        Assert.Equal(jpg, form.TextBox1.Text)
        Assert.True(form.Button2.Enabled)
        ' Browsing again lets go of the picture shown before.
        Dim first = form.pic.Image
        Browse()
        ' A disposed Image throws ArgumentException when a property is read, so this shows the
        ' first picture was disposed and not just replaced.
        Assert.Throws(Of ArgumentException)(Function() first.Width)
    End Sub

    <Fact>
    Sub SaveChanges_WritesAJpegAtTheScrollBarsQuality_SmallerWhenLower()
        Browse()
        Dim low = TempPath(".jpg"), high = TempPath(".jpg")
        form.HScrollBar1.Value = 10
        Assert.Equal("10%", form.v.Text)
        ' The save dialog receives the path in low, and the only message box expected is the
        ' completion notice.
        Assert.Equal({"Operation Completed!"}, Answer(Sub() form.Button2.PerformClick(), low))
        form.HScrollBar1.Value = 95
        Answer(Sub() form.Button2.PerformClick(), high)
        ' RawFormat shows that the file holds JPEG data, which the .jpg name alone does not prove.
        ' Using releases the file before its length is read.
        Using img = Image.FromFile(low)
            Assert.Equal(Imaging.ImageFormat.Jpeg, img.RawFormat)
        End Using
        ' The picture is saved once at 10 and once at 95, so the file saved at 10 must be the
        ' smaller one.
        Assert.True(New FileInfo(low).Length < New FileInfo(high).Length)
    End Sub

    <Fact>
    Sub PathBox_SaysNoPathUntilAFileIsChosen_ThenMirrorsIt()
        form.TextBox1.Text = ""
        Assert.Equal("No path Specified.", form.TextBox1.Text)
        form.TextBox1.Text = "edited"
        Assert.Equal("No path Specified.", form.TextBox1.Text)
        Browse()
        ' Once a file has been browsed, the box goes back to the chosen path whatever text is
        ' assigned.
        form.TextBox1.Text = "edited"
        Assert.Equal(jpg, form.TextBox1.Text)
    End Sub

    <Fact>
    Sub Tranceparency_SetsAndClearsTheTransparencyKey()
        form.t.Checked = True
        Assert.Equal(form.BackColor, form.TransparencyKey)
        form.t.Checked = False
        Assert.Equal(Color.Empty, form.TransparencyKey)
    End Sub

    <Fact>
    Sub Signature_IsDrawnWithAMovingGradient()
        Dim before = Field(form, "intCurrentGradientShift")
        ' Half a second of message pumping lets the form's timers tick, so the private counter
        ' should have moved.
        Wait(500)
        Assert.NotEqual(before, Field(form, "intCurrentGradientShift"))
    End Sub

    <Fact>
    Sub Closing_RunsTheClosingAnimation()
        ' A form opened with Show is disposed by Close once its closing handlers have run.
        form.Close()
        Assert.True(form.IsDisposed)
        Assert.Equal(&H80000, Field(form, "winBlend"))
    End Sub
End Class
