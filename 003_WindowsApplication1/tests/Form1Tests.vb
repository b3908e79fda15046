Imports System.IO
Imports WindowsApplication1

Public Class Form1Tests
    Implements IDisposable

    ' A FORMAT first on PATH that writes down the arguments it is given, one [argument] each.
    Private Shared ReadOnly formatDir As String = Directory.CreateDirectory(TempPath("")).FullName
    Private ReadOnly form As Form1

    Shared Sub New()
        ' Each call appends one line to FORMAT.args beside the script, with every argument in
        ' brackets, so the number of lines equals the number of runs.
        File.WriteAllText(Path.Combine(formatDir, "FORMAT"), "#!/bin/sh" & vbLf & "printf '[%s]' ""$@"" >> ""$0.args""; echo >> ""$0.args""" & vbLf)
        ' Waiting for chmod makes the script executable before any test can start it.
        Process.Start("chmod", "+x " & Path.Combine(formatDir, "FORMAT")).WaitForExit()
        ' Putting the folder at the front of PATH, with the Unix colon separator, means this
        ' FORMAT is found before any other.
        Environment.SetEnvironmentVariable("PATH", formatDir & ":" & Environment.GetEnvironmentVariable("PATH"))
    End Sub

    Public Sub New()
        form = New Form1()
        form.Show()
        Wait(100)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    <Fact>
    Sub Start_ShowsHowManyLogicalDrivesThereAre()
        ' The expected count comes from the same Environment call, so the text matches on any
        ' machine.
        Assert.Equal(Environment.GetLogicalDrives().Length & " Logical Drives detected on this Computer.", form.d.Text)
    End Sub

    <Fact>
    Sub DriveLetter_RefusesDigitsAndEmpty_AndUpperCasesALetter()
        ' A refused entry leaves D, the value the box started with.
        Assert.Equal({"Type Drive Letter Only."}, Answer(Sub() form.drv.Text = "5"))
        Assert.Equal("D", form.drv.Text)
        Assert.Equal({"Type Drive Letter Only."}, Answer(Sub() form.drv.Text = ""))
        Assert.Equal("D", form.drv.Text)
        ' A lower-case letter is taken silently and shown upper-cased, and b1's caption follows
        ' it.
        Assert.Empty(Answer(Sub() form.drv.Text = "e"))
        Assert.Equal("E", form.drv.Text)
        Assert.Equal("Format Drive E:", form.b1.Text)
    End Sub

    <Fact>
    Sub VolumeName_RefusesANumber()
        Assert.Equal({"Don't type numeric values."}, Answer(Sub() form.vol.Text = "42"))
        Assert.Equal("Local Disk", form.vol.Text)
        Assert.Empty(Answer(Sub() form.vol.Text = "Data"))
        Assert.Equal("Data", form.vol.Text)
    End Sub

    <Fact>
    Sub Format_ShowsTheSendingWindow_ThenRunsFormatOnce_WithQuotesStrippedFromTheLabel()
        form.drv.Text = "e"
        ' The leading quote must not reach the command: the expected argument is /V:My Data with
        ' no quote.
        form.vol.Text = """My Data"
        form.b1.PerformClick()
        ' Single both finds the progress window and fails if more than one Form2 is open.
        Dim sending = Application.OpenForms.OfType(Of Form2)().Single()
        Assert.True(sending.Visible)
        Assert.Equal("Sending...", sending.Label1.Text)
        Assert.False(form.b1.Enabled)
        ' The loop polls 50 times at 100 ms, so it waits at most five seconds for b1 to be enabled
        ' again.
        For i = 1 To 50
            If form.b1.Enabled Then Exit For
            Wait(100)
        Next
        Assert.Equal(100, sending.p.Value)
        Assert.False(sending.Visible)
        Assert.True(form.b1.Enabled)
        ' The extra second lets the started process append its line before the file is read.
        Wait(1000)
        ' A single line proves FORMAT ran exactly once.
        Assert.Equal({"[E:][/FS:NTFS][/V:My Data][/Q]"}, File.ReadAllLines(Path.Combine(formatDir, "FORMAT.args")))
    End Sub

    <Fact>
    Sub Picture_TurnsAQuarterTurnEverySecond()
        Dim before = form.po.Image
        Dim size = before.Size
        ' Just over a second allows one turn. A quarter turn swaps the sides, so a 40×30 picture
        ' becomes 30×40.
        Wait(1100)
        Assert.NotSame(before, form.po.Image)
        Assert.Equal(New Size(size.Height, size.Width), form.po.Image.Size)
    End Sub

    <Fact>
    Sub Tranceparency_SwitchesTheTransparencyKey_AndClosingSaysGoodBye()
        form.c1.Checked = False
        ' The test expects Red as the key while c1 is unchecked, and BackColor once it is checked.
        Assert.Equal(Color.Red, form.TransparencyKey)
        form.c1.Checked = True
        Assert.Equal(form.BackColor, form.TransparencyKey)
        ' Closing must show exactly one farewell box, which Answer reads and closes.
        Assert.Equal({"Good bye....!"}, Answer(Sub() form.Close()))
    End Sub
End Class
