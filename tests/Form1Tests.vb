''' <summary>
''' Drives Form1 through RunProgram and Raise, checking layout, the fade-in and fade-out timers, and
''' the OK button's hover colours. Each test's checks run inside the Shown handler; RunProgram then
''' clicks OK, so anything checked after it returns sees the program's end state.
''' </summary>
Public Class Form1Tests

    <Fact>
    Public Sub StartShowsABlackTopmostOverlayWithTheMessageAndARingedOkCentred()
        RunProgram(
            Sub(form)
                Assert.Equal(FormBorderStyle.None, form.FormBorderStyle)
                Assert.Equal(Color.Black, form.BackColor)
                Assert.True(form.TopMost)
                ' The window manager maximizes the form after Form1_Load has laid it out.
                form.Bounds = Screen.PrimaryScreen.Bounds
                Dim size = form.Size
                Dim ok = form.GlassButton1
                ' A centre within two pixels of the form's centre allows for the integer halving
                ' on both sides.
                Assert.InRange(form.Label1.Left + form.Label1.Width \ 2 - size.Width \ 2, -2, 2)
                Assert.InRange(form.Label1.Top + form.Label1.Height \ 2 - size.Height \ 2, -2, 2)
                Assert.InRange(ok.Left + ok.Width \ 2 - size.Width \ 2, -2, 2)
                ' OK's centre sits 28 to 32 pixels below the form's centre, so the button lies
                ' under the message.
                Assert.InRange(ok.Top + ok.Height \ 2 - size.Height \ 2, 28, 32)
                Using image As New Bitmap(size.Width, size.Height)
                    form.DrawToBitmap(image, New Rectangle(Point.Empty, size))
                    ' Six pixels left of OK at its vertical middle must be near white, the ring
                    ' drawn around the button.
                    Assert.InRange(image.GetPixel(ok.Left - 6, ok.Top + ok.Height \ 2).GetBrightness(), 0.9F, 1.0F)
                End Using
                Assert.True(form.Label2.Right < size.Width \ 2 AndAlso form.Label2.Bottom < size.Height \ 2)
                ' The control's name is the failure message, identifying which corner control is
                ' misplaced.
                For Each corner As Control In {form.Label3, form.PictureBox1}
                    Assert.True(corner.Left > size.Width \ 2 AndAlso corner.Top > size.Height \ 2, corner.Name)
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub FadeInRaisesOpacityByAHundredthATickAndStopsAtNineTenths()
        RunProgram(
            Sub(form)
                Assert.Equal(0.0, form.Opacity)
                Raise(form.Timer2, "OnTick", EventArgs.Empty)
                ' Compared to six decimals because opacity steps accumulate floating-point error.
                Assert.Equal(0.01, form.Opacity, 6)
                Dim ticks = 1
                ' The 200-tick cap stops a timer that never disables itself from hanging the test;
                ' 90 steps of 0.01 reach 0.9, with one extra tick allowed for rounding.
                While form.Timer2.Enabled AndAlso ticks < 200
                    Raise(form.Timer2, "OnTick", EventArgs.Empty)
                    ticks += 1
                End While
                Assert.InRange(ticks, 90, 91)
                Assert.InRange(form.Opacity, 0.9, 0.91)
            End Sub)
    End Sub

    <Fact>
    Public Sub OkStopsTheFadeInAndFadesOutFromWhereItStoodUntilTheProgramEnds()
        Dim from = 0.0
        Dim fadeOutTicks = 0
        Dim form = RunProgram(
            Sub(f)
                For i = 1 To 50
                    Raise(f.Timer2, "OnTick", EventArgs.Empty)
                Next
                from = f.Opacity
                ' Counts fade-out ticks after RunProgram clicks OK; from 0.5 the fade should take
                ' 50 or 51 ticks.
                AddHandler f.Timer3.Tick, Sub() fadeOutTicks += 1
            End Sub)
        Assert.Equal(0.0, form.Opacity)
        Assert.InRange(fadeOutTicks, CInt(from * 100), CInt(from * 100) + 1)
    End Sub

    <Fact>
    Public Sub OkTurnsRoyalBlueUnderThePointerAndPaleGreenWhenItLeaves()
        RunProgram(
            Sub(form)
                Raise(form.GlassButton1, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 5, 5, 0))
                Assert.Equal(Color.RoyalBlue, form.GlassButton1.ForeColor)
                Raise(form.GlassButton1, "OnMouseLeave", EventArgs.Empty)
                Assert.Equal(Color.PaleGreen, form.GlassButton1.ForeColor)
            End Sub)
    End Sub
End Class
