Imports System.IO

''' <summary>
''' Main form with two tabs. The Standard Image tab pulls one embedded JPEG stream out of a photo,
''' and the 4 View Image tab pulls three. A stream is found as the first FF D8 after an FF D9 pair.
''' Each one is copied from that FF through to the end of the file.
''' </summary>
Public Class depthMapExtract

#Region "Variable Declarations"
    'Initialize Global Variables
    Public filePath = String.Empty
    ''' <summary>
    ''' Path of the four-view source. extractButton2_Click reads the file again from this path, so
    ''' it must be set by Open4ViewSource first.
    ''' </summary>
    Public filePath2 = String.Empty

    ''' <summary>
    ''' Byte counts are kept as text because they are only used to build label strings.
    ''' </summary>
    Public fileSize = String.Empty
    Public fileSize2 = String.Empty

    Public depthMapSize = String.Empty
    Public depthMapSize2 = String.Empty

    Public Error1_status As Boolean = False
    Public Error2_status As Boolean = False
#End Region

    Private Sub depthMapExtract_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Both dialogs list only .jpg files because the search below assumes JPEG markers.
        openFileDialog.InitialDirectory = "C:\"
        openFileDialog.Filter = "jpg files (*.jpg)|*.jpg"
        openFileDialog.FilterIndex = 1
        ' With RestoreDirectory the process's current directory is put back after the dialog
        ' closes.
        openFileDialog.RestoreDirectory = True

        saveFileDialog.InitialDirectory = "C:\"
        saveFileDialog.Filter = "jpg files (*.jpg)|*.jpg"
        saveFileDialog.FilterIndex = 1
        saveFileDialog.RestoreDirectory = True

    End Sub

    ' Returns: de.jpg file with depth maps extracted and saves them in PictureBox2
#Region "Open Source Image"
    ''' <summary>
    ''' Loads a single-view photo, shows it, and shows the first embedded JPEG found after the main
    ''' image's end marker.
    ''' </summary>
    Private Sub OpenSource(sender As System.Object, e As System.EventArgs) Handles openButton.Click, StandardImageToolStripMenuItem.Click
        If (openFileDialog.ShowDialog = Windows.Forms.DialogResult.OK) Then
            Me.filePath = openFileDialog.FileName
            ' The whole file is read once, and this array feeds both the previews and the marker
            ' search.
            Dim sourceImageArray = My.Computer.FileSystem.ReadAllBytes(Me.filePath)
            Me.PictureBox1.Image = Image.FromStream(New IO.MemoryStream(sourceImageArray))
            Me.PictureBox1.SizeMode = PictureBoxSizeMode.Zoom

            Me.fileSize = sourceImageArray.Length.ToString
            Me.sourceImageDataSize.Text = "Size: " + Me.fileSize + " Bytes"

            Dim sourceHeight As String = Me.PictureBox1.Image.Height.ToString
            Dim sourceWidth As String = Me.PictureBox1.Image.Width.ToString
            Dim sourceRes As String = "Resolution: " + sourceWidth + " x " + sourceHeight + " pixels"
            Me.sourceResLabel.Text = sourceRes
            Me.Refresh()

            'In order to find the depth maps embedded into the image (if existing), Look for initial sync bytes to signal the beginning
            'of depth map data. Sync bytes always start with FF D9 * FF D8. Most hex editors display each byte as two-digit numbers
            'in order: [ASCII BYTE1][BYTE2][BYTE3. The only exception to this is the last byte. Used as initial search params.

            'Hex Value: FF -> ÿ
            '           D9 -> Ù
            '           D8 -> Ø
            Dim sync_byte1 As Byte = 255 'FF
            Dim sync_byte2 As Byte = 217 'D9
            Dim sync_byte3 As Byte = 216 'D8
            ' -1 means no embedded start has been found yet.
            Dim start_index As Integer = -1
            Dim found As Boolean = False

            For i = 0 To sourceImageArray.Count - 1
                ' FF D9 is the JPEG end-of-image marker. The first one found is taken as the end
                ' of the main image.
                If (sourceImageArray(i) = sync_byte1) AndAlso (sourceImageArray(i + 1) = sync_byte2) Then
                    start_index = (i + 1)
                    ' The inner scan begins at the D9 byte and looks for FF D8, the JPEG
                    ' start-of-image marker.
                    For j = start_index To sourceImageArray.Count - 1
                        If (sourceImageArray(j) = sync_byte1) AndAlso (sourceImageArray(j + 1) = sync_byte3) Then
                            'We've found the start of our depth maps
                            start_index = j
                            found = True
                            GoTo 1
                        End If
                    Next
                    ' Only the first FF D9 is tried. If no FF D8 follows it, the search ends with
                    ' found still False.
                    Exit For
                End If
            Next
