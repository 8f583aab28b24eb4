Imports System.Drawing
Imports Pile_ou_Face
Imports Xunit

Public Class Form1Tests
    Private Shared Function ShowsFace(shown As Image, face As Bitmap) As Boolean
        Dim picture As New Bitmap(shown)
        If picture.Size <> face.Size Then Return False
        For x = 0 To face.Width - 1
            For y = 0 To face.Height - 1
                ' Comparing ToArgb values rather than Color objects matches pixels by colour value
                ' alone, so a named and an unnamed colour with the same ARGB still count as equal.
                If picture.GetPixel(x, y).ToArgb() <> face.GetPixel(x, y).ToArgb() Then Return False
            Next
        Next
        Return True
    End Function

    <Fact>
    Public Sub StartShowsFace1()
        Using form As New Form1()
            form.Show()
            Assert.True(ShowsFace(form.PictureBox1.Image, Pile_ou_Face.My.Resources._1))
        End Using
    End Sub

    <Fact>
    Public Sub TossStopsOnFace1Or5()
        Using form As New Form1()
            form.Show()
            ' Clearing the image first means the assertion can only pass if the click itself puts
            ' a face back.
            form.PictureBox1.Image = Nothing
            form.Button1.PerformClick()
            Dim shown = form.PictureBox1.Image
            Assert.True(ShowsFace(shown, Pile_ou_Face.My.Resources._1) OrElse ShowsFace(shown, Pile_ou_Face.My.Resources._5))
        End Using
    End Sub

    <Fact>
    Public Sub ClickDuringTossIsIgnored()
        Using form As New Form1()
            form.Show()
            ' The queued click can only run once the handler started by the next PerformClick lets
            ' the message loop run, which is during the toss.
            form.BeginInvoke(New Action(AddressOf form.Button1.PerformClick))
            ' Timing covers the direct click and any toss the queued click starts within it.
            Dim watch = Diagnostics.Stopwatch.StartNew()
            form.Button1.PerformClick()
            ' One toss takes at most 3.6 s; a second one run inside it would take at least 3.2 s more.
            Assert.InRange(watch.Elapsed.TotalSeconds, 0, 5)
        End Using
    End Sub
End Class
