''' <summary>
''' Windows Forms window whose buttons each open a standard dialog and apply its result. TxtNote is
''' the shared state: the open handler fills it from a text file line by line, the save handler
''' writes it back out, and the color and font handlers restyle it. Other buttons restyle TextBox1
''' or, after an image-file dialog is confirmed, start an external program. Each handler creates its
''' own dialog, so no call order is needed.
''' </summary>
Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        '该调用是 Windows Form 设计器所必需的。
        InitializeComponent()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim theDialog As New OpenFileDialog()
        theDialog.Filter = "图像文件 (*.JPG)|*.JPG|所有文件 (*.*)|*.*"
        theDialog.InitialDirectory = "c:\windows" '设置初始目录
        theDialog.Title = "打开图像文件"
        theDialog.Multiselect = True
        If theDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Wait is True with timeout -1, so the UI thread blocks until the launched process
            ' exits.
            Shell("G:\Program Files\Adobe\Photoshop 7.0\photoshop.exe", AppWinStyle.MaximizedFocus, True, -1)
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        '创建一个打开字体对话框实例
        Dim theDialog As New System.Windows.Forms.FontDialog
        theDialog.ShowColor = True      '设置对话框显示颜色选择
        ' Any result other than Cancel applies the font and color.
        If theDialog.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            TextBox1.Font = theDialog.Font      '获得用户选择的字体
            TextBox1.ForeColor = theDialog.Color        '获得用户选择的颜色
        End If
    End Sub

    Private Sub BtnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOpen.Click
        Dim strBuff As String
        Dim theDialog As New OpenFileDialog()
        theDialog.Filter = "文本文件(*.txt)|*.txt"
        ' The box is cleared before the dialog opens, so it stays empty even if the user cancels.
        TxtNote.Text = "" '清空TxtNote内容
        If theDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            Try
                Dim sr As System.IO.StreamReader = System.IO.File.OpenText(theDialog.FileName) '打开文件流读取器
                ' Peek returns -1 at end of stream. Each line is re-appended with vbNewLine, so
                ' "a" LF "b" becomes "a" CRLF "b" CRLF.
                While sr.Peek <> -1    '读取文本文件的各行
                    strBuff = sr.ReadLine
                    TxtNote.Text &= strBuff & vbNewLine
                End While
                sr.Close() '关闭文件流读取器
            Catch ex As System.IO.FileNotFoundException
                MsgBox(theDialog.FileName & " not found")
            Catch ex As Exception When TypeOf ex Is System.IO.IOException OrElse TypeOf ex Is UnauthorizedAccessException
                MsgBox(ex.Message)
            End Try
        End If
    End Sub

    Private Sub BtnSav_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSav.Click
        Dim theDialog As New SaveFileDialog
        theDialog.Filter = "文本文件(*.txt)|*.txt"
        If theDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            Try
                ' CreateText overwrites any existing file and writes UTF-8. The text is written
                ' unchanged, char by char.
                Dim sw As System.IO.StreamWriter = System.IO.File.CreateText(theDialog.FileName)
                Dim c As Char
                For Each c In TxtNote.Text
                    sw.Write(c)
                Next
                sw.Close()
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub

    Private Sub BtnClr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClr.Click
        Dim theDialog As New ColorDialog '创建一个颜色对话框实例
        If theDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            TxtNote.ForeColor = theDialog.Color '用户选择确定时，设置字体颜色
        End If
    End Sub

    Private Sub BtnFnt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFnt.Click
        Dim theDialog As New FontDialog     '创建一个字体对话框实例
        If theDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            TxtNote.Font = theDialog.Font   '用户选择确定时，设置服务框字体
        End If
    End Sub

    Private Sub BtnExt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExt.Click
        Close()
    End Sub
End Class