1:

            ' Clears both previews and all labels, then returns before the extract button is
            ' enabled.
            If Error1_status Or found = False Then 'Check if depth map could not be found
                MessageBox.Show("Program was unable to find any Depth Map Data.", "Error: Missing Depth Map", MessageBoxButtons.OK, MessageBoxIcon.Error)
                PictureBox1.Image = Nothing
                PictureBox2.Image = Nothing
                sourceImageDataSize.Text = ""
                sourceResLabel.Text = ""
                depthMapImageDataSize.Text = ""
                depthMapResLabel.Text = ""
                extractButton.Enabled = False
                Me.Refresh()
                Return
            Else
                'Output Depth Map to PictureBox2
                Dim depthMapArray(sourceImageArray.Count - start_index - 1) As Byte
                Array.Copy(sourceImageArray, start_index, depthMapArray, 0, sourceImageArray.Count - start_index)
                Me.PictureBox2.Image = Image.FromStream(New IO.MemoryStream(depthMapArray))
                Me.PictureBox2.SizeMode = PictureBoxSizeMode.Zoom

                'Display sizes of depth map
                Me.depthMapSize = depthMapArray.Length.ToString
                Me.depthMapImageDataSize.Text = Me.depthMapSize + " Bytes"

                Dim depthMapHeight As String = Me.PictureBox2.Image.Height.ToString
                Dim depthMapWidth As String = Me.PictureBox2.Image.Width.ToString
                Dim depthMapRes As String = "Resolution: " + depthMapWidth + " x " + depthMapHeight + " pixels"
                Me.depthMapResLabel.Text = depthMapRes

                Me.Refresh()
            End If
            'Enable extract button
            Me.extractButton.Enabled = True
        End If
    End Sub
#End Region

#Region "Exit Application"
    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        Application.Exit()
    End Sub
#End Region

    ' Returns: extracted depth map from the de.jpg file -> jpg image
#Region "Extract Depth Map"
    ''' <summary>
    ''' Reads the file at filePath again and repeats the same search as OpenSource. The saved bytes
    ''' match the preview only while the file on disk is unchanged.
    ''' </summary>
    Private Sub extractButton_Click(sender As Object, e As EventArgs) Handles extractButton.Click
        Dim sourceImageArray = My.Computer.FileSystem.ReadAllBytes(Me.filePath)
        Dim sync_byte1 As Byte = 255 'FF
        Dim sync_byte2 As Byte = 217 'D9
        Dim sync_byte3 As Byte = 216 'D8
        Dim start_index As Integer = -1
        For i = 0 To sourceImageArray.Count - 1
            If (sourceImageArray(i) = sync_byte1) AndAlso (sourceImageArray(i + 1) = sync_byte2) Then
                start_index = (i + 1)
                For j = start_index To sourceImageArray.Count - 1
                    If (sourceImageArray(j) = sync_byte1) AndAlso (sourceImageArray(j + 1) = sync_byte3) Then
                        'We've found the start of our depth maps
                        start_index = j
                        GoTo 1
                    End If
                Next
                Exit For
            End If
        Next
1:
        ' Same range as the preview: from the FF D8 start through the end of the file.
        Dim depthMapArray(sourceImageArray.Count - start_index - 1) As Byte
        Array.Copy(sourceImageArray, start_index, depthMapArray, 0, sourceImageArray.Count - start_index)

        If (saveFileDialog.ShowDialog = Windows.Forms.DialogResult.OK) Then
            ' A file that already exists is replaced.
            My.Computer.FileSystem.WriteAllBytes(saveFileDialog.FileName, depthMapArray, False)
        End If
    End Sub
#End Region

    ' Returns (4 View Editor): de.jpg file with 3 depth maps extracted and saves them in PictureBox5, PictureBox6, and PictureBox7
