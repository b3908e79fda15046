''' <summary>
''' Lets the user pick a drive letter and volume label, then formats that drive once the second
''' window has been hidden. b1_Click shows the shared Form2 instance, disables the button and starts
''' kos; kos_Tick waits until that window's Visible flag is False, runs a quick NTFS FORMAT,
''' re-enables b1 and stops itself. The text boxes reset rejected input, and pol turns the picture
''' 90 degrees per tick.
''' </summary>
Public Class Form1
    Dim frm As Form = New Form2
    Dim sure As MsgBoxResult

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub b1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b1.Click
        frm.Show()
        ' b1 stays disabled while kos is polling, so a second click cannot start another wait;
        ' kos_Tick turns it back on.
        b1.Enabled = False
        kos.Start()
    End Sub
    Private Sub drv_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles drv.Click
        drv.SelectAll()
    End Sub

    Private Sub drv_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles drv.GotFocus
        drv.SelectAll()
    End Sub

    Private Sub drv_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drv.TextChanged
        ' Resetting to "D" and calling UCase both raise TextChanged again. For example, typing "e"
        ' sets the button to "Format Drive e:", then "E" re-enters and it reads "Format Drive E:".
        If IsNumeric(drv.Text) = True Or drv.Text = "" Then
            MsgBox("Type Drive Letter Only.", MsgBoxStyle.Critical, "TORVOTIA .NET Warnings")
            drv.Text = "D"
        Else
            b1.Text = "Format Drive " & drv.Text & ":"
            drv.Text = UCase(drv.Text)
        End If
    End Sub


    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' GetLogicalDrives returns one root name per drive, so three drives give "3 Logical Drives
        ' detected…".
        d.Text = Environment.GetLogicalDrives.Length & " Logical Drives detected on this Computer."
    End Sub

    Private Sub c1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c1.CheckedChanged
        If c1.Checked = False Then
            ' When unchecked, only red pixels are see-through; when checked, the whole background
            ' is.
            Me.TransparencyKey = Color.Red
        Else
            Me.TransparencyKey = Me.BackColor
        End If
    End Sub

    Private Sub vol_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles vol.GotFocus
        vol.SelectAll()
    End Sub

    Private Sub vol_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles vol.Click
        vol.SelectAll()
    End Sub

    Private Sub vol_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vol.TextChanged
        If IsNumeric(vol.Text) Then
            MsgBox("Don't type numeric values.", MsgBoxStyle.Critical, "TORVOTIA .NET Warnings")
            vol.Text = "Local Disk"
        End If
    End Sub


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Polls until the Sending window (Form2) is hidden, then runs the format once and re-arms
    ''' the button; the timer stops only after that.
    ''' </summary>
    Private Sub kos_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles kos.Tick
        If frm.Visible = False Then
            ' TextChanged accepts multi-character text, so this check limits the run to one
            ' letter. With "E" and the label My"Disk, the command is FORMAT E: /FS:NTFS
            ' /V:"MyDisk" /Q.
            If drv.Text.Length = 1 AndAlso Char.IsLetter(drv.Text(0)) Then
                Process.Start("FORMAT", drv.Text & ": /FS:NTFS /V:""" & vol.Text.Replace("""", "") & """ /Q")
            End If
            ' The button is re-armed even when the letter check fails.
            b1.Enabled = True
            kos.Stop()
        End If
    End Sub

    Private Sub pol_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pol.Tick
        ' The rotated copy is made before the old image is disposed, so po never shows a disposed
        ' bitmap.
        Dim rotated As Image = New Bitmap(po.Image)
        rotated.RotateFlip(RotateFlipType.Rotate90FlipNone)
        po.Image.Dispose()
        po.Image = rotated
    End Sub

    Private Sub Form1_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        MsgBox("Good bye....!", MsgBoxStyle.Information, "Bluepine Labs.")
    End Sub
End Class
