''' <summary>
''' Prints five multiplication tables, each for a random integer from 20 to 50, with multipliers 1
''' through 10.
''' </summary>
Module Module8

    Sub Main()
        Dim num, multi, calculo As Integer

        Console.WriteLine("Generando 5 tablas de multiplicar aleatorias entre los numeros de 20 y 50")
        Console.WriteLine()

        Randomize()

        For x As Integer = 0 To 4
            ' Rnd returns a value in [0, 1), so Int(31 * Rnd()) spans 0 to 30, giving 20 to 50.
            num = Int(31 * Rnd()) + 20
            multi = 1
            Do
                calculo = num * multi
                Console.WriteLine(num & "x" & multi & " = " & calculo)
                multi += 1
            Loop Until multi = 11

            Console.WriteLine()
        Next

        Console.ReadLine()

    End Sub

End Module