#Region "Open 4View Source Image"
    ''' <summary>
    ''' Loads a four-view photo, shows it in PictureBox3 and PictureBox4, and shows three embedded
    ''' JPEGs in PictureBox5, PictureBox6 and PictureBox7.
    ''' </summary>
    Private Sub Open4ViewSource(sender As Object, e As EventArgs) Handles openButton2.Click, ViewImageToolStripMenuItem.Click
        If (openFileDialog.ShowDialog = Windows.Forms.DialogResult.OK) Then
            Me.filePath2 = openFileDialog.FileName
            Dim sourceImageArray = My.Computer.FileSystem.ReadAllBytes(Me.filePath2)
            Me.PictureBox3.Image = Image.FromStream(New IO.MemoryStream(sourceImageArray))
            Me.PictureBox3.SizeMode = PictureBoxSizeMode.Zoom

            Me.fileSize2 = sourceImageArray.Length.ToString
            Me.sourceImageDataSize2.Text = "Size: " + Me.fileSize2 + " Bytes"

            Dim sourceHeight As String = Me.PictureBox3.Image.Height.ToString
            Dim sourceWidth As String = Me.PictureBox3.Image.Width.ToString
            Dim sourceRes As String = "Resolution: " + sourceWidth + " x " + sourceHeight + " pixels"
            Me.sourceResLabel2.Text = sourceRes
            Me.Refresh()

            'In order to find the depth maps embedded into the image (if existing), Look for initial sync bytes to signal the beginning
            'of depth map data. Sync bytes always start with FF D9 * FF D8. Most hex editors display each byte as two-digit numbers
            'in order: [ASCII BYTE1][BYTE2][BYTE3. The only exception to this is the last byte. Used as initial search params.

            'Hex Value: FF -> ÿ
            '           D9 -> Ù
            '           D8 -> Ø
            Dim sync_byte1 As Byte = 255 'FF
            Dim sync_byte2 As Byte = 217 'D9
            Dim sync_byte3 As Byte = 216 'D8
            ' Each search after the first begins at the previous start index, so the three starts
            ' are found in file order.
            Dim start_index1 As Integer = -1
            Dim start_index2 As Integer = -1
            Dim start_index3 As Integer = -1
            Dim found1 As Boolean = False
            Dim found2 As Boolean = False
            Dim found3 As Boolean = False

            'Look for first depth map
            For i = 0 To sourceImageArray.Count - 1
                If (sourceImageArray(i) = sync_byte1) AndAlso (sourceImageArray(i + 1) = sync_byte2) Then
                    start_index1 = (i + 1)
                    For j = start_index1 To sourceImageArray.Count - 1
                        If (sourceImageArray(j) = sync_byte1) AndAlso (sourceImageArray(j + 1) = sync_byte3) Then
                            'We've found the start of our depth maps
                            start_index1 = j
                            found1 = True
                            GoTo 1
                        End If
                    Next
                    Exit For
                End If
            Next
1:
            ' Any failure clears all five previews and the labels. A later failure also wipes the
            ' previews that were already filled.
            If Error2_status Or found1 = False Then 'Check if depth map could not be found
                MessageBox.Show("Program was unable to find 4-View Depth Map Data.", "Error: Missing Depth Map", MessageBoxButtons.OK, MessageBoxIcon.Error)
                PictureBox3.Image = Nothing
                PictureBox4.Image = Nothing
                PictureBox5.Image = Nothing
                PictureBox6.Image = Nothing
                PictureBox7.Image = Nothing
                sourceImageDataSize2.Text = ""
                sourceResLabel2.Text = ""
                depthMapImageDataSize2.Text = ""
                depthMapResLabel2.Text = ""
                extractButton2.Enabled = False
                Me.Refresh()
                Return
            Else
                ' PictureBox4 gets the full source image, not an extracted stream.
                Me.PictureBox4.Image = Image.FromStream(New IO.MemoryStream(sourceImageArray))
                Me.PictureBox4.SizeMode = PictureBoxSizeMode.Zoom

                'Output Depth Map to PictureBox5
                Dim depthMapArray1(sourceImageArray.Count - start_index1 - 1) As Byte
                ' This array runs to the end of the file, so it also holds the bytes of the second
                ' and third streams.
                Array.Copy(sourceImageArray, start_index1, depthMapArray1, 0, sourceImageArray.Count - start_index1)
                Me.PictureBox5.Image = Image.FromStream(New IO.MemoryStream(depthMapArray1))
                Me.PictureBox5.SizeMode = PictureBoxSizeMode.Zoom

                'Display sizes of first depth map
                Me.depthMapSize2 = depthMapArray1.Length.ToString
                ' Only the first stream's size and resolution are shown on this tab.
                Me.depthMapImageDataSize2.Text = "Size: " + Me.depthMapSize2 + " Bytes"

                Dim depthMapHeight As String = Me.PictureBox5.Image.Height.ToString
                Dim depthMapWidth As String = Me.PictureBox5.Image.Width.ToString
                Dim depthMapRes As String = "Resolution: " + depthMapWidth + " x " + depthMapHeight + " pixels"
                Me.depthMapResLabel2.Text = depthMapRes

                Me.Refresh()
            End If

            'Look for second depth map
            For i = start_index1 To sourceImageArray.Count - 1
                ' Starting at start_index1 means the first FF D9 met is at or after the first
                ' stream's start. The FF D8 after it begins the second stream.
                If (sourceImageArray(i) = sync_byte1) AndAlso (sourceImageArray(i + 1) = sync_byte2) Then
                    start_index2 = (i + 1)
                    For j = start_index2 To sourceImageArray.Count - 1
                        If (sourceImageArray(j) = sync_byte1) AndAlso (sourceImageArray(j + 1) = sync_byte3) Then
                            'We've found the start of our 2nd depth map
                            start_index2 = j
                            found2 = True
                            GoTo 2
                        End If
                    Next
                    Exit For
                End If
            Next
