Imports System.IO
Imports Xunit

''' <summary>
''' One test a job, each through the program's own start and its window's buttons and menus, then
''' the error paths that the jobs rest on.
''' </summary>
Public Class JobTests
    ''' <summary>
    ''' Each part has its own size, so a picture box's image size shows which part of the file it
    ''' holds.
    ''' </summary>
    Private ReadOnly Source As Byte() = Jpeg(40, 30)
    Private ReadOnly Depth1 As Byte() = Jpeg(20, 10)
    Private ReadOnly Depth2 As Byte() = Jpeg(24, 12)
    Private ReadOnly Depth3 As Byte() = Jpeg(28, 14)

    <Fact>
    Public Sub StartOpensTheWindow()
        ' The window is closed last because Run waits for the program to end and fails after
        ' twenty seconds if it stays open.
        Run(Check(Sub(main)
                      Assert.IsType(Of Depth_Map_Extraction.depthMapExtract)(main)
                      Assert.True(main.Visible)
                      Assert.Equal("Depth Map Extraction Tool", main.Text)
                  End Sub),
            CloseWindow())
    End Sub

    <Fact>
    Public Sub ExitEndsTheProgram()
        ' No CloseWindow follows, so Run only returns cleanly if the menu item itself ends the
        ' program.
        Run(Click("ExitToolStripMenuItem"))
    End Sub

    <Fact>
    Public Sub OpenStandardImageShowsPhotoAndDepthMap()
        ' Cancelling the first open leaves Extract off, as there is nothing to extract.
        Run(Click("StandardImageToolStripMenuItem"), CancelDialog(),
            Check(Sub(main) Assert.False(Part(Of Button)(main, "extractButton").Enabled)),
            Click("StandardImageToolStripMenuItem"), AnswerFile(Photo(Source, Depth1)),
            Check(Sub(main)
                      ' The photo's whole file holds the source followed by the depth map, so the
                      ' depth map's box must show the 20 x 10 part.
                      Assert.Equal(New Size(40, 30), Part(Of PictureBox)(main, "PictureBox1").Image.Size)
                      Assert.Equal(New Size(20, 10), Part(Of PictureBox)(main, "PictureBox2").Image.Size)
                      ' The size label counts the whole file, source and depth map together, while
                      ' the depth map's label counts only its own bytes.
                      Assert.Equal("Size: " & (Source.Length + Depth1.Length) & " Bytes", Part(Of Label)(main, "sourceImageDataSize").Text)
                      Assert.Equal("Resolution: 40 x 30 pixels", Part(Of Label)(main, "sourceResLabel").Text)
                      Assert.Equal(Depth1.Length & " Bytes", Part(Of Label)(main, "depthMapImageDataSize").Text)
                      Assert.Equal("Resolution: 20 x 10 pixels", Part(Of Label)(main, "depthMapResLabel").Text)
                      Assert.True(Part(Of Button)(main, "extractButton").Enabled)
                  End Sub),
            CloseWindow())
    End Sub

    <Fact>
    Public Sub ExtractSavesTheDepthMap()
        ' Saving over a file, once the dialog's question is answered, replaces it.
        Dim saved = Path.Combine(NewFolder(), "depth.jpg")
        ' The file starts with the source's bytes, so finding the depth map's bytes afterwards
        ' shows it was replaced rather than left as it was.
        File.WriteAllBytes(saved, Source)
        ' After the file name is typed, AnswerDialog answers the question the save dialog asks
        ' about the existing file.
        Run(Click("openButton"), AnswerFile(Photo(Source, Depth1)), Click("extractButton"), AnswerFile(saved), AnswerDialog(), CloseWindow())
        Assert.Equal(Depth1, File.ReadAllBytes(saved))
    End Sub

    <Fact>
    Public Sub Open4ViewImageShowsPhotoAndThreeDepthMaps()
        ' openButton2 sits on the other tab, which Click selects before clicking, as a user would.
        Run(Click("openButton2"), CancelDialog(),
            Check(Sub(main) Assert.False(Part(Of Button)(main, "extractButton2").Enabled)),
            Click("openButton2"), AnswerFile(Photo(Source, Depth1, Depth2, Depth3)),
            Check(Sub(main)
                      ' The source is expected in two boxes at once, each at its full 40 x 30.
                      Assert.Equal(New Size(40, 30), Part(Of PictureBox)(main, "PictureBox3").Image.Size)
                      Assert.Equal(New Size(40, 30), Part(Of PictureBox)(main, "PictureBox4").Image.Size)
                      Assert.Equal(New Size(20, 10), Part(Of PictureBox)(main, "PictureBox5").Image.Size)
                      Assert.Equal(New Size(24, 12), Part(Of PictureBox)(main, "PictureBox6").Image.Size)
                      Assert.Equal(New Size(28, 14), Part(Of PictureBox)(main, "PictureBox7").Image.Size)
                      ' The size label adds the three depth maps and leaves out the source, unlike
                      ' the first tab's label.
                      Assert.Equal("Size: " & (Depth1.Length + Depth2.Length + Depth3.Length) & " Bytes", Part(Of Label)(main, "depthMapImageDataSize2").Text)
                      ' The resolution shown is the first depth map's, 20 x 10, not the larger
                      ' ones.
                      Assert.Equal("Resolution: 20 x 10 pixels", Part(Of Label)(main, "depthMapResLabel2").Text)
                      Assert.True(Part(Of Button)(main, "extractButton2").Enabled)
                  End Sub),
            CloseWindow())
    End Sub

    <Fact>
    Public Sub Extract4ViewSavesThreeDepthMapsInTheFolder()
        ' A file of the same name already in the folder is replaced.
        Dim folder = NewFolder()
        File.WriteAllBytes(Path.Combine(folder, "depthMap001.jpg"), Source)
        ' This step sets the folder rather than checking it, so accepting the folder browser later
        ' picks the new folder.
        Run(Click("ViewImageToolStripMenuItem"), AnswerFile(Photo(Source, Depth1, Depth2, Depth3)),
            Check(Sub(main) Part(Of FolderBrowserDialog)(main, "FolderBrowserDialog").SelectedPath = folder),
            Click("extractButton2"), AnswerDialog(), CloseWindow())
        ' Each saved file runs from its own depth map to the end of the photo: the first holds all
        ' three parts, the second the last two, the third only the last.
        Assert.Equal(Depth1.Concat(Depth2).Concat(Depth3), File.ReadAllBytes(Path.Combine(folder, "depthMap001.jpg")))
        Assert.Equal(Depth2.Concat(Depth3), File.ReadAllBytes(Path.Combine(folder, "depthMap002.jpg")))
        Assert.Equal(Depth3, File.ReadAllBytes(Path.Combine(folder, "depthMap003.jpg")))
    End Sub

    <Fact>
    Public Sub MissingDepthMapsShowTheErrorAndClearTheTab()
        ' Both message boxes note their captions here, in the order they appear.
        Dim captions As New List(Of String)
        ' A photo holding only the source has no depth map, so opening it shows an error box
        ' instead of pictures.
        Run(Click("openButton"), AnswerFile(Photo(Source)), AnswerDialog(captions),
            Check(Sub(main)
                      Assert.Null(Part(Of PictureBox)(main, "PictureBox1").Image)
                      Assert.Null(Part(Of PictureBox)(main, "PictureBox2").Image)
                      For Each label In {"sourceImageDataSize", "sourceResLabel", "depthMapImageDataSize", "depthMapResLabel"}
                          Assert.Equal("", Part(Of Label)(main, label).Text)
                      Next
                      Assert.False(Part(Of Button)(main, "extractButton").Enabled)
                  End Sub),
            Click("openButton2"), AnswerFile(Photo(Source, Depth1, Depth2)), AnswerDialog(captions),
            Check(Sub(main)
                      ' Two depth maps of the three also count as missing, and every box on the
                      ' tab is emptied.
                      For Each box In {"PictureBox3", "PictureBox4", "PictureBox5", "PictureBox6", "PictureBox7"}
                          Assert.Null(Part(Of PictureBox)(main, box).Image)
                      Next
                      For Each label In {"sourceImageDataSize2", "sourceResLabel2", "depthMapImageDataSize2", "depthMapResLabel2"}
                          Assert.Equal("", Part(Of Label)(main, label).Text)
                      Next
                      Assert.False(Part(Of Button)(main, "extractButton2").Enabled)
                  End Sub),
            CloseWindow())
        ' One caption per failed open, which proves each tab showed exactly one message box.
        Assert.Equal({"Error: Missing Depth Map", "Error: Missing Depth Map"}, captions)
    End Sub
End Class
