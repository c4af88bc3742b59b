''' <summary>
''' Asks for a target base and a decimal integer, then prints that integer in binary, octal or
''' hexadecimal. Binary is built by hand from division remainders, while octal and hex come from the
''' Oct and Hex functions. Option 4 ends before a number is read; other unlisted options read it but
''' print no answer.
''' </summary>
Module Module10

    Sub Main()
        Dim x, opt As Integer
        Dim res, r As String

        Console.WriteLine("Conversor Decimal a otras bases numéricas v2.0")
        Console.WriteLine()
        Console.WriteLine("¿A que base desea convertir?")
        Console.WriteLine("[1] Binario")
        Console.WriteLine("[2] Octal")
        Console.WriteLine("[3] Hexadecimal")
        Console.WriteLine("[4] Salir")
        Console.Write("Su opción es: ")
        opt = Console.ReadLine()

        If opt = 4 Then Exit Sub

        Console.WriteLine()
        Console.Write("Ingrese número en base 10 a convertir: ") : x = Console.ReadLine()
        Console.Clear()

        Select Case opt
            Case 1
                Console.WriteLine("Convirtiendo " & x & " a Binario..")

                ' Each pass appends the lowest binary digit; 6 gives remainders 0 then 1 and
                ' leaves x at 1, which is appended after the loop, making "011".
                Do While x >= 2
                    res &= x Mod 2
                    x = Int(x / 2)
                Loop

                res &= x

                ' Digits were collected lowest first, so reversing "011" yields "110".
                r = StrReverse(res)

                Console.WriteLine()
                Console.WriteLine("Respuesta: " & r)

            Case 2
                Console.WriteLine("Convirtiendo " & x & " a Octal..")

                r = Oct(x)

                Console.WriteLine()
                Console.WriteLine("Respuesta: " & r)

            Case 3
                Console.WriteLine("Convirtiendo " & x & " a Hexadecimal..")

                r = Hex(x)

                Console.WriteLine()
                Console.WriteLine("Respuesta: " & r)
        End Select

        Console.ReadLine()

    End Sub
End Module
