''' <summary>
''' Shows Form1 and checks its background image size and icon. It then runs the form's message loop
''' through Pump, which samples the form's desktop location about every 10 ms. The samples show
''' whether the form moves after being shown and whether each new position stays in range.
''' </summary>
Public Class Form1Tests
    ' Pumps the form's messages, as Application.Run would, for the given time.
    Private Shared Function Pump(form As Form, milliseconds As Integer) As List(Of Point)
        Dim places As New List(Of Point)
        Dim watch = Diagnostics.Stopwatch.StartNew()
        While watch.ElapsedMilliseconds < milliseconds
            Application.DoEvents()
            ' A location is sampled after each DoEvents pass, so a 1500 ms pump gives roughly 150
            ' points.
            places.Add(form.DesktopLocation)
            Threading.Thread.Sleep(10)
        End While
        Return places
    End Function

    <Fact>
    Public Sub OpensWithItsPictureAndIcon()
        Using form As New Form1()
            form.Show()
            Assert.Equal(New Size(1366, 768), form.BackgroundImage.Size)
            Assert.NotNull(form.Icon)
        End Using
    End Sub

    <Fact>
    Public Sub JumpsToRandomPlacesOnceShown()
        Using form As New Form1()
            form.Show()
            Dim start = form.DesktopLocation
            ' Samples equal to the starting location are dropped, so only moves are range-checked.
            Dim moved = Pump(form, 1500).Where(Function(p) p <> start).ToList()
            Assert.NotEmpty(moved)
            Assert.All(moved, Sub(p)
                                  Assert.InRange(p.X, 1, 999)
                                  Assert.InRange(p.Y, 1, 4999)
                              End Sub)
        End Using
    End Sub
End Class
