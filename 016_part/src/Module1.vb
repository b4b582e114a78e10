''' <summary>
''' Main calls Greeter's shared method through an instance, then waits for Enter so the console
''' stays open.
''' </summary>
Module Module1

    Sub Main()
        Dim a As New Greeter
        a.[LOOP]()
        Dim b As Single = 3.33
        Console.ReadLine()
    End Sub

End Module
