Imports System.Drawing.Drawing2D

Public Class Form1

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

    End Sub

    <STAThread()> _
    Shared Sub Main()
        Application.Run(New Form1())
    End Sub

    ''' <summary>
    ''' Shared Click handler for seven menu items; it picks a shape by the clicked item's text,
    ''' builds it into a path and clips the window to that path.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem1.Click, MenuItem2.Click, MenuItem3.Click, MenuItem4.Click, MenuItem5.Click, MenuItem6.Click, MenuItem7.Click
        Dim gPath As New GraphicsPath()
        Dim x, y, px, py, height, thickness As Integer
        Dim rct As Rectangle

        Select Case CType(sender, MenuItem).Text
            Case "椭圆"
                x = ClientSize.Width
                y = ClientSize.Height
                ' Ellipse starts 20 pixels down and is 50 narrower and 100 shorter than the client
                ' area.
                gPath.AddEllipse(0, 20, x - 50, y - 100)
            Case "扇形"
                gPath.AddPie(10, 10, 250, 250, 5, 150)
            Case "圆形"
                px = ClientSize.Width
                py = ClientSize.Height
                ' Client height is used for both sides, so the diameter equals the height.
                gPath.AddEllipse(0, 0, py, py)
            Case "环形"
                height = ClientSize.Height
                thickness = 100
                gPath.AddEllipse(0, 0, height, height)
                ' Under the path's default alternate fill, the inner ellipse becomes a hole; for
                ' height 400 the inner one is 200 by 200 at (100,100).
                gPath.AddEllipse(thickness, thickness, _
                    height - thickness * 2, height - thickness * 2)
            Case "三角"
                gPath.AddLine(0, 0, 250, 150)
                gPath.AddLine(250, 150, 0, 300)
                gPath.AddLine(0, 0, 0, 300)
            Case "恢复矩形"
                With gPath
                    ' Uses the full window size, not the client size, so the whole window shows
                    ' again.
                    rct = New Rectangle(0, 0, Me.Width, Me.Height)
                    .AddRectangle(rct)
                End With
            Case "退出"
                Me.Close()
        End Select


        ' Only the area inside the path stays visible and clickable.
        Me.Region = New Region(gPath)

    End Sub

    Private Sub ContextMenu1_Popup(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextMenu1.Popup

    End Sub
End Class
