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

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        p.Value = 0
    End Sub
End Class
