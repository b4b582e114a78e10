''' <summary>
''' Demonstrates GDI+ world and page coordinates inside a PictureBox, using one Graphics object that
''' is created at load and shared by the handlers. Two radio buttons decide whether Button1 keeps
''' the origin at the top-left corner or moves it to the centre of the box before drawing the axes.
''' That translation stays on the shared Graphics, so shapes drawn later by the other buttons are
''' placed relative to it. Two more radio buttons set PageScale before each shape is drawn, and the
''' caption of the clicked button picks the shape.
''' </summary>
Public Class Form1

    '  项目初衷
    '  经常用.net中的GDI绘制图形，却不能对坐标系统有完全的理解。
    '  偶一日，独享静谧，奋笔至此
    '  实例详解
    'System.Drawing.Graphics对象为GDI 绘图接口，
    '其中规定了两种坐标系统：
    '  1.世界坐标系统
    '      由Graphics对象规定
    '  2.页坐标系统
    'GraphicsUnit规定了页坐标的单位，我们通过.PageScale属性来设置绘图比例
    '从某种意义上来说，Graphics对象是通过世界坐标系统和页坐标系统来控制GDI 绘图的。

    '  世界坐标的变换
    '      1) 原点平移
    '      2) 缩放比例 xScale ：Width；yScale ：Height
    '      3) 坐标轴旋转
    '      以上三种变换方式，可以运用矩阵合并实现综合变化

    '  本实则 简要说明1、2两种变换
    '   X方向上： x'= x*xScale + Rotate*y + Left
    '   Y方向上： y'= Rotate*x +  yScale*y + Top

#Region "声明程序所需的外部变量"

    '定义坐标系统的原点变量
    Dim originP As Boolean = False
    ''' <summary>
    ''' Created in Form1_Load, so every button handler depends on Load having run first; whatever it
    ''' draws is lost when the PictureBox repaints.
    ''' </summary>
    Dim g As Graphics
#End Region

    <STAThread()> Public Shared Sub Main()
        Application.Run(New Form1())
    End Sub

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()
    End Sub

    '按钮1：绘制坐标轴
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        '重置世界坐标变换矩阵
        g.ResetTransform()
        '清空画布
        g.Clear(System.Drawing.SystemColors.Control)
        ' ResetTransform above keeps repeated clicks from stacking translations, so each branch
        ' starts from the untranslated origin.
        If originP = False Then
            '平移坐标轴 使原点到新坐标处
            g.TranslateTransform(0, 0)

            '绘制坐标轴
            g.DrawLine(Pens.Black, 0, 0, Me.PictureBox1.Width, 0)
            g.DrawLine(Pens.Black, 0, 0, 0, Me.PictureBox1.Height)

            '绘制坐标原点
            g.DrawString("(0,0)", New System.Drawing.Font("Arial", 16), System.Drawing.Brushes.Black, 3, 3)
        Else
            ' Integer division gives the centre, e.g. Width 301 gives x = 150; the axes then run
            ' from -x to x around the moved origin.
            Dim x As Integer = Me.PictureBox1.Width \ 2
            Dim y As Integer = Me.PictureBox1.Height \ 2
            '平移坐标轴 使原点到新坐标处
            g.TranslateTransform(x, y)

            '绘制坐标轴
            g.DrawLine(Pens.Black, -x, 0, x, 0)
            g.DrawLine(Pens.Black, 0, -y, 0, y)
            '绘制坐标原点
            g.DrawString("(0,0)", New System.Drawing.Font("Arial", 16), System.Drawing.Brushes.Black, 3, 3)

        End If
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        ' The event also fires when the button is unchecked, so only the checked state updates
        ' originP.
        If RadioButton1.Checked = True Then
            originP = False
        End If
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked = True Then
            originP = True
        End If
    End Sub


    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        g = Me.PictureBox1.CreateGraphics()
    End Sub

    '按钮2-5
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click, Button3.Click, Button4.Click

        '设置绘图比例 PageScale
        If RadioButton3.Checked = True Then
            ' When neither button is checked, the previous PageScale stays in effect.
            g.PageScale = 1
        ElseIf RadioButton4.Checked = True Then
            g.PageScale = 2
        End If

        ' The shape is chosen by the caption text, so renaming a button's Text silently disables
        ' its case.
        Dim sc As String = CType(sender, System.Windows.Forms.Button).Text
        Dim 正弦点() As PointF

        Select Case sc
            Case "绘制线段"
                g.DrawLine(Pens.Black, 0, 0, 200, 0)
                g.DrawLine(Pens.Black, 0, 0, 0, 100)
                g.DrawLine(Pens.Black, 0, 0, 160, 80)
            Case "绘制圆"
                g.DrawEllipse(Pens.Black, New System.Drawing.Rectangle(-100, -100, 200, 200))
                g.DrawLine(Pens.Black, 0, 0, 200, 0)
                g.DrawLine(Pens.Black, 0, 0, 0, 100)
                g.DrawLine(Pens.Black, 0, 0, 160, 80)
            Case "绘制正弦函数"
                Dim xx As Integer = 63
                ' ReDim with upper bound 63 gives 64 points, indices 0 through 63, which the loop
                ' fills.
                ReDim 正弦点(xx)
                Dim j As Integer
                For j = 0 To 正弦点.Length - 1
                    正弦点(j).X = 157.07950592041016 * j * (6.28318F / 正弦点.Length)
                    正弦点(j).Y = 30 * (Math.Sin(正弦点(j).X * 2 * 3.14159F / 100))
                Next
                g.DrawCurve(Pens.Blue, 正弦点)
            Case "英寸"
                ' This local Graphics hides the shared one, so its millimetre unit and translation
                ' do not affect the other buttons.
                Dim g As Graphics
                g = Me.PictureBox1.CreateGraphics()

                g.PageUnit = GraphicsUnit.Millimeter

                '通过前面的演示我们知道：采用毫米为单位绘图，坐标系仍然是向下向右为正，我们上面设置坐标原点为20,10
                '所以两点的绝对坐标为
                g.TranslateTransform(20, 10) '设置坐标原点
                ' With the origin moved 20 mm right and 10 mm down, this line ends 40 mm right and
                ' 20 mm down from the box's corner.
                g.DrawLine(Pens.Red, 0, 0, 20, 10)
                g.DrawLine(New Pen(System.Drawing.Color.Red, 1 / g.DpiX), 20, 10, 40, 20)
        End Select
    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged

    End Sub

    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged

    End Sub
End Class
