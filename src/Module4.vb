''' <summary>
''' Reports whether an entered number is prime by counting its divisors from 1 up to itself.
''' </summary>
Module Module4

    Sub Main()
        Dim x As Integer
        Dim cant_divisores As Integer = 0

        Console.Write("Ingrese un número: ")
        x = Console.ReadLine()

        For i As Integer = 1 To x
            If x Mod i = 0 Then
                cant_divisores += 1
            End If
        Next

        ' Exactly two divisors means only 1 and itself; 1, zero and negatives fail.
        If cant_divisores = 2 Then
            Console.Write("El número es primo!")
        Else
            Console.Write("El número no es primo...")
        End If

        Console.ReadLine()
    End Sub

End Module