2:
            If Error2_status Or found2 = False Then 'Check if depth map could not be found
                MessageBox.Show("Program was unable to find 4-View Depth Map Data.", "Error: Missing Depth Map", MessageBoxButtons.OK, MessageBoxIcon.Error)
                PictureBox3.Image = Nothing
                PictureBox4.Image = Nothing
                PictureBox5.Image = Nothing
                PictureBox6.Image = Nothing
                PictureBox7.Image = Nothing
                sourceImageDataSize2.Text = ""
                sourceResLabel2.Text = ""
                depthMapImageDataSize2.Text = ""
                depthMapResLabel2.Text = ""
                extractButton2.Enabled = False
                Me.Refresh()
                Return
            Else
                'Output Depth Map to PictureBox6
                Dim depthMapArray2(sourceImageArray.Count - start_index2 - 1) As Byte
                ' Also runs to the end of the file, so it includes the third stream's bytes.
                Array.Copy(sourceImageArray, start_index2, depthMapArray2, 0, sourceImageArray.Count - start_index2)
                Me.PictureBox6.Image = Image.FromStream(New IO.MemoryStream(depthMapArray2))
                Me.PictureBox6.SizeMode = PictureBoxSizeMode.Zoom
            End If

            'Look for third depth map
            For i = start_index2 To sourceImageArray.Count - 1
                ' Same pattern again, starting from the second stream's start.
                If (sourceImageArray(i) = sync_byte1) AndAlso (sourceImageArray(i + 1) = sync_byte2) Then
                    start_index3 = (i + 1)
                    For j = start_index3 To sourceImageArray.Count - 1
                        If (sourceImageArray(j) = sync_byte1) AndAlso (sourceImageArray(j + 1) = sync_byte3) Then
                            'We've found the start of our 3rd depth map
                            start_index3 = j
                            found3 = True
                            GoTo 3
                        End If
                    Next
                    Exit For
                End If
            Next
3:
            If Error2_status Or found3 = False Then 'Check if depth map could not be found
                MessageBox.Show("Program was unable to find 4-View Depth Map Data.", "Error: Missing Depth Map", MessageBoxButtons.OK, MessageBoxIcon.Error)
                PictureBox3.Image = Nothing
                PictureBox4.Image = Nothing
                PictureBox5.Image = Nothing
                PictureBox6.Image = Nothing
                PictureBox7.Image = Nothing
                sourceImageDataSize2.Text = ""
                sourceResLabel2.Text = ""
                depthMapImageDataSize2.Text = ""
                depthMapResLabel2.Text = ""
                extractButton2.Enabled = False
                Me.Refresh()
                Return
            Else
                'Output Depth Map to PictureBox7
                Dim depthMapArray3(sourceImageArray.Count - start_index3 - 1) As Byte
                Array.Copy(sourceImageArray, start_index3, depthMapArray3, 0, sourceImageArray.Count - start_index3)
                Me.PictureBox7.Image = Image.FromStream(New IO.MemoryStream(depthMapArray3))
                Me.PictureBox7.SizeMode = PictureBoxSizeMode.Zoom
            End If
            'Enable extract button
            Me.extractButton2.Enabled = True
        End If
    End Sub
