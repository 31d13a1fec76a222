''' <summary>
''' Fades this window in and out and covers each non-primary screen with a black window. Load makes
''' the window transparent and shows the blockers. Timer2 raises opacity to 0.9, then hands off to
''' Timer1. Timer1 waits one interval and starts Timer3. Timer3 fades out to zero and ends the
''' message loop. Clicking the button jumps straight to the fade-out.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Current opacity, shared by both fades so that fade-out starts from wherever fade-in stopped.
    ''' </summary>
    Dim up As Double = 0.0
    Dim down As Double = 0.5

    Private Sub Form1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Public Sub PlaceBlockersOnSecondaryScreens()
        If Screen.AllScreens.Length < 2 Then
            Exit Sub
        End If
        For Each s As Screen In Screen.AllScreens
            If s.Primary = False Then
                Dim nf As New BlockerForm
                nf.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                nf.BackColor = Color.Black
                nf.WindowState = FormWindowState.Maximized
                nf.StartPosition = FormStartPosition.Manual
                ' With a manual start position, the window maximizes on the screen that contains
                ' its location, so an offset inside the bounds picks that screen.
                nf.Location = s.Bounds.Location + New Point(100, 100)
                ' Making this form the owner closes the blockers with it; BlockerForm lets that
                ' close go through.
                nf.Show(Me)
            End If
        Next
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Left = (Me.Width / 2) - (Label1.Width / 2)
        Label1.Top = (Me.Height / 2) - (Label1.Height / 2)
        GlassButton1.Top = (Me.Height / 2) - (GlassButton1.Height / 2)
        ' Puts the button 30 pixels below the centre, under the label.
        GlassButton1.Top += 30
        GlassButton1.Left = (Me.Width / 2) - (GlassButton1.Width / 2)
        ' Starts fully transparent so Timer2 can fade it in.
        Me.Opacity = 0.0
        Me.Refresh()
        Me.PlaceBlockersOnSecondaryScreens()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer3.Enabled = True
        Timer1.Enabled = False

    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        up += 0.01
        Me.Opacity = up
        ' Uses >= because repeated 0.01 steps seldom land exactly on 0.9.
        If Me.Opacity >= 0.9 Then
            Timer2.Enabled = False
            Timer1.Enabled = True
        End If
    End Sub

    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        up -= 0.01
        Me.Opacity = up

        If Me.Opacity <= 0.0 Then
            Timer3.Enabled = False
            System.Windows.Forms.Application.ExitThread()
        End If
    End Sub

    Private Sub GlassButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GlassButton1.Click
        ' Stops the fade-in so the two timers don't both change up.
        Timer2.Enabled = False
        Timer3.Enabled = True
    End Sub

    Private Sub GlassButton1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GlassButton1.MouseLeave
        GlassButton1.ForeColor = Color.PaleGreen
    End Sub

    Private Sub GlassButton1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GlassButton1.MouseMove
        GlassButton1.ForeColor = Color.RoyalBlue
    End Sub

    Private Sub Form1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Dim r As Rectangle
        r = New Rectangle
        ' Ring sits 6 pixels outside the button on each side; a button at (100,50) sized 80x30
        ' gives (94,44,92,42).
        r.X = GlassButton1.Left - 6
        r.Y = GlassButton1.Top - 6
        r.Width = GlassButton1.Width + 12
        r.Height = GlassButton1.Height + 12
        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        e.Graphics.DrawEllipse(Pens.White, r)
    End Sub
End Class
