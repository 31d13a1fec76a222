''' <summary>
''' Checks through RunProgram that Form1 owns one BlockerForm per non-primary screen, placed 100
''' pixels in, and that a blocker survives Close while the program runs but is disposed when it
''' ends.
''' </summary>
Public Class BlockerFormTests

    <Fact>
    Public Sub EachSecondaryScreenGetsABlockerOwnedByForm1AHundredPixelsIn()
        RunProgram(
            Sub(form)
                Dim secondary = Screen.AllScreens.Where(Function(s) Not s.Primary).ToList()
                Assert.NotEmpty(secondary)
                Assert.Equal(secondary.Count, form.OwnedForms.Length)
                For i = 0 To secondary.Count - 1
                    Assert.IsType(Of BlockerForm)(form.OwnedForms(i))
                    ' A secondary screen at (1920, 0) must have its blocker at (2020, 100).
                    Assert.Equal(secondary(i).Bounds.Location + New Size(100, 100), form.OwnedForms(i).Location)
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub ABlockerRefusesAUsersCloseAndGoesWhenTheProgramEnds()
        ' Kept outside the lambda so that disposal can be checked after RunProgram has returned.
        Dim blocker As Form = Nothing
        RunProgram(
            Sub(form)
                blocker = form.OwnedForms(0)
                blocker.Close()
                Assert.True(blocker.Visible AndAlso Not blocker.IsDisposed)
            End Sub)
        Assert.True(blocker.IsDisposed)
    End Sub
End Class
