Public Class Form1Tests

    ' Runs the program's own start, Form1.Main, on a thread of its own and waits for its window.
    Private Shared Function StartProgram(ByRef program As Thread) As Form1
        program = New Thread(AddressOf Form1.Main)
        program.SetApartmentState(ApartmentState.STA)
        program.IsBackground = True
        Dim formsBefore As Integer = Application.OpenForms.Count
        program.Start()
        Dim stopAt As Date = Now.AddSeconds(30)
        While Application.OpenForms.Count = formsBefore AndAlso Now < stopAt
            Thread.Sleep(100)
        End While
        Return CType(Application.OpenForms(formsBefore), Form1)
    End Function

    <Fact>
    Public Sub StopButtonEndsTheProgram()
        Dim program As Thread = Nothing
        Dim form As Form1 = StartProgram(program)
        form.Invoke(New MethodInvoker(Sub() CType(form.Controls("StopButton"), Button).PerformClick()))
        Assert.True(program.Join(10000))
    End Sub

    <Fact>
    Public Sub StartButtonDrawsTheStandingWaveForN()
        Dim program As Thread = Nothing
        Dim form As Form1 = StartProgram(program)
        Dim screen As New Bitmap(form.ClientSize.Width, form.ClientSize.Height)
        form.Invoke(New MethodInvoker(
            Sub()
                CType(form.Controls("NumericValueBox"), NumericUpDown).Value = 2
                CType(form.Controls("StartButton"), Button).PerformClick()
                Graphics.FromImage(screen).CopyFromScreen(form.PointToScreen(Point.Empty), Point.Empty, screen.Size)
                form.Close()
            End Sub))
        program.Join()
        ' With n = 2 the middle of the string is a node, and x = 200 an antinode at its lowest in the last frame.
        Assert.Equal(Color.Black.ToArgb(), screen.GetPixel(350, 150).ToArgb())
        Assert.Equal(Color.Black.ToArgb(), screen.GetPixel(200, 230).ToArgb())
    End Sub
End Class
