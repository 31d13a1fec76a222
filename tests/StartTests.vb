Public Class StartTests

    <Fact>
    Public Sub ASecondStartOpensNothingMoreAndExitsWithZero()
        Dim exe = """" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "EaseDisabled.exe") & """"
        Using first = Process.Start("mono", exe)
            Thread.Sleep(2000)
            Using second = Process.Start("mono", exe)
                ' An overlay of its own would still be showing after 5 s.
                Assert.True(second.WaitForExit(5000))
                Assert.Equal(0, second.ExitCode)
            End Using
            Assert.False(first.HasExited)
            first.Kill()
        End Using
    End Sub
End Class
