Public Class Form1
    Dim Randomshit As New Random()
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Each tick moves the form to a random point, with X from 1 to 999 and Y from 1 to 4999,
        ' since Next excludes its upper bound.
        If Me.DesktopLocation = New Point(Randomshit.Next(1, 1000), Randomshit.Next(1, 5000)) Then
            Me.DesktopLocation = New Point(Randomshit.Next(1, 1000), Randomshit.Next(1, 5000))
        Else
            Me.DesktopLocation = New Point(Randomshit.Next(1, 1000), Randomshit.Next(1, 5000))
        End If
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        ' The form only starts jumping once Timer2 first ticks.
        Timer1.Start()
    End Sub
End Class
