Module Module3

    Sub Main()
        Dim x, y, z As Integer

        Console.WriteLine("Ingrese 3 numeros enteros")
        Console.WriteLine("El programa le indicara cual es el mayor")

        Console.Write("Ingrese primer numero: ")
        x = Console.ReadLine()
        Console.Write("Ingrese segundo numero: ")
        y = Console.ReadLine()
        Console.Write("Ingrese tercer numero: ")
        z = Console.ReadLine()

        Console.WriteLine()

        ' Each branch is strict against one value and allows a tie with the other, so a tie for
        ' the top still prints the largest; only three equal values reach the last message.
        If x > y And x >= z Then
            Console.Write("El numero mayor es: " & x)
        ElseIf y > z And y >= x Then
            Console.Write("El numero mayor es: " & y)
        ElseIf z > x And z >= y Then
            Console.Write("El numero mayor es: " & z)
        Else
            Console.Write("Los numeros son iguales")
        End If

        Console.ReadLine()
    End Sub
End Module
