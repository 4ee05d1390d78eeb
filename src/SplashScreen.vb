Public Class SplashScreen


    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Initialize()
    End Sub

    Private Sub Initialize()
    End Sub
    Protected Overrides Sub OnPaintBackground(ByVal pevent As System.Windows.Forms.PaintEventArgs)
        ' Draw the background picture at 0, 0
        With pevent.Graphics
            .DrawImage(Me.BackgroundImage, New Rectangle(0, 0, 340, 265))
        End With

        ' Runs on every background repaint, not only the first.
        ShowMainForm()
    End Sub

    Private Function ShowMainForm()

        For I As Integer = 1 To 2000

            ' Without an initializer, x keeps its value between passes, so it reaches 2000
            ' only on the last pass.
            Dim x As Integer

            x = x + 1

            If x = 2000 Then
                MainForm.Show()
                Me.Hide()
            End If

        Next
    End Function

End Class
