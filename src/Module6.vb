''' <summary>
''' Reads ten integers, sums them, and prints the cube of the total, computed as a Double by
''' Math.Pow.
''' </summary>
Module Module6

    Sub Main()
        Dim num, suma As Integer
        suma = 0

        Console.WriteLine("Ingrese 10 numeros:")

        For i As Integer = 1 To 10
            num = Console.ReadLine()
            suma += num

        Next

        Console.WriteLine()
        Console.WriteLine("El cubo de la suma de los numeros ingresados es: " & Math.Pow(suma, 3))

        Console.ReadLine()

    End Sub

End Module
