Public Class Form2

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If p.Value = 100 Then
            Me.Visible = False
        Else
            ' Steps of 20 land exactly on 100; other steps would overshoot the Maximum and throw.
            p.Value += 20
        End If
    End Sub

    ''' <summary>
    ''' Also runs each time the form is shown again, so a reused window fills again from 0.
    ''' </summary>
    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load, MyBase.VisibleChanged
        If Visible Then p.Value = 0
    End Sub
End Class
