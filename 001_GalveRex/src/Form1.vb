Imports System.Runtime.InteropServices
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Drawing.Image
Imports System.Drawing.Drawing2D

Partial Public Class Form1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#Region "Declarations"
    Private Declare Function AnimateWindow Lib "user32" (ByVal hwnd As Integer, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean
    Const AW_HOR_POSITIVE As Integer = &H1
    Const AW_HOR_NEGATIVE As Integer = &H2
    Const AW_VER_POSITIVE As Integer = &H4
    Const AW_VER_NEGATIVE As Integer = &H8
    Const AW_CENTER As Integer = &H10
    Const AW_HIDE As Integer = &H10000
    Const AW_ACTIVATE As Integer = &H20000
    Const AW_SLIDE As Integer = &H40000
    Const AW_BLEND As Integer = &H80000
    Private ptfGradientStart As PointF
    Private ptfGradientEnd As PointF
    'Variables to keep track of the current
    'gradient shift currently being used
    Protected intCurrentGradientShift As Integer
    Protected intGradiantStep As Integer = 5
    Dim grBrush As LinearGradientBrush
#End Region

#Region "File Information Manipulation- For Desktop background"
    '======================================================  
    Private Declare Function SystemParametersInfo Lib "user32" Alias "SystemParametersInfoA" (ByVal uAction As Integer, ByVal uParam As Integer, ByVal lpvParam As String, ByVal fuWinIni As Integer) As Integer
    Const SPI_SETDESKWALLPAPER As Integer = 20
    Const SPIF_UPDATEINIFILE As Integer = &H1
#End Region

    Dim winHide As Integer
    Dim winCenter As Integer
    Dim winActivate As Integer
    Dim winSlide As Integer
    Dim winBlend As Integer

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If op.ShowDialog() <> DialogResult.OK Then
            Exit Sub
        End If
        TextBox1.Text = op.FileName
        ' Read through memory, so the file is not held open and can be saved over.
        Dim picture As New Bitmap(New IO.MemoryStream(IO.File.ReadAllBytes(op.FileName)))
        pic.Image?.Dispose()
        pic.Image = picture
        ' The save button is enabled only after a picture is loaded, so Button2_Click always finds
        ' pic.Image set.
        Button2.Enabled = True
    End Sub

    Private Sub HScrollBar1_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs)

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If TextBox1.Text = "No Path Specified." And op.FileName = "" Then
            MsgBox("Browse a Path FIRST!", MsgBoxStyle.Critical, "TORVOTIA ERROR HANDLER")
            Exit Sub
        End If
        Dim encoders As ImageCodecInfo()
        encoders = ImageCodecInfo.GetImageEncoders()
        Dim jpegEncoder As ImageCodecInfo
        jpegEncoder = Nothing
        Dim img As Bitmap
        img = New Bitmap(pic.Image)
        Dim sv As New SaveFileDialog
        ' The last encoder whose MIME type is image/jpeg wins. If none matches, jpegEncoder stays
        ' Nothing.
        For Each x As ImageCodecInfo In encoders
            If x.MimeType = "image/jpeg" Then
                jpegEncoder = x
            End If
        Next
        sv.Title = op.Title
        sv.Filter = "JPEG Files(*.jpg)|*.jpg"
        If sv.ShowDialog() <> DialogResult.OK Then
            img.Dispose()
            Exit Sub
        End If
        ' The parameterless EncoderParameters holds one slot, so Param(0) is the only entry.
        Dim qualityParameters As New Imaging.EncoderParameters
        ' The Integer value takes the EncoderParameter overload for a Long. A slider value of 80
        ' asks the JPEG encoder for quality 80.
        qualityParameters.Param(0) = New Imaging.EncoderParameter(Encoder.Quality, HScrollBar1.Value)
        img.Save(sv.FileName, jpegEncoder, qualityParameters)
        img.Dispose()
        MsgBox("Operation Completed!", vbInformation, "TORVOTIA CREATIONS with .NET")
    End Sub

    Private Sub t_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t.CheckedChanged
        If t.Checked Then
            ' Every pixel painted in the form's back colour becomes see-through, including the
            ' black labels.
            Me.TransparencyKey = Me.BackColor
        Else
            ' Nothing for a Color is Color.Empty, which turns colour keying off.
            Me.TransparencyKey = Nothing
        End If
    End Sub

    Private Sub Form1_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        winBlend = AW_BLEND
        ' AnimateWindow fails on a visible window unless AW_HIDE is set.
        winHide = AW_HIDE
        ' winCenter, winActivate and winSlide are never assigned here, so they add 0 to the flags.
        AnimateWindow(Me.Handle.ToInt32(), 500, AW_HOR_NEGATIVE Or winHide Or winCenter Or winActivate Or winSlide Or winBlend)
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' VB's And binds tighter than Or, so this reads (a And b) Or (c And d). While op.FileName
        ' is empty the placeholder is always shown; once a file is chosen the box always mirrors
        ' op.FileName.
        If TextBox1.Text <> op.FileName And op.FileName = "" Or TextBox1.Text = "" And op.FileName = "" Then
            TextBox1.Text = "No path Specified."
            Exit Sub
        End If
        TextBox1.Text = op.FileName
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' LargeChange is 1 in the designer, so the highest value reachable by scrolling is Maximum
        ' − LargeChange + 1 = 100.
        HScrollBar1.Maximum = 100
    End Sub

    Private Sub HScrollBar1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HScrollBar1.ValueChanged
        v.Text = HScrollBar1.Value.ToString & "%"
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' This local shadows the field of the same name, so the field is never set here.
        Dim grBrush As LinearGradientBrush
        'Declare a Graphics object---------------------------------------------
        Dim grFlash As Graphics
        'Create graphic object for current operation
        grFlash = Me.CreateGraphics
        'Font object
        Dim fntNextFont As New Font("Tahoma", 16, FontStyle.Bold, GraphicsUnit.Point)

        'End Of Declarations ======================================================

        'Create Variables To hold start and
        'Stop points for the gradient
        Dim strGradientText As String
        Dim sizTextSize As SizeF
        Dim ptfTextStart As PointF
        Dim ptfStartingGradientPoint As PointF
        Dim ptfEndingGradientPoint As PointF

        'Define text to display
        strGradientText = "Jane Doe Creations"
        'get the width of the text
        sizTextSize = grFlash.MeasureString(strGradientText, fntNextFont)
        'Define starting point for the text
        ptfTextStart = New PointF(8, 540)
        'Define starting point for the gradient
        ptfStartingGradientPoint = New PointF(0, 0)
        'Define ending point for the gradient
        ptfEndingGradientPoint = New PointF(intCurrentGradientShift, 200)
        'Get a gradient for appropriate step
        'Note That this assumes that Black is the
        'background color of the area that is
        'being flashed
        grBrush = New LinearGradientBrush(ptfStartingGradientPoint, ptfEndingGradientPoint, Color.LightSkyBlue, BackColor)
        'Draw next gradient image
        grFlash.DrawString(strGradientText, fntNextFont, grBrush, ptfTextStart)
        'Cleanup
        grFlash.Dispose()
        fntNextFont.Dispose()
        grBrush.Dispose()

        'Increase counter to next value
        intCurrentGradientShift += intGradiantStep

        'Determine when to stop, and If Then
        'the direction of the gradient shift
        'should be reversed
        If intCurrentGradientShift = 500 Then
            ' The shift bounces between −50 and 500. The equality tests only fire if the step
            ' divides the distance exactly, as 5 does.
            intGradiantStep = -5
        ElseIf intCurrentGradientShift = -50 Then
            intGradiantStep = 5
        End If
    End Sub
End Class
