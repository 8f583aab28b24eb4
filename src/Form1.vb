' Runs a simulated two-outcome toss when Button1 is clicked, animating PictureBox1 through a fixed
' cycle of image resources and stopping on one of two final frames. Control stays inside a single
' click handler for the whole run, which pumps the message queue after each frame so the picture
' repaints. Because that pumping can dispatch another click into the same handler, a persistent
' flag guards against a nested run. The random draw is made once at the start and only picks which
' frame sequence plays; nothing else reads it afterwards.
Imports System.Drawing
Imports System.Threading
Imports System

Public Class Form1
    ''' <summary>
    ''' Plays the whole animation on the UI thread, so the form stays busy for the full run. It only
    ''' pauses between frames to let queued messages through. A click that arrives during a run
    ''' is ignored, so the current toss ends on its own result.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Static keeps this flag's value between calls for this form instance, so a nested call
        ' started by Application.DoEvents sees True and returns at once instead of starting a
        ' second animation over the first.
        Static tossing As Boolean
        If tossing Then Exit Sub
        ' Set before the first DoEvents so any click pumped during the animation is already
        ' blocked.
        tossing = True
        Dim rando As Integer
        ' Reseeds Rnd from the system timer on every click.
        Randomize()
        ' Rnd returns a value in [0, 1), so 2 * Rnd() + 1 lies in [1, 3) and Int truncates it to
        ' exactly 1 or 2. For example, Rnd() = 0.73 gives 2.46, which becomes 2.
        rando = Int(2 * Rnd() + 1)
        ' Exactly one of the two If blocks runs, because rando can only be 1 or 2. Each animation
        ' cycle is eight frames, _1, _28, _37, _46, _5, _46, _37, _28, and then it returns to _1.
        If rando = 1 Then
            ' Each frame sets the image, then calls DoEvents so the PictureBox repaints before
            ' Sleep blocks the UI thread for 100 ms. Without DoEvents, only the last image would
            ' be seen.
            PictureBox1.Image = My.Resources._1 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._28 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._37 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._46 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._5 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._46 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._37 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._28 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._1 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._28 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._37 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._46 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._5 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._46 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._37 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._28 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._1 : Application.DoEvents() : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._28 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._37 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._46 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._5 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._46 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._37 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._28 : Application.DoEvents() : Threading.Thread.Sleep(100)
            ' The fourth and last full cycle of this branch starts here.
            PictureBox1.Image = My.Resources._1 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._28 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._37 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._46 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._5 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._46 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._37 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._28 : Application.DoEvents() : Threading.Thread.Sleep(100)
            ' The branch ends on _1 with no pause after it. That gives four full cycles plus this
            ' final frame, 33 images and 32 sleeps, so the run takes about 3.2 s.
            PictureBox1.Image = My.Resources._1
        End If
        ' This branch plays the same four cycles and then goes on through half of a fifth one, so
        ' it stops on the other end frame.
        If rando = 2 Then
            PictureBox1.Image = My.Resources._1 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._28 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._37 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._46 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._5 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._46 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._37 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._28 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._1 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._28 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._37 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._46 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._5 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._46 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._37 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._28 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._1 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._28 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._37 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._46 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._5 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._46 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._37 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._28 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._1 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._28 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._37 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._46 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._5 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._46 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._37 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._28 : Application.DoEvents() : Threading.Thread.Sleep(100)
            ' This is the extra half-cycle that only this branch plays. It runs from _1 forward to
            ' _5.
            PictureBox1.Image = My.Resources._1 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._28 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._37 : Application.DoEvents() : Threading.Thread.Sleep(100)
            PictureBox1.Image = My.Resources._46 : Application.DoEvents() : Threading.Thread.Sleep(100)
            ' The final frame is _5, with no pause after it. In total the branch shows 37 images
            ' with 36 sleeps, about 3.6 s, which is slightly longer than the other branch.
            PictureBox1.Image = My.Resources._5
        End If
        ' Clearing the flag only after the last frame lets the next click start a new toss. Clicks
        ' that were pumped during the run have already returned and are not replayed.
        tossing = False
    End Sub
End Class
