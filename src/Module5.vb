''' <summary>
''' Prints the integers 1 through 100; the post-tested loop stops once x passes 100.
''' </summary>
Module Module5

    Sub Main()
        Console.WriteLine("Mostrando los numeros el 1 al 100")
        Console.WriteLine()

        Dim x As Integer = 1

        Do
            Console.WriteLine(x)
            x += 1
        Loop Until x > 100

        Console.ReadLine()

    End Sub

End Module
