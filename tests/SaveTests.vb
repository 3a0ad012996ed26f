Imports System.Drawing.Imaging

''' <summary>
''' Saves one capture bitmap through the save dialog, first as PNG and then as JPEG, into a fresh
''' temporary folder. Each file is checked for its format and size.
''' </summary>
Public Class SaveTests
    <Fact>
    Public Sub SavesTheCaptureInTheChosenFormat()
        Dim folder = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())).FullName
        Using app As New Program()
            app.Ui(Sub()
                       ' A known pixel is set so that the lossless PNG can be compared pixel for
                       ' pixel; JPEG is lossy, so only its size and format are checked.
                       app.Form1.bmp.SetPixel(3, 4, Color.FromArgb(255, 10, 200, 30))
                       app.Form1.Pic.Image = app.Form1.bmp
                   End Sub)
            For Each choice In {New With {.Index = 1, .Name = "shot.png", .Kind = ImageFormat.Png},
                                New With {.Index = 2, .Name = "shot.jpg", .Kind = ImageFormat.Jpeg}}
                ' Saving opens a modal save dialog, so it is posted and then answered by
                ' AnswerSaveDialog.
                app.Post(AddressOf app.Form1.名前を付けて保存)
                ' Filter 1 goes with the .png name and filter 2 with the .jpg name.
                app.AnswerSaveDialog(IO.Path.Combine(folder, choice.Name), choice.Index)
                app.Wait(300)
                Using saved As New Bitmap(IO.Path.Combine(folder, choice.Name))
                    Assert.Equal(choice.Kind.Guid, saved.RawFormat.Guid)
                    Assert.Equal(app.Form1.bmp.Size, saved.Size)
                    If choice.Kind.Equals(ImageFormat.Png) Then Assert.Equal(Color.FromArgb(255, 10, 200, 30), saved.GetPixel(3, 4))
                End Using
            Next
        End Using
    End Sub
End Class
