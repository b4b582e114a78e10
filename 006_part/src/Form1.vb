Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

    End Sub

    Dim g As Graphics '创建Graphics对象
    Dim g2 As Graphics
    Dim bm As Bitmap

    Private Sub Form1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        g = e.Graphics
        ' The picture is loaded at the first paint only, so text and flips drawn on bm survive
        ' a repaint. GDI+ keeps a file-loaded Bitmap's file locked, so copying it and disposing
        ' the source frees pic1.jpg for Save to overwrite.
        If bm Is Nothing Then
            Dim src As New Bitmap(IO.Path.Combine(Application.StartupPath, "pic1.jpg"))
            bm = New Bitmap(src)
            src.Dispose()
        End If
        g.DrawImage(bm, New Point(0, 0))  '盖贝图片
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click, Button2.Click, Button1.Click
        g2 = Graphics.FromImage(bm)

        ' Buttons are matched by their Text, so changing a caption in the designer stops its case
        ' from running.
        Select Case CType(sender, Button).Text
            Case "写字"
                Dim font1 As New System.Drawing.Font("Arial black", 30, FontStyle.Bold)
                Dim brush1 As New SolidBrush(Color.Yellow)
                g2.DrawString("Who am I???", font1, brush1, 30, 50)

            Case "垂直翻转"
                bm.RotateFlip(RotateFlipType.RotateNoneFlipY)

            Case "保存"
                bm.Save(IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "pic1.jpg"), System.Drawing.Imaging.ImageFormat.Jpeg)
                ' Saving leaves the image unchanged, so no redraw is needed.
                Exit Sub
        End Select
        Dim g As Graphics
        g = Me.CreateGraphics 'this=窗体
        g.DrawImage(bm, New Point(0, 0))  '盖贝图片
    End Sub

End Class