#End Region

    ' Returns (4View Editor): extracted depth maps from the de.jpg file -> jpg images (3 separate images)
#Region "Extract 4View Depth Maps"
    ''' <summary>
    ''' Reads filePath2 again and repeats the three searches from Open4ViewSource. Then it writes
    ''' each range to a chosen folder.
    ''' </summary>
    Private Sub extractButton2_Click(sender As Object, e As EventArgs) Handles extractButton2.Click
        Dim sourceImageArray = My.Computer.FileSystem.ReadAllBytes(Me.filePath2)
        Dim sync_byte1 As Byte = 255 'FF
        Dim sync_byte2 As Byte = 217 'D9
        Dim sync_byte3 As Byte = 216 'D8
        Dim start_index1 As Integer = -1
        Dim start_index2 As Integer = -1
        Dim start_index3 As Integer = -1

        'Find first depth map
        For i = 0 To sourceImageArray.Count - 1
            If (sourceImageArray(i) = sync_byte1) AndAlso (sourceImageArray(i + 1) = sync_byte2) Then
                start_index1 = (i + 1)
                For j = start_index1 To sourceImageArray.Count - 1
                    If (sourceImageArray(j) = sync_byte1) AndAlso (sourceImageArray(j + 1) = sync_byte3) Then
                        'We've found the start of our depth maps
                        start_index1 = j
                        GoTo 1
                    End If
                Next
                Exit For
            End If
        Next
1:
        ' Same ranges as the preview: each array runs from its FF D8 start to the end of the file.
        Dim depthMapArray1(sourceImageArray.Count - start_index1 - 1) As Byte
        Array.Copy(sourceImageArray, start_index1, depthMapArray1, 0, sourceImageArray.Count - start_index1)

        'Find second depth map
        For i = start_index1 To sourceImageArray.Count - 1
            If (sourceImageArray(i) = sync_byte1) AndAlso (sourceImageArray(i + 1) = sync_byte2) Then
                start_index2 = (i + 1)
                For j = start_index2 To sourceImageArray.Count - 1
                    If (sourceImageArray(j) = sync_byte1) AndAlso (sourceImageArray(j + 1) = sync_byte3) Then
                        'We've found the start of our depth maps
                        start_index2 = j
                        GoTo 2
                    End If
                Next
                Exit For
            End If
        Next
2:
        Dim depthMapArray2(sourceImageArray.Count - start_index2 - 1) As Byte
        Array.Copy(sourceImageArray, start_index2, depthMapArray2, 0, sourceImageArray.Count - start_index2)

        'Find third depth map
        For i = start_index2 To sourceImageArray.Count - 1
            If (sourceImageArray(i) = sync_byte1) AndAlso (sourceImageArray(i + 1) = sync_byte2) Then
                start_index3 = (i + 1)
                For j = start_index3 To sourceImageArray.Count - 1
                    If (sourceImageArray(j) = sync_byte1) AndAlso (sourceImageArray(j + 1) = sync_byte3) Then
                        'We've found the start of our depth maps
                        start_index3 = j
                        GoTo 3
                    End If
                Next
                Exit For
            End If
        Next
3:
        Dim depthMapArray3(sourceImageArray.Count - start_index3 - 1) As Byte
        Array.Copy(sourceImageArray, start_index3, depthMapArray3, 0, sourceImageArray.Count - start_index3)

        ' Nothing is written if the folder dialog is cancelled.
        If (FolderBrowserDialog.ShowDialog = Windows.Forms.DialogResult.OK) Then
            Dim storagePath As String = FolderBrowserDialog.SelectedPath
            ' The file names are fixed and follow search order. Any existing file of the same name
            ' in that folder is replaced.
            My.Computer.FileSystem.WriteAllBytes(storagePath + "\depthMap001.jpg", depthMapArray1, False)
            My.Computer.FileSystem.WriteAllBytes(storagePath + "\depthMap002.jpg", depthMapArray2, False)
            My.Computer.FileSystem.WriteAllBytes(storagePath + "\depthMap003.jpg", depthMapArray3, False)
        End If
    End Sub
#End Region

End Class
