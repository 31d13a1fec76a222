Public Class StartTests

    <Fact>
    Public Sub ASecondStartOpensNothingMoreAndTheOverlayEndsByItselfWithZero()
        Dim exe = """" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "EaseDisabled.exe") & """"
        Dim first = Process.Start("mono", exe)
        Try
            Thread.Sleep(2000)
            Using second = Process.Start("mono", exe)
                ' An overlay of its own would still be showing after 5 s.
                Assert.True(second.WaitForExit(5000))
                Assert.Equal(0, second.ExitCode)
            End Using
            Assert.False(first.HasExited)
            Assert.True(first.WaitForExit(30000))
            Assert.Equal(0, first.ExitCode)
        Finally
            ' A first instance left running would take the other tests' starts for second ones.
            If Not first.HasExited Then first.Kill()
        End Try
    End Sub
End Class
