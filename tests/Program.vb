Imports System.Drawing.Imaging
Imports System.IO
Imports System.Threading

''' <summary>
''' Runs the program as a user would: its own entry point on a thread of its own, while a Windows
''' Forms timer on that thread takes the test's steps one at a time, on the program's window.
''' </summary>
Public Module Program
    ''' <summary>
    ''' Runs the program until its window closes. A step that returns False is tried again on the
    ''' next tick, so a step that answers a dialog waits until the dialog is open.
    ''' </summary>
    Public Sub Run(ParamArray steps As Func(Of Form, Boolean)())
        Dim pending As New Queue(Of Func(Of Form, Boolean))(steps)
        Dim failure As Exception = Nothing
        Dim window As Form = Nothing
        Dim ui As New Thread(
            Sub()
                Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
                AddHandler timer.Tick,
                    Sub()
                        If Application.OpenForms.Count = 0 OrElse pending.Count = 0 Then Return
                        window = Application.OpenForms(0)
                        Try
                            If pending.Peek()(window) Then pending.Dequeue()
                        Catch ex As Exception
                            failure = ex
                            Application.Exit()
                        End Try
                    End Sub
                AddHandler Application.ThreadException,
                    Sub(sender, e)
                        failure = e.Exception
                        Application.Exit()
                    End Sub
                timer.Start()
                Try
                    GetType(Depth_Map_Extraction.depthMapExtract).Assembly.EntryPoint.Invoke(Nothing, {New String() {}})
                Catch ex As Reflection.TargetInvocationException
                    failure = ex.InnerException
                End Try
                timer.Dispose()
            End Sub)
        ui.IsBackground = True
        ui.Start()
        If Not ui.Join(20000) Then
            ' Ends the program, so that it does not stay open under the next test.
            window?.BeginInvoke(New MethodInvoker(AddressOf Application.Exit))
            ui.Join(5000)
            Throw New TimeoutException("The program did not close; steps left: " & pending.Count)
        End If
        If failure IsNot Nothing Then Throw New Exception("A step failed", failure)
        If pending.Count > 0 Then Throw New Exception("The program closed with steps left: " & pending.Count)
    End Sub

    ''' <summary>A control or component of the window, by the name the designer gave it.</summary>
    Public Function Part(Of T)(main As Form, name As String) As T
        Return CType(main.GetType().GetProperty(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(main), T)
    End Function

    ''' <summary>
    ''' Clicks a button or menu item once the current step has ended, so that a dialog it opens
    ''' runs in the program's own loop and the next steps can answer it.
    ''' </summary>
    Public Function Click(name As String) As Func(Of Form, Boolean)
        Return Function(main)
                   Dim target As Object = Part(Of Object)(main, name)
                   ' A button on the other tab is clicked as a user would: its tab is shown first.
                   Dim page = TryCast(TryCast(target, Control)?.Parent, TabPage)
                   If page IsNot Nothing Then CType(page.Parent, TabControl).SelectedTab = page
                   main.BeginInvoke(New MethodInvoker(Sub() target.PerformClick()))
                   Return True
               End Function
    End Function

    ''' <summary>The dialog that the program has open above its window, or Nothing.</summary>
    Public Function OpenDialog(main As Form) As Form
        Return Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f IsNot main AndAlso f.Visible)
    End Function

    ''' <summary>Types a file name into the open or save dialog and accepts it.</summary>
    Public Function AnswerFile(path As String) As Func(Of Form, Boolean)
        Return Function(main)
                   Dim dialog = OpenDialog(main)
                   If dialog Is Nothing Then Return False
                   dialog.Controls.OfType(Of ComboBox)().Single(Function(box) box.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                   ' Clicked after this step, as the save dialog may ask whether to replace the file.
                   main.BeginInvoke(New MethodInvoker(AddressOf dialog.AcceptButton.PerformClick))
                   Return True
               End Function
    End Function

    ''' <summary>Accepts the folder browser, or closes a message box after noting its caption.</summary>
    Public Function AnswerDialog(Optional captions As List(Of String) = Nothing) As Func(Of Form, Boolean)
        Return Function(main)
                   Dim dialog = OpenDialog(main)
                   If dialog Is Nothing Then Return False
                   If captions IsNot Nothing Then captions.Add(dialog.Text)
                   If dialog.AcceptButton IsNot Nothing Then dialog.AcceptButton.PerformClick() Else dialog.Close()
                   Return True
               End Function
    End Function

    ''' <summary>Cancels the open or save dialog.</summary>
    Public Function CancelDialog() As Func(Of Form, Boolean)
        Return Function(main)
                   Dim dialog = OpenDialog(main)
                   If dialog Is Nothing Then Return False
                   dialog.CancelButton.PerformClick()
                   Return True
               End Function
    End Function

    ''' <summary>Runs a check on the window as it is now.</summary>
    Public Function Check(look As Action(Of Form)) As Func(Of Form, Boolean)
        Return Function(main)
                   look(main)
                   Return True
               End Function
    End Function

    ''' <summary>Closes the window, which ends the program.</summary>
    Public Function CloseWindow() As Func(Of Form, Boolean)
        Return Function(main)
                   main.Close()
                   Return True
               End Function
    End Function

    ''' <summary>A plain JPEG picture of the given size.</summary>
    Public Function Jpeg(width As Integer, height As Integer) As Byte()
        Using picture As New Bitmap(width, height), data As New MemoryStream()
            Using paint = Graphics.FromImage(picture)
                paint.Clear(Color.FromArgb(width, height, 90))
            End Using
            picture.Save(data, ImageFormat.Jpeg)
            Return data.ToArray()
        End Using
    End Function

    ''' <summary>Writes the parts one after another into a new file in a new folder.</summary>
    Public Function Photo(ParamArray parts As Byte()()) As String
        Dim path = IO.Path.Combine(NewFolder(), "photo.jpg")
        File.WriteAllBytes(path, parts.SelectMany(Function(p) p).ToArray())
        Return path
    End Function

    Public Function NewFolder() As String
        Return Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())).FullName
    End Function
End Module
