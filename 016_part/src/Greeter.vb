''' <summary>
''' Writes a fixed console message from a shared method; the brackets let the keyword Loop serve as
''' its name.
''' </summary>
Public Class Greeter
    Shared Sub [LOOP]()

        Console.WriteLine("VB.NET is OK")
    End Sub
End Class
