Imports System.Reflection

Public Class CommonDialogTests

    ''' <summary>
    ''' Reads the non-public owner field of the form that Modal passes in and casts it to T, which
    ''' gives the dialog object behind that form.
    ''' </summary>
    Private Shared Function Owner(Of T)(ByVal dialogForm As Form) As T
        Return CType(dialogForm.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialogForm), T)
    End Function

    ''' <summary>Answers a file dialog as a user does: types the path as the file name and clicks Open or Save.</summary>
    Private Shared Function ChooseFile(ByVal path As String) As Func(Of Form, DialogResult)
        Return Function(dialogForm)
                   ' FileDialog keeps its file name box in the non-public field fileNameComboBox.
                   ' The path is typed there and the one Open or Save button is clicked; Single
                   ' throws if neither button or both are present.
                   Dim name = CType(GetType(FileDialog).GetField("fileNameComboBox", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Owner(Of FileDialog)(dialogForm)), ComboBox)
                   name.Text = path
                   dialogForm.Controls.OfType(Of Button)().Single(Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
                   ' None is returned because the clicked button has already settled the dialog's
                   ' result.
                   Return DialogResult.None
               End Function
    End Function

    ''' <summary>Answers a font or colour dialog: sets its choice and clicks OK.</summary>
    Private Shared Function Choose(ByVal pick As Action(Of CommonDialog)) As Func(Of Form, DialogResult)
        Return Function(dialogForm)
                   ' pick sets the choice on the dialog object before OK is clicked, so the form
                   ' reads that font or colour back from the dialog.
                   pick(Owner(Of CommonDialog)(dialogForm))
                   dialogForm.Controls.OfType(Of Button)().Single(Function(b) b.Text = "OK").PerformClick()
                   Return DialogResult.None
               End Function
    End Function

    <Fact>
    Public Sub Edit_picture_is_in_view_and_runs_the_editor_stand_in_for_chosen_pictures_only()
        Run(Sub()
                Dim form As New 通用对话框.Form1
                form.Show()
                ' Every control's bounds must fit inside the client area; the control's name is
                ' used as the assertion message.
                Assert.All(form.Controls.Cast(Of Control)(), Sub(c) Assert.True(form.ClientRectangle.Contains(c.Bounds), c.Name))
                Dim edit = Find(Of Button)(form, "Button1")
                ' The working directory is saved here and restored in Finally, because the steps
                ' below move it to decide whether the edit program can be found.
                Dim folder = Environment.CurrentDirectory
                Try
                    ' Without the stand-in beside it, cancelling must run nothing, or Shell would throw.
                    Environment.CurrentDirectory = IO.Path.GetTempPath()
                    Dim dialog As OpenFileDialog = Nothing
                    ' The Cancel answer only captures the dialog for the checks that follow,
                    ' multiple selection and an image filter, and opens nothing.
                    Modal(AddressOf edit.PerformClick, Function(f)
                                                           dialog = Owner(Of OpenFileDialog)(f)
                                                           Return DialogResult.Cancel
                                                       End Function)
                    Assert.True(dialog.Multiselect)
                    Assert.StartsWith("图像文件 (*.JPG)|*.JPG", dialog.Filter)

                    Dim picture = IO.Path.Combine(IO.Path.GetTempPath(), "edit-me.jpg")
                    ' An empty file is enough, because only its name is chosen in the dialog.
                    IO.File.WriteAllText(picture, "")
                    ' With the working directory set to this folder, found relative to the test
                    ' binaries, choosing the picture runs without throwing.
                    Environment.CurrentDirectory = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../../stubs"))
                    Modal(AddressOf edit.PerformClick, ChooseFile(picture))
                    Environment.CurrentDirectory = IO.Path.GetTempPath()
                    ' Back in the temp folder the program that Shell runs is missing, so choosing
                    ' the same picture throws FileNotFoundException. This shows that a chosen
                    ' picture does reach Shell.
                    Assert.Throws(Of IO.FileNotFoundException)(Sub() Modal(AddressOf edit.PerformClick, ChooseFile(picture)))
                Finally
                    Environment.CurrentDirectory = folder
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub Font_dialog_with_colours_sets_TextBox1s_font_and_colour()
        Run(Sub()
                Dim form As New 通用对话框.Form1
                form.Show()
                Modal(AddressOf Find(Of Button)(form, "Button2").PerformClick,
                      Choose(Sub(d)
                                 Assert.True(CType(d, FontDialog).ShowColor)
                                 CType(d, FontDialog).Font = New Font("DejaVu Sans", 20)
                                 CType(d, FontDialog).Color = Color.Red
                             End Sub))
                Dim box = Find(Of TextBox)(form, "TextBox1")
                Assert.Equal(20.0F, box.Font.Size)
                ' Colours are compared through ToArgb because Color equality also compares whether
                ' a colour is a named one. A colour read back from the text box can hold the same
                ' value without being named.
                Assert.Equal(Color.Red.ToArgb(), box.ForeColor.ToArgb())
            End Sub)
    End Sub

    <Fact>
    Public Sub Note_opens_saves_and_takes_colour_and_font()
        Run(Sub()
                Dim form As New 通用对话框.Form1
                form.Show()
                Dim note = Find(Of TextBox)(form, "TxtNote")
                Dim source = IO.Path.Combine(IO.Path.GetTempPath(), "note-in.txt")
                Dim target = IO.Path.Combine(IO.Path.GetTempPath(), "note-out.txt")
                ' The file is written with bare line feeds, but the note must end each line with
                ' vbNewLine, a carriage return and line feed. The form therefore does not copy the
                ' file's text byte for byte.
                IO.File.WriteAllText(source, "first" & vbLf & "second" & vbLf)
                ' File.Delete does nothing on a missing file, so this only makes sure the save
                ' below writes a fresh file.
                IO.File.Delete(target)
                Modal(AddressOf Find(Of Button)(form, "BtnOpen").PerformClick, ChooseFile(source))
                Assert.Equal("first" & vbNewLine & "second" & vbNewLine, note.Text)

                note.Text = "saved 文字"
                Modal(AddressOf Find(Of Button)(form, "BtnSav").PerformClick, ChooseFile(target))
                ' The Chinese text must read back unchanged from the saved file.
                Assert.Equal("saved 文字", IO.File.ReadAllText(target))

                Modal(AddressOf Find(Of Button)(form, "BtnClr").PerformClick, Choose(Sub(d) CType(d, ColorDialog).Color = Color.Green))
                Assert.Equal(Color.Green.ToArgb(), note.ForeColor.ToArgb())
                Modal(AddressOf Find(Of Button)(form, "BtnFnt").PerformClick, Choose(Sub(d) CType(d, FontDialog).Font = New Font("DejaVu Sans", 18)))
                Assert.Equal(18.0F, note.Font.Size)

                ' Cancelling the open dialog clears the note rather than keeping the earlier text.
                Modal(AddressOf Find(Of Button)(form, "BtnOpen").PerformClick, DialogResult.Cancel)
                Assert.Equal("", note.Text)
                ' BtnExt closes the form, which disposes it.
                Find(Of Button)(form, "BtnExt").PerformClick()
                Assert.True(form.IsDisposed)
            End Sub)
    End Sub

End Class
