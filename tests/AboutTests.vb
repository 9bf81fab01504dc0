''' <summary>
''' Checks that the About button opens a window titled "About" whose PictureBox1 holds an image; the
''' answer reads the image and then closes the box, and the test checks both that the box was seen
''' and that the image was set.
''' </summary>
Public Class AboutTests

    <Fact>
    Sub About_OpensTheAboutBoxWithItsPicture()
        RunProgram(Sub(main)
                       Dim picture As Image = Nothing
                       Dim about = Answer("About", Sub(box)
                                                       picture = DirectCast(box, About_Box).PictureBox1.Image
                                                       box.Close()
                                                   End Sub)
                       main.cmdAbout.PerformClick()
                       Assert.True(about.Seen)
                       Assert.NotNull(picture)
                   End Sub)
    End Sub
End Class
