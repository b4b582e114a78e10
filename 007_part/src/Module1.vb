''' <summary>
''' Reads two integer points from the console and prints the Euclidean distance between them; each
''' point prompts for and parses its own x and y when constructed, so p1 is read before p2.
''' </summary>
Module Module1

    Sub Main()
        Console.WriteLine("请输入p1、p2两点的坐标：")
        Dim a As New distance(New distance.point(), New distance.point())
        Console.WriteLine("p1、p2两点间距离为：" & a.dis)
        Console.ReadLine()

    End Sub
    Public Class distance
        Public p1 As point
        Public p2 As point
        Sub New(ByVal p11 As point, ByVal p22 As point)
            p1 = p11
            p2 = p22
        End Sub
        ReadOnly Property dis()
            Get
                ' For p1=(0,0) and p2=(3,4): Sqrt(9+16) gives 5.
                Return Math.Sqrt(Math.Pow(p2.x - p1.x, 2) + Math.Pow(p2.y - p1.y, 2))
            End Get
        End Property
        Public Class point
            Sub New()
                Console.WriteLine("x=")
                ' CInt throws on non-numeric input and rounds decimals to the nearest even, so
                ' "2.5" becomes 2.
                x = CInt(Console.ReadLine())
                Console.WriteLine("y=")
                y = CInt(Console.ReadLine())
            End Sub
            Public x As Integer
            Public y As Integer
        End Class
    End Class

End Module
