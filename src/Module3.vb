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

        ' Comparisons are strict, so a branch runs only when one value exceeds both others; any
        ' tie for the top reaches the last message.
        If x > y And x > z Then
            Console.Write("El numero mayor es: " & x)
        ElseIf y > z And y > x Then
            Console.Write("El numero mayor es: " & y)
        ElseIf z > x And z > y Then
            Console.Write("El numero mayor es: " & z)
        Else
            Console.Write("Los numeros son iguales")
        End If

        Console.ReadLine()
    End Sub
End Module
